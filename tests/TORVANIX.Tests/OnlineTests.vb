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
            Assert.True(WaitFor(Function() Val(disp.LblCH1_PV_value.Text) > 25.0))
            Assert.Equal("30", disp.Lbls(12).Text)
            StopMain(disp)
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
    Public Sub AUnitThatStopsAnsweringTakesTheProgramBackToStandby()
        PlaceUnit()
        Dim disp As MainDisp = StartMain(New String() {"0", "COM1", "9600", "EVEN", "7", "1", "10", "0", "1"})
        Try
            disp.Cmd_ONLINE.PerformClick()
            Assert.True(WaitFor(Function() CommState = CState.DOMONITOR))
            Messages.Clear()
            PlaceUnit("address=9")
            Assert.True(WaitFor(Function() (MonStat And &H8) = 0, 40))
            Assert.True(WaitFor(Function() disp.Cmd_ONLINE.Text = TORVANIX.My.Resources.Resources.msg020))
            Assert.True(Messages.Exists(Function(m) m.Contains(TORVANIX.My.Resources.Resources.msg006)))
        Finally
            StopMain(disp)
        End Try
    End Sub
End Class
