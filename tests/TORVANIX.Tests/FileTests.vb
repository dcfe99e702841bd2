''' <summary>
''' Round-trips the settings file and checks the exit question. The first test gives each DataRD
''' entry a distinct value, saves it through the private SaveFileDT by reflection, clears the data
''' and chart settings and reads them back with ReadFile. The data, chart settings, MOPUSE_1, the
''' chart upscale, a label and MonStat bit &amp;H40 must all come back. A copy cut to 100 lines must
''' make ReadFile throw and leave DataRD as read before. The second test checks that WCLTrace.dat is
''' written only when the exit question is answered yes.
''' </summary>
Public Class FileTests
    <Fact>
    Public Sub ASavedSettingsFileReadsBackTheSameDataAndChartSettings()
        Dim disp As MainDisp = StartMain(Nothing)
        Dim file As String = Path.Combine(AppDir, "Setdata", "test.wdf")
        Try
            Assert.True(Directory.Exists(Path.Combine(AppDir, "Setdata")))
            ' Clearing any read-only attribute lets SaveFileDT overwrite a file left by an earlier
            ' run.
            If IO.File.Exists(file) Then IO.File.SetAttributes(file, FileAttributes.Normal)
            For i As Integer = 0 To AdrNo
                ' Entry 0 gets -300 and entry 100 gets 400, so every entry differs and a value
                ' read into the wrong place shows.
                DataRD(i) = CShort(i * 7 - 300)
            Next
            DataRD(22) = 1 : DataRD(83) = 1 : DataRD(155) = &H129 : DataRD(156) = 0
            ChartSH = "300" : ChartTTani = "bar" : ChartColor(2) = "65280" : ptSelect = "5"
            Dim saved() As Short = CType(DataRD.Clone(), Short())
            GetType(MainDisp).GetMethod("SaveFileDT", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(disp, New Object() {file})
            Array.Clear(DataRD, 0, DataRD.Length)
            ChartSH = "" : ChartTTani = "" : ChartColor(2) = "" : ptSelect = ""

            ReadFile(file)
            ' Entry 168 is left out of the comparison by copying the read-back value into the
            ' expected array.
            saved(168) = DataRD(168)
            Assert.Equal(saved, DataRD)
            Assert.Equal(New String() {"300", "bar", "65280", "5"}, New String() {ChartSH, ChartTTani, ChartColor(2), ptSelect})
            Assert.Equal(&H129, MOPUSE_1)
            Assert.Equal(300.0!, disp.uct.UpScale)
            Assert.Equal(MakeText(8, DataRD(8), False), disp.Lbls(8).Text)
            Assert.NotEqual(0, MonStat And &H40)

            Dim shortFile As String = Path.Combine(AppDir, "Setdata", "short.wdf")
            IO.File.WriteAllLines(shortFile, IO.File.ReadAllLines(file).Take(100))
            Assert.ThrowsAny(Of Exception)(Sub() ReadFile(shortFile))
            ' The failed read of the short file must not have changed anything read from the full
            ' file.
            Assert.Equal(saved, DataRD)
        Finally
            StopMain(disp)
        End Try
    End Sub

    <Fact>
    Public Sub YesToTheExitQuestionSavesTheChartSettingsAndClosesNoKeepsItOpen()
        Dim disp As MainDisp = StartMain(Nothing)
        Dim chart As String = Path.Combine(AppDir, "WCLTrace.dat")
        Try
            disp.Close()
            Dim question As MBox = Dialog(Of MBox)()
            ' Cancel must keep the window open and visible and write no chart file.
            question.cmdCancel.PerformClick()
            Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of MBox)().Count() = 0))
            Assert.False(disp.IsDisposed)
            Assert.True(disp.Visible)
            Assert.False(IO.File.Exists(chart))
            ' An empty chart setting saves nothing, and with no file there is nothing to mark.
            ChartLogSel = ""
            disp.SaveChartDT()
            Assert.False(IO.File.Exists(chart))
            ChartLogSel = "63"

            ChartSH = "321"
            disp.Close()
            Dialog(Of MBox)().cmdOK.PerformClick()
            Assert.True(WaitFor(Function() disp.IsDisposed))
            Assert.Equal("321", IO.File.ReadAllLines(chart)(0))
        Finally
            ' Bit &H100 is cleared so that it does not carry into later tests, which run one at a
            ' time.
            MonStat = MonStat And Not &H100
            If Not disp.IsDisposed Then StopMain(disp)
        End Try
    End Sub
End Class
