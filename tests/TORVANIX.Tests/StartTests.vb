''' <summary>
''' Writes a chart settings file, starts the main form and checks that every item with a button sits
''' on the tab its number falls in, while items without one get no controls. It also checks that the
''' chart's scale, unit, trace choices and colours come from that file.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainLaysOutEveryItemOnItsTabAndReadsTheChartSettings()
        Dim chart As String = Path.Combine(AppDir, "WCLTrace.dat")
        ' A read-only file would make WriteAllLines throw, so the attributes are reset first.
        If File.Exists(chart) Then File.SetAttributes(chart, FileAttributes.Normal)
        File.WriteAllLines(chart, New String() {"250", "-50", "5", "2", "1", "kPa", "255", "65280", "16711680", "0", "8421504", "65535", "1", "0", "21", "3", "7"})
        Dim disp As MainDisp = StartMain()
        Try
            Dim tabs() As TabPage = {disp.CH1Para1, disp.CH1Para2, disp.CH1Para3, disp.CH2Para1, disp.CH2Para2, disp.CH2Para3, disp.TabOther}
            ' These are the first item numbers of each tab, and 139 only closes the last range.
            ' Item 64, for example, falls after 59 at index 3, so it belongs to CH2Para1.
            Dim firsts() As Integer = {1, 22, 39, 59, 83, 100, 120, 139}
            For i As Integer = 1 To 138
                Dim item As Integer = i
                Dim tab As Integer = Array.FindLastIndex(firsts, Function(f) f <= item)
                If disp.btnChk(i) Then
                    Assert.Same(tabs(tab), disp.BtnSets(i).Parent)
                    Assert.Same(tabs(tab), disp.Lbls(i).Parent)
                    Assert.Same(tabs(tab), disp.LblTs(i).Parent)
                Else
                    Assert.Null(disp.BtnSets(i))
                End If
            Next
            Assert.Equal(disp.BtnSets(3).Top, disp.BtnSets(64).Top)
            Assert.Equal(250.0!, disp.uct.UpScale)
            Assert.Equal(-50.0!, disp.uct.DnScale)
            Assert.Equal(5, disp.uct.Toubun)
            Assert.Equal("kPa", disp.lblGrpTani.Text)
            Assert.Equal(New Boolean() {True, False, True, False, True, False}, disp.chkPaintArr.ConvertAll(Function(c) c.Checked).ToArray())
            Assert.True(disp.chkAllStart.Checked)
            Assert.Equal(Color.FromArgb(0, 255, 0).ToArgb(), disp.btnPaintArr(1).BackColor.ToArgb())
        Finally
            disp.Dispose()
        End Try
    End Sub
End Class
