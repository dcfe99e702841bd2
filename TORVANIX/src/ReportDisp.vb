' Shows a local report loaded from the application directory, with its document map collapsed.
Imports Microsoft.Reporting.WinForms
Public Class ReportDisp
  Private Sub ReportDisp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ChDrive(My.Application.Info.DirectoryPath)
    ChDir(My.Application.Info.DirectoryPath)

    ReportViewer1.ProcessingMode = ProcessingMode.Local
    ' The directory changes above make CurrentDirectory the application folder, so txtReport.Text
    ' needs a leading separator.
    ReportViewer1.LocalReport.ReportPath = System.Environment.CurrentDirectory & txtReport.Text
    ReportViewer1.DocumentMapCollapsed = True '  目次を閉じる
    ReportViewer1.AutoScroll = False
    Me.ReportViewer1.RefreshReport()
  End Sub
End Class
