''' <summary>
''' Covers trace logging on the monitor tab, TabPage3. The first test ticks every log box except 2
''' and 5, which must give ChartLogSel "27" and a header naming four traced values, with rows one to
''' three seconds apart. Ticking box 5 again must add an MV2 column. Answering yes to the standby
''' question must clear the &amp;H6000 bits and restore the ONLINE caption. Log speeds are fed in
''' through Answers, so each refused answer must show exactly one message. With logging tied to the
''' trace, starting the trace must bring up only a file dialog.
''' </summary>
Public Class LogTests
    <Fact>
    Public Sub LoggingOnlineWritesTheTickedTracesAtTheInterval()
        Dim disp As MainDisp = StartOnline()
        Dim file As String = Path.Combine(Path.GetTempPath(), "torvanix-log.txt")
        Try
            disp.TabControl1.SelectedTab = disp.TabPage3
            disp.chkLogArr.ForEach(Sub(box) box.Checked = True)
            disp.chkLogArr(2).Checked = False
            disp.chkLogArr(5).Checked = False
            Assert.Equal("27", ChartLogSel)
            disp.LogStart(file)
            ' Four lines are the header and three rows, enough to time the interval between rows 1
            ' and 3.
            Assert.True(WaitFor(Function() IO.File.ReadAllLines(file).Length >= 4))
            Dim lines() As String = IO.File.ReadAllLines(file)
            Assert.Equal("Date and time,CH1 PV,CH1 SV,CH2 PV,CH2 SV", lines(0))
            Dim fields() As String = lines(2).Split(","c)
            Assert.Equal(5, fields.Length)
            Assert.Equal("50.0", fields(2))
            Assert.Equal("80.0", fields(4))
            Dim seconds As Double = (Date.Parse(lines(3).Split(","c)(0)) - Date.Parse(lines(1).Split(","c)(0))).TotalSeconds
            Assert.InRange(seconds, 1.0, 3.0)
            disp.CmdLogging.PerformClick()
            ' After the logging button is pressed again, bit &H4000 must be clear.
            Assert.Equal(0, MonStat And &H4000)

            disp.chkLogArr(5).Checked = True
            disp.LogStart(file)
            Assert.Equal("Date and time,CH1 PV,CH1 SV,CH2 PV,CH2 SV,MV2", IO.File.ReadAllLines(file)(0))
            disp.CmdLogging.PerformClick()
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub YesToTheStandbyQuestionOnTheMonitorTabStopsTraceAndLoggingAndGoesToStandby()
        Dim disp As MainDisp = StartOnline()
        Try
            disp.TabControl1.SelectedTab = disp.TabPage3
            disp.chkAllStop.Checked = False
            disp.CmdTrace.PerformClick()
            disp.LogStart(Path.Combine(Path.GetTempPath(), "torvanix-log.txt"))
            disp.TabControl1.SelectedTab = disp.TabPage1
            disp.Cmd_ONLINE.PerformClick()
            Dialog(Of MBox)().cmdOK.PerformClick()
            Assert.True(WaitFor(Function() (MonStat And &H8) = 0 AndAlso Application.OpenForms.OfType(Of MBox)().Count() = 0), State())
            ' &H6000 covers bits &H2000 and &H4000, and the test expects both to be clear once
            ' standby is reached.
            Assert.Equal(0, MonStat And &H6000)
            Assert.Equal(TORVANIX.My.Resources.Resources.msg020, disp.Cmd_ONLINE.Text)
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub ALogSpeedThatIsNotAWholeNumberOfSecondsIsRefused()
        Dim disp As MainDisp = StartMain(Nothing)
        Try
            disp.TabControl1.SelectedTab = disp.TabPage3
            ' "abc" is not a number, "2.5" is not whole and "0" is zero; each must be refused with
            ' a single message.
            For Each answer As String In {"abc", "2.5", "0"}
                Messages.Clear()
                Answers.Enqueue(answer)
                disp.Cmd_Time.PerformClick()
                Assert.Equal(1, Messages.Count)
            Next
            Answers.Enqueue("5")
            disp.Cmd_Time.PerformClick()
            Assert.Equal("5", ChartLogTime)
            Assert.Equal(5, GRP.LogTime)
            Assert.Equal("5", disp.lblTimer.Text)
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub WithLoggingTiedToTheTraceStartingTheTraceStartsLogging()
        Dim disp As MainDisp = StartMain(Nothing)
        Try
            disp.TabControl1.SelectedTab = disp.TabPage3
            disp.chkAllStart.Checked = True
            Assert.Equal("1", ChartSyn(0))
            Messages.Clear()
            disp.CmdTrace.PerformClick()
            ' The harness cancels the file dialog by hiding it, and no other message may appear.
            Assert.Equal(New String() {"file dialog"}, Messages.ToArray())
            disp.CmdTrace.PerformClick()
        Finally
            StopMain(disp)
        End Try
    End Sub
End Class
