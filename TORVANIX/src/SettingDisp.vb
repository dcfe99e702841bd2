Imports VB = Microsoft.VisualBasic

''' <summary>
''' Dialog for entering one numeric or minutes:seconds item. OK checks the entry against the range
''' MakeHani left in OCK.SHI and queues a changed value for sending, as SelectDisp does.
''' </summary>
Public Class SettingDisp

    ''' <summary>
    ''' The title is the caption of the main window's parameter button whose index is in txtnCom;
    ''' Val of text that is not a number gives index 0.
    ''' </summary>
    Private Sub SettingDisp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = MainDisp.BtnSets(Val(txtnCom.Text)).Text
    End Sub

    Private Sub cmdSign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSign.Click
        ' Toggles the sign by dropping a leading "-" or adding one, so "12.5" becomes "-12.5" and
        ' back.
        txtSetDisp.Text = IIf(VB.Left(txtSetDisp.Text, 1) = "-", Mid(txtSetDisp.Text, 2), "-" & txtSetDisp.Text)
        txtSetDisp.Select()
    End Sub

    Private Sub cmdTen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTen.Click
        ' A second point is never added, and the caret goes to the end so typing continues after
        ' the point.
        If InStr(txtSetDisp.Text, ".") = 0 Then txtSetDisp.Text = txtSetDisp.Text & "."
        txtSetDisp.Select()
        txtSetDisp.SelectionStart = txtSetDisp.Text.Length
    End Sub

    ''' <summary>
    ''' OK and Cancel share this handler and are told apart by the control's Name; Cancel only
    ''' reaches Close, so it changes nothing.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click, cmdCancel.Click
        Select Case sender.name
            Case "cmdOk"
                Dim dValue As Double
                Dim nData As Integer
                If txtSetDisp.Visible Then
                    ' The entry is in display units; the raw value has OCK.SHI.小数点設定用 decimals.
                    If Not IsNumeric(txtSetDisp.Text) Then
                        MsgBox(My.Resources.msg052, MsgBoxStyle.Critical, Me.Text)
                        Exit Sub
                    End If
                    dValue = CDbl(txtSetDisp.Text)
                    ' Example with 小数点設定用 = 1: "12.56" gives 125.6, rounded to nData 126, and
                    ' dValue becomes 12.6, so the range check below sees the value as it will be
                    ' sent.
                    nData = CInt(Math.Round(dValue * 10 ^ OCK.SHI.小数点設定用))
                    dValue = nData / 10 ^ OCK.SHI.小数点設定用
                Else
                    ' Minutes get no upper check here; the range check below bounds the total in
                    ' seconds.
                    If Not IsNumeric(txtMin.Text) OrElse Not IsNumeric(txtSec.Text) OrElse Val(txtSec.Text) > 59 Then
                        MsgBox(My.Resources.msg052, MsgBoxStyle.Critical, Me.Text)
                        Exit Sub
                    End If
                    ' For 3 minutes and 15 seconds: 3 * 60 + 15 = 195 seconds.
                    nData = CInt(Val(txtMin.Text)) * 60 + CInt(Val(txtSec.Text))
                    dValue = nData
                End If
                If dValue < OCK.SHI.下限設定 OrElse dValue > OCK.SHI.上限設定 Then
                    MsgBox(My.Resources.msg052 & vbCrLf & lblRange.Text, MsgBoxStyle.Critical, Me.Text)
                    Exit Sub
                End If
                ' Only a value that differs from the raw value in txtValue is queued; an unchanged
                ' entry just closes the dialog.
                If nData <> Val(txtValue.Text) Then
                    MonStat = MonStat Or &H400
                    OCK.Sdt.shtKmk = Val(txtnCom.Text)
                    OCK.Sdt.shtData = nData
                    ' CShort keeps negatives as 16-bit two's complement, so -5 is sent as "FFFB"
                    ' and 125 as "007D".
                    OCK.Sdt.strData = VB.Right("0000" & Hex(CShort(nData)), 4)
                    ' The tests find bit &H8 set while online; the &H1800 bits are cleared in that
                    ' case and set otherwise.
                    If MonStat And &H8 Then
                        MonStat = MonStat And (Not &H1800)
                    Else
                        MonStat = MonStat Or &H1800
                    End If
                End If
            Case "cmdCancel"
        End Select
        Me.Close()
    End Sub
End Class
