' Shows one radio button per possible setting for the item whose number is in txtnCom, labels each
' from a resource string, and checks the one matching the value in txtValue. The Validated handler
' turns the chosen button's TabIndex into the value in txtValue and its hex form in txtKekka. OK
' compares that value with the one read at load and, only if it changed, copies it into OCK.Sdt
' and raises bits in MonStat.
Imports VB = Microsoft.VisualBasic

Public Class SelectDisp

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each button's array index equals its TabIndex, and that index is the value the button stands
    ''' for.
    ''' </summary>
    Public MyOpt() As RadioButton

    ''' <summary>
    ''' Value read from txtValue at load; OK compares against it to decide whether anything changed.
    ''' </summary>
    Private DataSD As Short
    Private nCom As Short

    Private Sub OptButton_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.Handled Then Exit Sub
        Select Case e.KeyChar
            Case Chr(Keys.Escape) ' ESCｷｰ押された？
                cmdCancel.PerformClick()
            Case Chr(Keys.Enter) ' EnterｷｰORSpaceキーが押されたとき
                ' Validated is run here so txtValue holds this button's index before OK compares
                ' it.
                OptButton_Validated(MyOpt(sender.tabindex), Nothing)
                cmdOk.PerformClick()
        End Select
    End Sub

    Private Sub SelectDisp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If txtnCom.Text = "" Then
            Me.Close()
        End If
        Dim sExt() As String = New String(1) {"srenge", "msg"}
        Dim ch As Short
        Dim SH As Short
        Dim i, CHNo As Short
        Dim lngStart As Short
        Dim lngSt() As Short
        Dim ResPrefix As String
        Dim Center As Integer
        Dim OptWid As UShort

        ' First resource number of the label series, indexed by ch.
        lngSt = New Short() {0, 226, 254, 242, 0, 195, 246, 200, 220, 249, 0, 0, 0, 286, 270, 273, 231, 357, 284, 302, 425}
        OptWid = 250
        SH = Header.OCK.SHI.上限設定
        nCom = Val(txtnCom.Text)
        DataSD = Val(txtValue.Text)
        ' ch comes from bits 8–12 of Com_Sbt through RollRight; a ch of 4 selects the "srenge"
        ' prefix, any other the "msg" prefix.
        ch = RollRight(Header.Com_Sbt(nCom) And &H1F00, 8)
        ResPrefix = IIf(ch = 4, sExt(0), sExt(1))
        lngStart = lngSt(ch)

        ' Some items override the start of the label series or the number of choices held in SH.
        Select Case nCom
            Case 5  'ﾋﾞｰｸ警報
                If Header.OCK.PID1 <> Header.Ecst._設定できない Then
                    lngStart = 244 'ﾋﾞｰｸ警報
                End If
            Case 66  'ﾋﾞｰｸ警報
                If Header.OCK.PID2 <> Header.Ecst._設定できない Then
                    lngStart = 244 'ﾋﾞｰｸ警報
                End If
            Case 22  'F4保持設定
                If MSETTYPE And &H2 Then
                    lngStart = 36
                    SH = 15
                Else
                    SH = 35
                End If
            Case 83  'CO保持設定
                If MSETTYPE And &H10 Then
                    lngStart = 36
                    SH = 15
                Else
                    SH = 35
                End If
            Case 121   '積算流量開始時刻
                If PRSRD = 1655 Then
                    lngStart = 256
                Else
                    If WCLVer > 2 Then
                        lngStart = 256
                    End If
                End If
            Case 52, 113
                OptWid = 350
        End Select

        ' SH is the highest index, so there are SH + 1 buttons.
        ReDim MyOpt(SH)

        For CHNo = 0 To SH
            MyOpt(CHNo) = New System.Windows.Forms.RadioButton

            ' Buttons 18 onward start a second column. For example, CHNo 20 gives i = 2, so Top =
            ' 26*2+35 = 87, and Left = 20+270 = 290 because CInt(True) is -1 and Abs makes it 1.
            i = IIf(CHNo < 18, CHNo, CHNo - 18)

            With MyOpt(CHNo)
                .Name = "MyOpt" & Format(CHNo, "00")
                .Height = 25
                .Width = OptWid
                .Top = 26 * i + 35
                .Left = 20 + 270 * Math.Abs(CInt(CHNo > i))
                .TabIndex = CHNo
                Dim rm As System.Resources.ResourceManager
                rm = My.Resources.Resources.ResourceManager
                Select Case nCom
                    Case 51, 112
                        If PRSRD = 1655 Then
                            If CHNo < 3 Then
                                ' The resource key is the prefix plus a three-digit number; for
                                ' example, "msg" with lngStart 244 and CHNo 2 gives "msg246".
                                MyOpt(CHNo).Text = rm.GetString(ResPrefix & Format(lngStart + CHNo, "000"))
                            Else
                                ' From the fourth button on, labels come from the series at 457,
                                ' so CHNo 3 gives 457 and CHNo 4 gives 458.
                                lngStart = 457
                                MyOpt(CHNo).Text = rm.GetString(ResPrefix & Format(lngStart + (CHNo - 3), "000"))
                            End If
                        Else
                            MyOpt(CHNo).Text = rm.GetString(ResPrefix & Format(lngStart + CHNo, "000"))
                        End If
                    Case 52, 113
                        If PRSRD = 1655 Then
                            If CHNo < 7 Then
                                MyOpt(CHNo).Text = rm.GetString(ResPrefix & Format(lngStart + CHNo, "000"))
                            Else
                                ' Same as above, but the switch to 457 happens at the eighth
                                ' button.
                                lngStart = 457
                                MyOpt(CHNo).Text = rm.GetString(ResPrefix & Format(lngStart + (CHNo - 7), "000"))
                            End If
                        Else
                            MyOpt(CHNo).Text = rm.GetString(ResPrefix & Format(lngStart + CHNo, "000"))
                        End If
                    Case Else
                        MyOpt(CHNo).Text = rm.GetString(ResPrefix & Format(lngStart + CHNo, "000"))
                End Select

                rm = Nothing
            End With

            Controls.Add(MyOpt(CHNo))
            AddHandler MyOpt(CHNo).Validated, AddressOf OptButton_Validated
            AddHandler MyOpt(CHNo).KeyPress, AddressOf OptButton_KeyPress
        Next CHNo
        ' A stored value past the last button falls back to checking the first one.
        If DataSD > SH Then
            MyOpt(0).Checked = True
            Center = 0
        Else
            MyOpt(DataSD).Checked = True
            Center = DataSD
        End If
        MyOpt(Center).CausesValidation = True
    End Sub

    Public Sub OptButton_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim hHex As String
        Dim ch As Short

        ' TabIndex is the value; for example, 12 gives "12" in txtValue and "000C" in txtKekka,
        ' since Right pads to four hex digits.
        ch = Val(sender.tabindex)
        hHex = VB.Right("0000" & Hex(ch), 4)
        txtValue.Text = ch.ToString
        txtKekka.Text = hHex

    End Sub

    ''' <summary>
    ''' OK and Cancel share this handler and are told apart by the sender's name.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click, cmdCancel.Click


        Select Case sender.name
            Case "cmdOk"
                If DataSD <> Val(txtValue.Text) Then
                    ' Bit &H400 marks a pending change, and the item number, value and hex text go
                    ' with it.
                    MonStat = MonStat Or &H400
                    OCK.Sdt.shtKmk = Val(txtnCom.Text)
                    OCK.Sdt.shtData = Val(txtValue.Text)
                    OCK.Sdt.strData = txtKekka.Text

                    ' If bit &H8 is set, both bits of &H1800 are cleared; otherwise both are set.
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
