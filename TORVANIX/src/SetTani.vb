''' <summary>
''' Dialog for the chart unit label; MaxLength of TextBox1 acts as a byte limit under Shift_JIS, not
''' a character limit.
''' </summary>
Public Class SetTani

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.Handled Then Exit Sub
        Select Case e.KeyChar
            Case Chr(Keys.Enter) ' EnterｷｰORSpaceキーが押されたとき
                OK.PerformClick()
        End Select
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click, Cancel.Click
        Dim ziStr() As Byte

        Select Case sender.name
            Case "OK"
                ziStr = System.Text.Encoding.GetEncoding("Shift_JIS").GetBytes(Me.TextBox1.Text)

                Dim str As String = Nothing
                Dim Count As Integer
                ' Reaching the limit exactly also takes the trimming path; the text is cut to
                ' the whole characters that fit in MaxLength bytes.
                If Me.TextBox1.MaxLength <= ziStr.GetUpperBound(0) + 1 Then
                    'バイト長が制限文字数を超えている
                    str = Me.TextBox1.Text
                    ' Count adds up the bytes of each character until the next would pass the
                    ' limit, so a double-byte character cut in half by it is dropped.
                    For i As Integer = 0 To str.Length - 1
                        Dim nByte As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(str.Substring(i, 1))
                        If Count + nByte > Me.TextBox1.MaxLength Then Exit For
                        Count += nByte
                    Next
                    'バイト長分で文字列を取得
                    Me.TextBox1.Text = System.Text.Encoding.GetEncoding("Shift_JIS").GetString(ziStr, 0, Count)


                Else
                    Me.TextBox1.Text = System.Text.Encoding.GetEncoding("Shift_JIS").GetString(ziStr, 0, ziStr.GetUpperBound(0) + 1)
                End If

                ' The trimmed text goes to the chart, ChartTTani and all three labels so they stay
                ' the same.
                MainDisp.uct.grpTTani(True) = Me.TextBox1.Text
                ChartTTani = Me.TextBox1.Text
                MainDisp.lblGrpTani.Text = Me.TextBox1.Text
                MainDisp.lblGrpShT.Text = Me.TextBox1.Text
                MainDisp.lblGrpSlT.Text = Me.TextBox1.Text

            Case "Cancel"
        End Select
        Me.Close()

    End Sub

    Private Sub SetTani_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting all lets typing replace the old label.
        TextBox1.SelectAll()
    End Sub
End Class
