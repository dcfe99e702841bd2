Public Class OnlineTests
    <Fact>
    Public Sub GoingOnlineReadsTheUnitAndMonitorsItsValues()
        PlaceUnit()
        Dim disp As MainDisp = StartMain(Nothing)
        Try
            disp.Cmd_ONLINE.PerformClick()
            Assert.True(WaitFor(Function() CommState = CState.DOMONITOR AndAlso disp.LblCH1_SV_value.Text.Trim() <> ""), State())
            Assert.Equal(500S, DataRD(1))
            Assert.Equal(30S, DataRD(12))
            Assert.Equal(&H129, MOPUSE_1)
            Assert.Equal("50.0", disp.LblCH1_SV_value.Text.Trim())
            Assert.Equal("80.0", disp.LblCH2_SV_value.Text.Trim())
            ' PV must pass 25.0 some time after the first read, which shows that polling keeps
            ' updating the labels.
            Assert.True(WaitFor(Function() Val(disp.LblCH1_PV_value.Text) > 25.0))
            Assert.Equal("30", disp.Lbls(12).Text)
            StopMain(disp)
            ' StopMain goes to standby only when bit &H8 is set, so both the bit and the button
            ' caption must show standby afterwards.
            Assert.Equal(0, MonStat And &H8)
            Assert.Equal(TORVANIX.My.Resources.Resources.msg020, disp.Cmd_ONLINE.Text)
        Finally
            If Not disp.IsDisposed Then StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub AUnitElsewhereIsFoundByTheSearchAndKept()
        PlaceUnit("port=COM2", "address=3")
        Dim disp As MainDisp = StartMain(Nothing)
        Try
            disp.Cmd_ONLINE.PerformClick()
            Assert.True(WaitFor(Function() CommState = CState.DOMONITOR))
            Assert.Equal("COM2", OCK.Com.Port)
            Assert.Equal(3, AdrNumber())
            Assert.Equal("COM2", IO.File.ReadAllLines(Path.Combine(AppDir, "ComSet.dat"))(1))
            Assert.Equal(500S, DataRD(1))
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub AUnitThatStopsAnsweringShowsTheReadErrorWhilePollingGoesOnUntilItAnswersAgain()
        PlaceUnit()
        Dim disp As MainDisp = StartMain(New String() {"0", "COM1", "9600", "EVEN", "7", "1", "10", "0", "1"})
        Try
            disp.Cmd_ONLINE.PerformClick()
            Assert.True(WaitFor(Function() CommState = CState.DOMONITOR))
            PlaceUnit("address=9")
            Assert.True(WaitFor(Function() disp.StatusError.Text = TORVANIX.My.Resources.Resources.msg447))
            ' A condition that never holds makes this a full three-second wait; after it, the
            ' program must still be online with OCK.USBErrCt at 0.
            WaitFor(Function() False, 3)
            Assert.Equal(8, MonStat And &H8)
            Assert.Equal(0, OCK.USBErrCt)
            PlaceUnit()
            ' Back at the default address, the error text must clear and DataKB(142) must become
            ' false.
            Assert.True(WaitFor(Function() disp.StatusError.Text = "" AndAlso Not DataKB(142)), State())

            PlaceUnit("address=9")
            Assert.True(WaitFor(Function() disp.StatusError.Text <> ""))
            ' Calling the handler directly goes to standby, which must clear the error text.
            disp.Cmd_ONLINE_Click(disp.Cmd_ONLINE, EventArgs.Empty)
            Assert.Equal("", disp.StatusError.Text)
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub ACancelledSearchKeepsTheLineSettingsAndOnlineThenReadsTheUnit()
        PlaceUnit("port=COM3", "address=2", "baud=19200")
        Dim disp As MainDisp = StartMain(New String() {"0", "COM3", "9600", "EVEN", "7", "1", "10", "0", "2"})
        ' Cancels once the search window shows COM3 with Lbl_No at 4 or more, so the search has
        ' made several tries on that port.
        Dim cancel As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler cancel.Tick, Sub()
                                    Dim search As SubDisp_WaitDisp = Application.OpenForms.OfType(Of SubDisp_WaitDisp)().FirstOrDefault()
                                    If search IsNot Nothing AndAlso search.Lbl_Port.Text = "COM3" AndAlso Val(search.Lbl_No.Text) >= 4 Then search.cmdCancel.PerformClick()
                                End Sub
        Try
            Dim before = OCK.Com
            disp.Menu_Comm.PerformClick()
            cancel.Dispose()
            ' The line settings after the cancel must equal those taken before the search.
            Assert.Equal(before, OCK.Com)
            ' Without the baud=19200 setting, the unit answers the 9600 line settings that were
            ' kept from ComSet.dat.
            PlaceUnit("port=COM3", "address=2")
            disp.Cmd_ONLINE.PerformClick()
            Assert.True(WaitFor(Function() CommState = CState.DOMONITOR AndAlso disp.LblCH1_SV_value.Text.Trim() = "50.0"), State())
            Assert.Equal(2, AdrNumber())
        Finally
            cancel.Dispose()
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub ONLINEDuringASearchStartsNoSecondSearchAndTheUnitFoundIsReadAfterwards()
        PlaceUnit("address=3")
        Dim disp As MainDisp = StartMain(Nothing)
        Dim clicked As Boolean = False
        Dim online As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler online.Tick, Sub()
                                    ' The clicked flag allows only one press, and only once a
                                    ' search window is open.
                                    If clicked OrElse Not Application.OpenForms.OfType(Of SubDisp_WaitDisp)().Any() Then Exit Sub
                                    clicked = True
                                    disp.Cmd_ONLINE.PerformClick()
                                End Sub
        Try
            disp.Menu_Comm.PerformClick()
            online.Dispose()
            Assert.True(clicked)
            ' ONLINE during the search must start no second search and leave bit &H8 clear, while
            ' the address 3 that was found is kept.
            Assert.Equal(0, MonStat And &H8)
            Assert.Equal(3, AdrNumber())
            disp.Cmd_ONLINE.PerformClick()
            Assert.True(WaitFor(Function() CommState = CState.DOMONITOR AndAlso disp.LblCH1_SV_value.Text.Trim() = "50.0"), State())
            Assert.Equal("", disp.StatusError.Text)
        Finally
            online.Dispose()
            StopMain(disp)
        End Try
    End Sub
End Class
