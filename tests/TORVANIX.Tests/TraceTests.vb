''' <summary>
''' Drives the chart from the main form and checks what it draws, how it splits samples into pages
''' and how its settings persist. The drawing is read from the control's private picture box through
''' reflection. Private fields are also set to force a full page or to hold the chart's paint lock
''' from another thread. Values asked of the user come from the Answers queue and shown messages
''' land in Messages, so each case fills or clears those first. State lives in globals and in files
''' under AppDir, which a later StartMain reads back.
''' </summary>
Public Class TraceTests
    ''' <summary>Whether the chart's image holds a pixel of trace 0's colour (red) near its left edge.</summary>
    Private Shared Function RedAtStart(ByVal disp As MainDisp) As Boolean
        Dim box As PictureBox = CType(GetType(uctChk).GetField("picBox", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(disp.uct), PictureBox)
        ' Returning False rather than failing lets WaitFor keep polling until the box exists.
        If box Is Nothing Then Return False
        Dim image As Bitmap = CType(box.Image, Bitmap)
        ' A Bitmap is not safe for use by two threads at once, so its pixels are read under the
        ' image's own lock.
        SyncLock image
            For x As Integer = 0 To 4
                For y As Integer = 0 To image.Height - 1
                    Dim c As Color = image.GetPixel(x, y)
                    ' Any strongly red pixel counts, not only pure 255, 0, 0.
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
            ' Waits for two samples in the saved page file, since a line needs two ends.
            Assert.True(WaitFor(Function() IO.File.ReadAllLines(samples).Length >= 2))
            disp.CmdTrace.PerformClick()
            ' The second click stops the trace, after which MonStat's &H2000 bit must be clear.
            Assert.Equal(0, MonStat And &H2000)
            Application.DoEvents()
            ' Redraws the page from the saved samples, and red at the left edge again shows that
            ' the redraw used them.
            disp.uct.ZikuReCal()
            Assert.True(WaitFor(Function() RedAtStart(disp)))
        Finally
            StopMain(disp)
        End Try
    End Sub

    ''' <summary>
    ''' A page the host chooses through Check is shown and drawn, a trace started again lists its
    ''' pages anew, and a redraw while another thread's paint holds the chart leaves it alone.
    ''' </summary>
    <Fact>
    Public Sub ThePagesOfTheChartFollowItsViewAndItsRun()
        Dim disp As MainDisp = StartMain(Nothing)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Try
            disp.TabControl1.SelectedTab = disp.TabPage3
            disp.CmdTrace.PerformClick()
            Dim pages As ComboBox = CType(GetType(uctChk).GetField("cmbPgM", flags).GetValue(disp.uct), ComboBox)
            ' A full page: the next sample opens page 2, and the view follows it.
            GetType(uctChk).GetField("TimerCt", flags).SetValue(disp.uct, disp.uct.Graph.mHani.長時 * 3600)
            disp.uct.nValue("0") = "1,2,3,4,5,6"
            Assert.Equal(New Integer() {1, 1, 2}, New Integer() {disp.uct.NowPg, disp.uct.ShowPg, pages.Items.Count})
            UctPStat = 0
            ' Choosing page 0 through Check must set bit 1 of UctPStat and show that page in the
            ' list.
            disp.uct.Check = 0
            Assert.NotEqual(0, UctPStat And 1)
            Assert.StartsWith(TORVANIX.My.Resources.Resources.uctmsg004 & "1 (0", pages.Text)

            disp.CmdTrace.PerformClick()
            ' Stopping and starting again rebuilds the page list with only the current page.
            disp.CmdTrace.PerformClick()
            Assert.Equal(1, pages.Items.Count)

            Dim gate As Object = GetType(uctChk).GetField("ObjBlock", flags).GetValue(disp.uct)
            Dim held As New Threading.ManualResetEvent(False)
            Dim release As New Threading.ManualResetEvent(False)
            Dim painter As New Threading.Thread(Sub()
                                                    SyncLock gate
                                                        held.Set()
                                                        release.WaitOne()
                                                    End SyncLock
                                                End Sub)
            painter.Start()
            held.WaitOne()
            Try
                ' Unchecking a trace asks for a redraw while the other thread holds ObjBlock.
                ' Because release is only set in Finally, a redraw that waited for the lock would
                ' hang here.
                disp.chkPaintArr(1).Checked = False
            Finally
                release.Set()
                painter.Join()
            End Try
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
            ' Each refused value leaves the defaults in place.
            Assert.Equal(New String() {"10", "1", "400"}, New String() {ChartToubun, ChartFulltime, ChartSH})

            For Each answer As String In {"8", "2", "300"}
                Answers.Enqueue(answer)
            Next
            disp.CmdDiv.PerformClick()
            disp.cmdFulltime.PerformClick()
            disp.CmdSh.PerformClick()
            disp.cmbSyosuten.SelectedIndex = 2
            disp.chkPaintArr(4).Checked = False
            ' The unit is cut to whole characters of ten Shift-JIS bytes.
            Dim unitDialog As New SetTani
            unitDialog.TextBox1.Text = "aあいうえお"
            unitDialog.Show()
            unitDialog.OK.PerformClick()
            ' 'a' is one byte and each kana two, so adding お would make 11 bytes and the text
            ' stops at 9.
            Assert.Equal("aあいうえ", disp.lblGrpTani.Text)
            Assert.True(WaitFor(Function() disp.uct.Toubun = 8 AndAlso disp.uct.FullTime = 2))
            ' Writes the settings that the next StartMain reads.
            disp.SaveChartDT()
        Finally
            StopMain(disp)
        End Try
        disp = StartMain()
        Try
            ' ptSelect 47 is 63 less 16, the bit of trace 4, which was left unchecked.
            Assert.Equal(New String() {"8", "2", "300", "2", "47", "aあいうえ"}, New String() {ChartToubun, ChartFulltime, ChartSH, ChartSyousuten, ptSelect, ChartTTani})
            Assert.Equal(8, disp.uct.Toubun)
            Assert.Equal(300.0!, disp.uct.UpScale)
            Assert.Equal("8", disp.lblGrpDivV.Text)
            Assert.False(disp.chkPaintArr(4).Checked)
        Finally
            StopMain(disp)
        End Try
    End Sub
End Class
