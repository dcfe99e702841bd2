Public Class TraceTests
    ''' <summary>Whether the chart's image holds a pixel of trace 0's colour (red) near its left edge.</summary>
    Private Shared Function RedAtStart(ByVal disp As MainDisp) As Boolean
        Dim box As PictureBox = CType(GetType(uctChk).GetField("picBox", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(disp.uct), PictureBox)
        If box Is Nothing Then Return False
        Dim image As Bitmap = CType(box.Image, Bitmap)
        SyncLock image
            For x As Integer = 0 To 4
                For y As Integer = 0 To image.Height - 1
                    Dim c As Color = image.GetPixel(x, y)
                    If c.R > 200 AndAlso c.G < 90 AndAlso c.B < 90 Then Return True
                Next
            Next
        End SyncLock
        Return False
    End Function

    <Fact>
    Public Sub ATraceOnlineDrawsItsSamplesAndAPageIsDrawnAgainFromThem()
        Dim disp As MainDisp = StartOnline()
        Try
            ChartColor(0) = "255"
            ' Only CH1 PV is drawn, so that no trace drawn after it covers its red near CH2 PV.
            For k As Integer = 1 To 5
                disp.chkPaintArr(k).Checked = False
            Next
            disp.TabControl1.SelectedTab = disp.TabPage3
            disp.CmdTrace.PerformClick()
            Assert.True(WaitFor(Function() RedAtStart(disp)))
            Assert.Equal("50.0", disp.lblPaintVArr(1).Text)
            ' The page is drawn again as lines between samples, so one sample alone draws nothing.
            Dim samples As String = Path.Combine(AppDir, "Graph", "0000.dat")
            Assert.True(WaitFor(Function() IO.File.ReadAllLines(samples).Length >= 2))
            disp.CmdTrace.PerformClick()
            Assert.Equal(0, MonStat And &H2000)
            Application.DoEvents()
            disp.uct.ZikuReCal()
            Assert.True(WaitFor(Function() RedAtStart(disp)))
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub TheScaleIsCheckedAndItsSettingsComeBackAtTheNextStart()
        Dim disp As MainDisp = StartMain(Nothing)
        Try
            disp.TabControl1.SelectedTab = disp.TabPage3
            For Each refused As String() In {New String() {"Div", "25"}, New String() {"Full", "0"}, New String() {"Full", "1.5"}, New String() {"Sh", "-10"}}
                Messages.Clear()
                Answers.Enqueue(refused(1))
                If refused(0) = "Div" Then disp.CmdDiv.PerformClick() Else If refused(0) = "Full" Then disp.cmdFulltime.PerformClick() Else disp.CmdSh.PerformClick()
                Assert.Equal(1, Messages.Count)
            Next
            Assert.Equal(New String() {"10", "1", "400"}, New String() {ChartToubun, ChartFulltime, ChartSH})

            For Each answer As String In {"8", "2", "300"}
                Answers.Enqueue(answer)
            Next
            disp.CmdDiv.PerformClick()
            disp.cmdFulltime.PerformClick()
            disp.CmdSh.PerformClick()
            disp.cmbSyosuten.SelectedIndex = 2
            disp.chkPaintArr(4).Checked = False
            Assert.True(WaitFor(Function() disp.uct.Toubun = 8 AndAlso disp.uct.FullTime = 2))
            disp.SaveChartDT()
        Finally
            StopMain(disp)
        End Try
        disp = StartMain()
        Try
            Assert.Equal(New String() {"8", "2", "300", "2", "47"}, New String() {ChartToubun, ChartFulltime, ChartSH, ChartSyousuten, ptSelect})
            Assert.Equal(8, disp.uct.Toubun)
            Assert.Equal(300.0!, disp.uct.UpScale)
            Assert.Equal("8", disp.lblGrpDivV.Text)
            Assert.False(disp.chkPaintArr(4).Checked)
        Finally
            StopMain(disp)
        End Try
    End Sub
End Class
