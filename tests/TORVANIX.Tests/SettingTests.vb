''' <summary>
''' Checks value entry through SettingDisp and SelectDisp. Online, 12.5 entered for item 8 (range
''' 0.0 to 999.9) must reach DataRD and the unit as 125, and choice 1 for item 2 must show STOP.
''' Entries out of range or not a number must show msg052, keep the dialog open and leave MonStat
''' bit &amp;H400 clear. Offline, 3:15 entered for item 20 must land in DataRD as 195 while the unit
''' keeps 0. Changing item 22 to 7 online must read item 23 again.
''' </summary>
Public Class SettingTests
    <Fact>
    Public Sub ANumberAndAChoiceChangedOnlineReachTheUnit()
        Dim disp As MainDisp = StartOnline()
        Try
            disp.BtnSets(8).PerformClick()
            Dim entry As SettingDisp = Dialog(Of SettingDisp)()
            Assert.Equal("0.0 to 999.9", entry.lblRange.Text)
            entry.txtSetDisp.Text = "12.5"
            entry.cmdOk.PerformClick()
            Assert.True(WaitFor(Function() DataRD(8) = 125S))
            Assert.Equal("12.5", disp.Lbls(8).Text)

            disp.BtnSets(2).PerformClick()
            Dim choice As SelectDisp = Dialog(Of SelectDisp)()
            choice.MyOpt(1).Checked = True
            ' Validated follows only a focus change, so the handler is called directly after
            ' Checked is set.
            choice.OptButton_Validated(choice.MyOpt(1), Nothing)
            choice.cmdOk.PerformClick()
            Assert.True(WaitFor(Function() DataRD(2) = 1S))
            Assert.Equal("STOP", disp.Lbls(2).Text)
            PollHold(True)
            Assert.True(125S = UnitValue(8), State())
            Assert.Equal(1S, UnitValue(2))
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub AnEntryOutOfRangeOrNotANumberIsRefused()
        Dim disp As MainDisp = StartMain(Nothing)
        Try
            For Each text As String In {"500", "abc"}
                disp.BtnSets(12).PerformClick()
                Dim entry As SettingDisp = Dialog(Of SettingDisp)()
                entry.txtSetDisp.Text = text
                Messages.Clear()
                entry.cmdOk.PerformClick()
                Assert.True(WaitFor(Function() Messages.Count > 0))
                Assert.Contains(TORVANIX.My.Resources.Resources.msg052, Messages(0))
                Assert.False(entry.IsDisposed)
                Assert.Equal(0, MonStat And &H400)
                entry.cmdCancel.PerformClick()
            Next
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub AChangeOfflineLandsInDataRDOnly()
        PlaceUnit()
        Dim disp As MainDisp = StartMain(Nothing)
        Try
            disp.BtnSets(20).PerformClick()
            Dim entry As SettingDisp = Dialog(Of SettingDisp)()
            entry.txtMin.Text = "3"
            entry.txtSec.Text = "15"
            entry.cmdOk.PerformClick()
            Assert.Equal(195S, DataRD(20))
            Assert.Equal("03:15", disp.Lbls(20).Text)
            ComStat = 0
            Assert.Equal(0S, UnitValue(20))
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub ChangingTheInputSensorOnlineReadsItsDependentItemsAgain()
        Dim disp As MainDisp = StartOnline()
        Try
            PollHold(True)
            ' Hex 0BB8 writes 3000 to the unit only, so DataRD(23) keeps 4000 until the sensor
            ' change reads item 23 again.
            Sendcomm.SendDT(OCK.Sdt.strAdr, OCK.Sdt.strSub, OCK.Sdt.strCommand.Write, Com_Kmk(23), "0BB8", 1, OCK.Sdt.strDatanum)
            PollHold(False)
            Assert.Equal(4000S, DataRD(23))
            disp.TabControl2.SelectedTab = disp.CH1Para2
            disp.BtnSets(22).PerformClick()
            Dim choice As SelectDisp = Dialog(Of SelectDisp)()
            choice.MyOpt(7).Checked = True
            choice.OptButton_Validated(choice.MyOpt(7), Nothing)
            choice.cmdOk.PerformClick()
            Assert.True(WaitFor(Function() DataRD(22) = 7S))
            Assert.Equal(3000S, DataRD(23))
            Assert.Equal(7S, OCK.UDS1.センサ)
        Finally
            StopMain(disp)
        End Try
    End Sub
End Class
