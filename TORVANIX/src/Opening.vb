' Splash form that runs Main on load and hides itself after four timer ticks, clearing MonStat bit
' 2. If it is closed before then and the user confirms, bit 1 is cleared, the WCLCom port is
' closed and the process ends.
Imports System.Windows.Forms
Public Class Opening
  Dim i As UShort
  Private Sub Opening_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Opening))

    ' Closing while bit 2 is set, before the timer has hidden the splash, asks first; No keeps it open.
    If (MonStat And 2) <> 0 Then
      Beep()
      Timer1.Enabled = False
      Dim msg As String = My.Resources.msg001
      resources.ApplyResources(msg, "msg")
      Dim r As String
      r = MsgBox(msg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, My.Resources.msg002)
      If (r = vbYes) Then
        ' Yes ends the whole application, so the port is closed here first.
        MonStat = MonStat And (Not 1)
        WCLCom.PortClose()
        WCLCom = Nothing
        End
      Else
        e.Cancel = True
        ' The timer restarts at 500 ms and keeps its tick count, so the splash still hides later.
        Timer1.Interval = 500
        Timer1.Enabled = True
      End If
    End If
  End Sub

  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    ' The count i starts at 0, so ticks one to three raise it to 3 and the fourth tick hides the
    ' form.
    If i = 3 Then
      Timer1.Enabled = False
      MonStat = MonStat And (Not 2)
      Me.Hide()
    Else
      i = i + 1
    End If
  End Sub

  Private Sub Opening_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Main()
  End Sub
End Class
