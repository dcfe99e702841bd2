' Handles the main window's per-item setting buttons, the online/standby switch and program exit.
' The digits in a setting button's name pick a data position, and bits of Com_Sbt at that position
' decide which entry dialog opens; both dialogs report back through SetChange when they close. A
' close request is first cancelled and turned into a Yes/No MBox whose FormClosed runs ExitChk. A
' Yes there sets MonStat bit &H100, stops the timer and the port, saves the chart settings with
' SaveChartDT and closes again, and that bit lets the second close through. Going online starts
' mTimer; going offline waits briefly for pool threads, then closes the port and shows standby.
Option Explicit On


Imports TORVANIX.My.Resources
Imports System.Threading
Imports System.ComponentModel

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the entry dialog for the clicked setting button, non-modally, and leaves applying the
    ''' value to SetChange when that dialog closes.
    ''' </summary>
    Private Sub BtnSets_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ButtonName As String   'クリックされたボタンオブジェクト名
        Dim BName As String        'クリックされたボタンオブジェクト名
        Dim BNumber As UShort      '電文データ位置
        Dim Kosuu As Short         'フォームの数
        Dim mgSet As SettingDisp   '設定値入力ダイアログボックス

        ButtonName = CType(sender, System.Windows.Forms.Button).Name
        ' Characters 7 to 9 of the button name are the data position. For example, a name whose
        ' seventh to ninth characters are "012" gives BNumber 12. Non-digit text makes Val return
        ' 0.
        BName = Mid(ButtonName, 7, 3)
        BNumber = CUShort(Val(BName))

        '個々設定画面を閉じる(防止のため)
        Kosuu = CShort(My.Application.OpenForms.Count)
        ' With three or more open forms, the third one is taken to be a previous setting window
        ' and is closed so that only one stays open.
        If Kosuu >= 3 Then
            My.Application.OpenForms.Item(2).Close()
        End If

        'データの種別によりフォームの表示を決定
        Dim State As Short
        ' Bits &H1F00 of the type word, passed to RollRight with 8, give the display kind. Only 0
        ' gets the numeric dialog; every other result gets the selection dialog.
        State = RollRight(Com_Sbt(BNumber) And &H1F00, 8)

        Select Case State
            Case 0   '数値の場合 (0x00)
                mgSet = New SettingDisp()

                Dim Jf As Short     'ビットチェック用

                ' Masking with &H80 can only give &H80 or 0, so exactly one of the two branches
                ' below always runs.
                Jf = Com_Sbt(BNumber) And &H80

                If Jf = &H80 Then      'Tの場合 (0x80)
                    '値表示ラベル設定
                    mgSet.txtMin.Visible = True
                    mgSet.txtSec.Visible = True
                    mgSet.txtSetDisp.Visible = False
                    mgSet.lblNiten.Visible = True
                    mgSet.lblValue.Text = MakeText(BNumber, DataRD(BNumber), False) & " " & LblTs(BNumber).Text
                    mgSet.lblRange.Text = MakeHani(BNumber)
                    ' A value in seconds is split for minute:second entry. For example, 125 gives
                    ' "02" and "05".
                    mgSet.txtMin.Text = Format((DataRD(BNumber) \ 60), "00")
                    mgSet.txtSec.Text = Format((DataRD(BNumber) Mod 60), "00")

                    mgSet.txtValue.Text = (DataRD(BNumber)).ToString
                    mgSet.txtnCom.Text = BNumber.ToString()
                    ' Time entry allows no sign and no decimal point, so both buttons are
                    ' disabled.
                    mgSet.cmdSign.Enabled = False
                    mgSet.cmdTen.Enabled = False
                    '値入力ボックスをセレクト状態に
                    mgSet.txtMin.Select()
                    mgSet.txtMin.Modified = True

                ElseIf Jf = 0 Then  'Tでない場合 (0x0)
                    '値表示ラベル設定
                    mgSet.txtMin.Visible = False
                    mgSet.txtSec.Visible = False
                    mgSet.txtSetDisp.Visible = True
                    mgSet.lblNiten.Visible = False
                    mgSet.lblValue.Text = MakeText(BNumber, DataRD(BNumber), False) & " " & LblTs(BNumber).Text
                    mgSet.lblRange.Text = MakeHani(BNumber)
                    mgSet.txtSetDisp.Text = MakeText(BNumber, DataRD(BNumber), False)
                    mgSet.txtValue.Text = (DataRD(BNumber)).ToString
                    mgSet.txtnCom.Text = BNumber.ToString()
                    ' A sign button is only useful when the lower limit can be negative, and a
                    ' decimal button only when a decimal-point setting exists.
                    mgSet.cmdSign.Enabled = OCK.SHI.下限設定 < 0

                    mgSet.cmdTen.Enabled = OCK.SHI.小数点設定用 <> 0

                    '値入力ボックスをセレクト状態に
                    mgSet.txtSetDisp.Select()
                    mgSet.txtSetDisp.Modified = True

                End If

                '前回位置の呼び出し
                If My.Settings.sPos.X < 0 OrElse My.Settings.sPos.Y < 0 Then My.Settings.sPos = New System.Drawing.Point(30, 50)

                ' SetChange runs when the dialog closes, which is where the entered value is
                ' handled.
                AddHandler mgSet.FormClosed, AddressOf SetChange
                mgSet.Show()

                Exit Sub

            Case Else    'SELECT,SelYN,SELECT3(0x02,0x04,0x08型の場合)
                Dim SelectWin As New SelectDisp()

                '値表示ラベル設定
                SelectWin.Owner = Me
                SelectWin.txtValue.Text = (DataRD(BNumber)).ToString
                SelectWin.txtName.Text = MakeHani(BNumber)
                SelectWin.txtnCom.Text = BNumber.ToString()
                '前回位置の呼び出し
                If My.Settings.selectPos.X < 0 OrElse My.Settings.selectPos.Y < 0 Then My.Settings.selectPos = New System.Drawing.Point(30, 50)

                AddHandler SelectWin.FormClosed, AddressOf SetChange
                SelectWin.Show()
                Exit Sub
        End Select

    End Sub

    Private Sub MainDisp_FormClosing(ByVal sender As Object, _
    ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(MainDisp))
        '処理中は閉じることが出来ない
        If MonStat And &H100 Then Exit Sub
        Call Beep()
        Dim MesMenu As String = msg001
        ' The message text is overwritten from the form's resource "msg" when that resource
        ' exists; otherwise msg001 stays.
        resources.ApplyResources(MesMenu, "msg")

        Dim Kosuu As Short
        '個々設定画面を閉じる(防止のため)
        Kosuu = CShort(My.Application.OpenForms.Count)
        If Kosuu >= 3 Then
            My.Application.OpenForms.Item(2).Close()
        End If
        Dim mgBox As New MBox()
        mgBox.Owner = Me
        mgBox.lblKmk.Text = CStr(4)
        AddHandler mgBox.FormClosed, AddressOf ExitChk
        mgBox.Message(MesMenu, MessageBoxButtons.YesNo, MessageBoxIcon.Question, msg002)
        ' The close is always cancelled here. The window only ends later through ExitChk, after
        ' the user answers Yes.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' The exit question's answer (MsgStat &amp;H480, &amp;H100 for Yes): Yes stops the polling,
    ''' closes the port, saves the chart settings and closes every form, which ends the program.
    ''' </summary>
    Private Sub ExitChk(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' All three bits of &H580 must be set; any other answer leaves the program running.
        If (MsgStat And &H580) <> &H580 Then Exit Sub
        ' Setting &H100 before Me.Close below is required; without it, FormClosing would ask again
        ' and cancel. Clearing &H8 marks the monitor as no longer online.
        MonStat = (MonStat Or &H100) And Not &H8
        mTimer.Change(Timeout.Infinite, Timeout.Infinite)
        WCLCom.PortClose()
        ' Clears ComStat bits &H1 and &H4, the same bits that Cmd_ONLINE_Click clears and sets for
        ' the connection.
        ComStat = ComStat And Not &H5
        SaveChartDT()
        Opening.Close()
        Me.Close()
    End Sub

    Private Sub Menu_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Exit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes the chart settings as 17 lines to WCLTrace.dat, in Shift-JIS, in the program folder,
    ''' and leaves the file read-only.
    ''' </summary>
    Friend Sub SaveChartDT()

        '現在のディレクトリをファイルのパスに変更
        ChDrive(My.Application.Info.DirectoryPath)
        ' The current directory is moved to the program folder, so the relative "WCLTrace.dat"
        ' used further down names the same file as FileName.
        ChDir(My.Application.Info.DirectoryPath)

        '保存するファイル名
        Dim FileName As String = My.Application.Info.DirectoryPath & "\" & "WCLTrace.dat"
        Dim enc As System.Text.Encoding
        Dim sw As System.IO.StreamWriter

        Dim ChartDT As System.Text.StringBuilder

        Dim ChartData As String
        Dim Jcount As Integer
        Dim Jcounts As Integer
        Dim Attributes As FileAttribute

        Try
            ' 53 is only the starting capacity; the builder grows as needed.
            ChartDT = New System.Text.StringBuilder(53)

            ' Any empty value except ChartTTani ends the method without writing, which leaves the
            ' old file unchanged. The Finally block still runs.
            If String.IsNullOrEmpty(ChartSH) Then Exit Sub
            ChartDT.Append(ChartSH)
            ChartDT.Append(ControlChars.CrLf)

            If String.IsNullOrEmpty(ChartSL) Then Exit Sub
            ChartDT.Append(ChartSL)
            ChartDT.Append(ControlChars.CrLf)

            If String.IsNullOrEmpty(ChartToubun) Then Exit Sub
            ChartDT.Append(ChartToubun)
            ChartDT.Append(ControlChars.CrLf)

            If String.IsNullOrEmpty(ChartFulltime) Then Exit Sub
            ChartDT.Append(ChartFulltime)
            ChartDT.Append(ControlChars.CrLf)

            If String.IsNullOrEmpty(ChartSyousuten) Then Exit Sub
            ChartDT.Append(ChartSyousuten)
            ChartDT.Append(ControlChars.CrLf)

            ChartDT.Append(ChartTTani)
            ChartDT.Append(ControlChars.CrLf)

            For Jcount = 0 To 5
                If String.IsNullOrEmpty(ChartColor(Jcount)) Then Exit Sub
                ChartDT.Append(ChartColor(Jcount))
                ChartDT.Append(ControlChars.CrLf)
            Next

            For Jcounts = 0 To 1
                If String.IsNullOrEmpty(ChartSyn(Jcounts)) Then Exit Sub
                ChartDT.Append(ChartSyn(Jcounts))
                ChartDT.Append(ControlChars.CrLf)

            Next


            If String.IsNullOrEmpty(ptSelect) Then Exit Sub
            ChartDT.Append(ptSelect)
            ChartDT.Append(ControlChars.CrLf)

            If String.IsNullOrEmpty(ChartLogTime) Then Exit Sub
            ChartDT.Append(ChartLogTime)
            ChartDT.Append(ControlChars.CrLf)

            If String.IsNullOrEmpty(ChartLogSel) Then Exit Sub
            ' The last value gets no CrLf here because WriteLine adds the final line break.
            ChartDT.Append(ChartLogSel)

            ChartData = ChartDT.ToString()

            '日本語文字を扱う場合はEncodingを開く
            enc = System.Text.Encoding.GetEncoding("Shift-JIS")

            If System.IO.File.Exists(FileName) Then
                '読み取り専用属性を解除
                Attributes = Attributes And Not FileAttribute.ReadOnly

                ' The read-only flag is cleared so that the StreamWriter below can overwrite the
                ' file.
                System.IO.File.SetAttributes("WCLTrace.dat", CType(Attributes, System.IO.FileAttributes))
            End If

            'StreamWriterオブジェクトを生成
            sw = New System.IO.StreamWriter(FileName, False, enc)

            'StreamWriterに書き込む
            sw.WriteLine(ChartData)

            'すべて閉じる
            sw.Dispose()

        Finally
            '属性を「読み取り専用」に設定
            If System.IO.File.Exists("WCLTrace.dat") Then System.IO.File.SetAttributes("WCLTrace.dat", System.IO.FileAttributes.ReadOnly)
        End Try

        ' The Finally block runs on every exit, including early exits and exceptions, so an
        ' existing file is always left read-only.
        Return

    End Sub


    ''' <summary>
    ''' Returns True only when a trace-stop confirmation has been shown, which the caller takes as a
    ''' sign to abandon going offline. It returns False when no MonStat &amp;H6000 bit is set, and
    ''' also after the warning that shows while OckStat bit &amp;H1 is set.
    ''' </summary>
    Public Function ChartStateChk() As Boolean

        If (MonStat And &H6000) <> 0 Then
            '設定中の場合
            If (OckStat And &H1) = &H1 Then
                '警告ダイアログ
                MsgBox(msg038 & ControlChars.CrLf & msg039, MsgBoxStyle.OkOnly, mbox008)
            Else
                '個々設定画面を閉じる(防止のため)
                Dim Kosuu As Short = CShort(My.Application.OpenForms.Count)
                If Kosuu >= 3 Then
                    My.Application.OpenForms.Item(2).Close()
                End If

                '確認画面を表示
                Dim mgBox As New MBox()
                mgBox.lblKmk.Text = CStr(3)
                ' The answer is handled later in TraceStopChk; this method returns before the user
                ' answers.
                AddHandler mgBox.FormClosed, AddressOf TraceStopChk
                mgBox.Message(msg037, MessageBoxButtons.YesNo, MessageBoxIcon.Question, mbox008)

                Return True
            End If
            Return False
        End If
        Return False
    End Function
    Public Sub Cmd_ONLINE_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Cmd_ONLINE.Click

        Dim nRound As Integer
        Dim nWork As Integer

        ' MonStat bit &H8 means online, so this button toggles: the first branch goes to standby
        ' and the Else branch starts communication.
        If MonStat And &H8 Then
            System.Windows.Forms.Application.UseWaitCursor = False

            If ChartStateChk() = True Then
                Exit Sub
            End If

            ' Moves from &H8 to &H10 before waiting, so other code can see that the connection is
            ' being stopped.
            MonStat = MonStat And Not &H8
            MonStat = MonStat Or &H10

            Dim MaxW As Integer
            Dim MaxC As Integer
            ' Starting MaxC at 2 while nWork is 0 makes the loop run at least once.
            MaxC = 2

            nWork = 0
            ' Waits until the available worker-thread count equals the maximum, meaning no pool
            ' worker is busy. The wait is capped at 10 rounds of 50 ms each, with window messages
            ' pumped between rounds.
            While nWork <> MaxC
                Call System.Windows.Forms.Application.DoEvents()
                Call System.Threading.Thread.Sleep(50)

                'ワーカースレッド最大数の取得
                ThreadPool.GetMaxThreads(MaxC, MaxW)
                'ワーカースレッド使用可能数の取得　する
                ThreadPool.GetAvailableThreads(nWork, MaxW)

                nRound += 1
                If nRound = 10 Then
                    Exit While
                End If
            End While

            WCLCom.PortClose()
            ' Only bit &H1 is cleared here, while ExitChk clears both &H1 and &H4.
            ComStat = ComStat And Not &H1

            mTimer.Change(Timeout.Infinite, Timeout.Infinite)

            StandbyShow()
        Else
            System.Windows.Forms.Application.UseWaitCursor = True

            CommState = CState.DOSPEED
            ComStat = ComStat Or &H4

            ' &H18 sets both the online bit &H8 and bit &H10.
            MonStat = MonStat Or &H18
            OckStat = OckStat Or &H200
            OCK.USBErrCt = 0
            ' The first tick runs immediately and then every 100 ms. It starts from CommState
            ' DOSPEED with the USB error count reset to 0.
            mTimer.Change(0, 100)
        End If
    End Sub

    ''' <summary>The monitor's buttons and lamps, the menus and the status bar in standby.</summary>
    Friend Sub StandbyShow()
        Cmd_ONLINE.Text = msg020
        Lbl_ONLINE.Text = msg021
        Lbl_ONLINE.BackColor = Color.White
        Lbl_STANDBY.Text = msg023
        Lbl_STANDBY.BackColor = Color.White
        Menu_Comm.Enabled = True
        Menu_Change.Enabled = True
        StatusZyoutai.Text = msg004
        StatusError.Text = ""
    End Sub

    ''' <summary>
    ''' Enables or disables, as a group, the buttons at eight fixed positions, touching only those
    ''' whose BtnVisible entry is True; hidden buttons keep their state.
    ''' </summary>
    Friend Sub CBtnEnable(Optional ByVal Enb As Boolean = True)
        ' Static, so the position list is built once and kept across calls.
        Static Col() As Short = {2, 3, 4, 5, 63, 64, 65, 66}
        Dim Jcount As Short      'ループ変数

        For Each Jcount In Col
            If BtnVisible(Jcount) = True Then
                BtnSets(Jcount).Enabled = Enb
            End If
        Next

    End Sub

    ''' <summary>
    ''' Searches for the unit on request (standby only) and keeps the line settings it finds.
    ''' </summary>
    Private Sub Menu_Comm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Comm.Click
        If ComSearch() Then
            ' The success message shows the current text of the protocol, port, speed, parity and
            ' address status labels.
            MsgBox(msg025 & vbCrLf & lbl_statusProtocol.Text & "  " & lbl_statusCom.Text & "  " & lbl_statusSpeed.Text & "  " & lbl_statusParity.Text & "  " & lbl_statusAdr.Text, MsgBoxStyle.Information, mbox008)
        Else
            MsgBox(msg010, MsgBoxStyle.Exclamation, mbox008)
        End If
    End Sub
End Class
