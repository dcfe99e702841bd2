Imports System.Drawing.Printing

''' <summary>
''' Menu_Print must answer the print dialog and leave no extra form open. The PrintDocument from
''' PrintDoc, printed as two copies to a PreviewPrintController, must give two pages.
''' </summary>
Public Class PrintTests
    <Fact>
    Public Sub APrintLeavesNoWindowAndTwoCopiesOfTheCapturedScreenAreTwoPages()
        Dim disp As MainDisp = StartMain(Nothing)
        Try
            disp.Location = Point.Empty
            Application.DoEvents()
            Dim forms As Integer = Application.OpenForms.Count
            disp.Menu_Print.PerformClick()
            Assert.Contains("print dialog", Messages)
            Assert.Equal(forms, Application.OpenForms.Count)
            Dim doc As PrintDocument = disp.PrintDoc()
            doc.PrinterSettings.Copies = 2
            Dim preview As New PreviewPrintController()
            doc.PrintController = preview
            doc.Print()
            Dim pages() As PreviewPageInfo = preview.GetPreviewPageInfo()
            Assert.Equal(2, pages.Length)
            Dim page As New Bitmap(pages(0).Image)
            Dim cyan As Integer = 0
            ' Samples every second pixel in both directions, a quarter of the page; more than 100
            ' LightCyan samples show that the parameter buttons were captured.
            For x As Integer = 0 To page.Width - 1 Step 2
                For y As Integer = 0 To page.Height - 1 Step 2
                    If page.GetPixel(x, y).ToArgb() = Color.LightCyan.ToArgb() Then cyan += 1
                Next
            Next
            Assert.True(cyan > 100, "parameter buttons on the page: " & cyan)
        Finally
            StopMain(disp)
        End Try
    End Sub
End Class
