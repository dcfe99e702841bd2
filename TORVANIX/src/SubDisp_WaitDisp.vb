''' <summary>
''' Shows the settings the port search is trying; Cancel clears MonStat &amp;H80, which stops it.
''' </summary>
Public Class SubDisp_WaitDisp
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        MonStat = MonStat And Not &H80
    End Sub
End Class
