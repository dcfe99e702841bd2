''' <summary>
''' Resets the progress bar to zero with a maximum of AdrNo, and sets the label text from MonStat
''' bit 32 first, else bit 16.
''' </summary>
Public Class ReadDisp
  Private Sub ReadDisp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    WaitBar.Value = 0
    If (MonStat And 32) <> 0 Then
      Label3.Text = My.Resources.msg075
    ElseIf (MonStat And 16) <> 0 Then
      Label3.Text = My.Resources.msg013
    End If
    WaitBar.Maximum = AdrNo
  End Sub
End Class
