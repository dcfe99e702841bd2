Public Class MBox
    Private MsgIcon() As String = {"error.ico", "INFO.ICO", "warning.ico"}
    Dim iLeft, iTop, iRight, iBottom, skm As Integer
    Dim strSize As SizeF
    Dim img As Image = Nothing
    Dim Mess As String = Nothing
    ''' <summary>
    ''' Lays the form out around the measured text and shows it without blocking the caller. For
    ''' example, with an Error icon and text measuring 200 by 20 pixels, iLeft is 90 and the width
    ''' is 90 + 200 + 30 + 20 = 340. A 75-pixel OK button then gets Left = (340 - 75) / 2 = 132.5,
    ''' which is rounded when stored as an integer.
    ''' </summary>
    Friend Sub Message(Optional ByVal SendString As String = Nothing, Optional ByVal btn As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.None, Optional ByVal taito As String = Nothing)


        iTop = 30
        iRight = 30
        iBottom = 30
        skm = 30
        ' A left margin of 90 leaves room for picIcon beside the text. MBox_Paint uses iLeft > 20
        ' to decide whether to show the icon.
        iLeft = IIf(icon <> MessageBoxIcon.None, 90, 20)

        ' Makes relative paths resolve against the application folder.
        ChDrive(My.Application.Info.DirectoryPath)
        ChDir(My.Application.Info.DirectoryPath)

        Select Case icon
            Case MessageBoxIcon.Error
                img = My.Resources._Error
            Case MessageBoxIcon.Question, MessageBoxIcon.Information
                img = My.Resources.INFO
            Case MessageBoxIcon.Warning
                img = My.Resources.warning
            Case Else
                'アイコン自動消去のため、以前のアイコンが残って表示されないようにする
                img = Nothing
        End Select

        Mess = SendString


        Dim gr As Graphics = Me.CreateGraphics
        Dim stringFont As Font = New Font("MS UI Gothic", 12)

        'StringFormatオブジェクトの作成
        Dim sf As New StringFormat

        ' Only strSize is kept from this graphics object; MBox_Paint redraws the text on every
        ' paint.
        gr.DrawString(Mess, stringFont, Brushes.Black, 0, 0)
        'MeasureStringメソッドは、文字列を描画するのに必要な大きさを返す
        strSize = gr.MeasureString(Mess, stringFont, 1050, sf)
        sf.Dispose()
        stringFont.Dispose()
        gr.Dispose()
        Me.Width = iLeft + strSize.Width + iRight + 20
        Me.Height = iTop + strSize.Height + cmdOK.Height + iBottom + 50

        ' For any other btn value, the buttons keep their earlier visibility, text and position.
        Select Case btn
            Case MessageBoxButtons.OK
                cmdCancel.Visible = False
                cmdRetry.Visible = False
                cmdOK.Left = (Me.Width - cmdOK.Width) / 2
                cmdOK.Top = strSize.Height + cmdOK.Height + 30
                cmdOK.Text = My.Resources.mbox001
            Case MessageBoxButtons.YesNo
                cmdCancel.Visible = True
                cmdRetry.Visible = False
                cmdOK.Text = My.Resources.mbox003
                cmdCancel.Text = My.Resources.mbox004

                cmdOK.Left = (Me.Width - cmdOK.Width - cmdCancel.Width - skm) / 2
                cmdOK.Top = strSize.Height + cmdOK.Height + 30
                cmdCancel.Left = cmdOK.Left + cmdOK.Width + skm
                cmdCancel.Top = cmdOK.Top

        End Select

        Me.Text = taito


        ' Show is modeless, so Message returns before any button is clicked. Refresh forces a
        ' paint so the text appears immediately.
        Me.Show()
        Me.Refresh()


    End Sub
    Private Sub MBox_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears bit 0, which MBox_Load set.
        MsgStat = MsgStat And &HFFFES
    End Sub

    Private Sub MBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resets the shared MsgStat flags and then sets bit 0 while the form is open.
        MsgStat = 0 'OK
        MsgStat = MsgStat Or &H1S
    End Sub


    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click, cmdCancel.Click, cmdRetry.Click
        ' The number in lblKmk picks which bit pair to update. Value n sets bit 2n-1 together with
        ' &H400, and bit 2n records the choice. An unparsable value gives 0, so no flags change.
        Dim bt As Double = Val(lblKmk.Text)

        Select Case bt
            Case 1
                MsgStat = MsgStat Or &H402S
                ' TabIndex 0 counts as the first button; any other button clears the choice bit.
                Dim id As Double = Val(sender.TabIndex)
                If id = 0 Then
                    MsgStat = MsgStat Or &H4S
                Else
                    MsgStat = MsgStat And &HFFFBS
                End If
            Case 2
                MsgStat = MsgStat Or &H408S
                Dim id As Double = Val(sender.TabIndex)
                If id = 0 Then
                    MsgStat = MsgStat Or &H10S
                Else
                    MsgStat = MsgStat And &HFFEFS
                End If
            Case 3
                MsgStat = MsgStat Or &H420S
                Dim id As Double = Val(sender.TabIndex)
                If id = 0 Then
                    MsgStat = MsgStat Or &H40S
                Else
                    MsgStat = MsgStat And &HFFBFS
                End If
            Case 4
                MsgStat = MsgStat Or &H480S
                Dim id As Double = Val(sender.TabIndex)
                If id = 0 Then
                    MsgStat = MsgStat Or &H100S
                Else
                    MsgStat = MsgStat And &HFEFFS
                End If

        End Select
        ' The form closes on every button, so FormClosed clears bit 0 after these flags are set.
        Me.Close()


    End Sub

    Private Sub MBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim gr As Graphics = Me.CreateGraphics
        ' The rectangle is 10 pixels wider than the measured size, so the text wraps no earlier
        ' than it did in Message.
        Dim r As New Rectangle(iLeft, iTop, strSize.Width + 10, strSize.Height)
        Dim stringFont As Font = New Font("MS UI Gothic", 12)

        'StringFormatオブジェクトの作成
        Dim sf As New StringFormat

        gr.DrawString(Mess, stringFont, Brushes.Black, r)
        ' img is Nothing when no icon was requested, so picIcon keeps its image only for Error,
        ' Question, Information and Warning.
        If iLeft > 20 AndAlso img IsNot Nothing Then
            picIcon.Image = img
        End If


        sf.Dispose()
        stringFont.Dispose()


        gr.Dispose()
    End Sub
End Class
