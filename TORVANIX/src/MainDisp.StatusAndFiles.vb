Partial Public Class MainDisp
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While OckStat bit 1 is set, only ChartStateChk and CBtnEnable(False) run, and no label or
    ''' lamp is touched; the method leaves before disabling the buttons when ChartStateChk returns
    ''' True.
    ''' </summary>
    Public Sub StatusShow()
        Dim Kizon1 As Integer
        Dim Kizon2 As Integer

        If (OckStat And 1) <> 0 Then
            If ChartStateChk() = True Then
                Exit Sub
            End If
            CBtnEnable(False)
        Else
            CBtnEnable(True)
            LblCH1_PV_value.TextAlign = ContentAlignment.MiddleRight
            ' When MonCH1STATUS bit &H800 is set, the channel shows "oFF  " and an empty SV, and
            ' the PV2 label keeps whatever text it already had.
            If (MonCH1STATUS And &H800) = &H800 Then
                LblCH1_PV_value.Text = "oFF  "
                LblCH1_SV_value.Text = vbNullString
            Else
                Dim StTmp As Single
                Dim StTmp2 As Single
                ' If either DataKB(140) or DataKB(146) is True, both PV labels are blanked with a
                ' single space, but SV is still written further down.
                If DataKB(140) = True OrElse DataKB(146) = True Then
                    LblCH1_PV_value.Text = " "
                    LblCH1_PV2_value.Text = " "
                Else
                    ' The False form of MakeText is converted to Single only for the range checks,
                    ' and CSng throws if that text is not numeric; the PV label shows the True
                    ' form, while PV2 shows the False form.
                    StTmp = CSng(MakeText(140, DataRD(140), False))
                    StTmp2 = CSng(MakeText(146, DataRD(146), False))
                    ' PV2 is shown only when MINPBLK1 bit 1 is set; without that bit, PV2 text is
                    ' left unchanged and only PV goes through the range check.
                    If (MINPBLK1 And &H1S) <> 0 Then
                        'PV2
                        If StTmp2 < OCK.UDS1.表示下限 OrElse StTmp2 > OCK.UDS1.表示上限 _
                                        OrElse (MonCH1STATUS And &H600) <> 0 Then
                            ' "----" is shown for a value outside OCK.UDS1.表示下限 to OCK.UDS1.表示上限
                            ' inclusive, or when either bit of &H600 is set in MonCH1STATUS; with
                            ' limits of 0 and 400, for example, 400 is displayed and 400.1 is not.
                            LblCH1_PV2_value.Text = "----"
                        Else
                            LblCH1_PV2_value.Text = MakeText(146, DataRD(146), False)
                        End If

                        'PV
                        If (MonCH1STATUS2 And &H30) <> 0 Then
                            ' Bits &H30 of MonCH1STATUS2, the same bits that light SUP1 and SDOWN1
                            ' below, force "----" before the range check is even made.
                            LblCH1_PV_value.Text = "----"
                        Else
                            'PV
                            If StTmp < OCK.UDS1.表示下限 OrElse StTmp > OCK.UDS1.表示上限 _
                                    OrElse (MonCH1STATUS And &H600) <> 0 Then
                                LblCH1_PV_value.Text = "----"
                            Else
                                LblCH1_PV_value.Text = MakeText(140, DataRD(140), True)
                            End If
                        End If
                    Else
                        If StTmp < OCK.UDS1.表示下限 OrElse StTmp > OCK.UDS1.表示上限 _
                                OrElse (MonCH1STATUS And &H600) <> 0 Then
                            LblCH1_PV_value.Text = "----"
                        Else
                            LblCH1_PV_value.Text = MakeText(140, DataRD(140), True)
                        End If
                    End If
                End If

                'SV
                LblCH1_SV_value.Text = MakeText(142, DataRD(142), True)
            End If
            LblCH2_PV_value.TextAlign = ContentAlignment.MiddleRight
            ' CH2 repeats the CH1 logic using indexes 147, 153 and 149, MINPBLK2, the MonCH2STATUS
            ' words and the OCK.UDS2 limits.
            If (MonCH2STATUS And &H800) = &H800 Then
                LblCH2_PV_value.Text = "oFF  "
                LblCH2_SV_value.Text = vbNullString
            Else
                Dim STTmp3 As Single
                Dim STTmp4 As Single
                If DataKB(147) = True OrElse DataKB(153) = True Then
                    LblCH2_PV_value.Text = " "
                    LblCH2_PV2_value.Text = " "

                Else
                    STTmp3 = CSng(MakeText(147, DataRD(147), False))
                    STTmp4 = CSng(MakeText(153, DataRD(153), False))
                    If (MINPBLK2 And &H1S) <> 0 Then
                        'PV2
                        If STTmp4 < OCK.UDS2.表示下限 OrElse STTmp4 > OCK.UDS2.表示上限 _
                                        OrElse (MonCH2STATUS And &H600) <> 0 Then
                            LblCH2_PV2_value.Text = "----"
                        Else
                            LblCH2_PV2_value.Text = MakeText(153, DataRD(153), False)
                        End If

                        'PV
                        If (MonCH2STATUS2 And &H30) <> 0 Then
                            LblCH2_PV_value.Text = "----"
                        Else
                            If STTmp3 < OCK.UDS2.表示下限 OrElse STTmp3 > OCK.UDS2.表示上限 _
                                    OrElse (MonCH2STATUS And &H600) <> 0 Then
                                LblCH2_PV_value.Text = "----"
                            Else
                                LblCH2_PV_value.Text = MakeText(147, DataRD(147), True)
                            End If
                        End If
                    Else
                        If STTmp3 < OCK.UDS2.表示下限 OrElse STTmp3 > OCK.UDS2.表示上限 _
                                OrElse (MonCH2STATUS And &H600) <> 0 Then
                            LblCH2_PV_value.Text = "----"
                        Else
                            LblCH2_PV_value.Text = MakeText(147, DataRD(147), True)
                        End If
                    End If
                End If
                'SV
                LblCH2_SV_value.Text = MakeText(149, DataRD(149), True)
            End If

            'CH1 SUP/SDOWN
            If (MINPBLK1 And &H1S) <> 0 Then
                ' SUP1 and SDOWN1 are repainted only when MINPBLK1 bit 1 is set; bit &H10 is
                ' tested before &H20, so if both are set only SUP1 turns red.
                If (MonCH1STATUS2 And &H10) = &H10 Then
                    Lbl_SUP1_lamp.BackColor = Color.Red
                    Lbl_SDOWN1_lamp.BackColor = Color.White
                ElseIf (MonCH1STATUS2 And &H20) = &H20 Then
                    Lbl_SUP1_lamp.BackColor = Color.White
                    Lbl_SDOWN1_lamp.BackColor = Color.Red
                Else
                    Lbl_SUP1_lamp.BackColor = Color.White
                    Lbl_SDOWN1_lamp.BackColor = Color.White
                End If

                ' The UP and DOWN lamps follow bit &H200, then bit &H400, of MonCH1STATUS, with
                ' &H200 winning; the branches below repeat the same test, so these lamps update
                ' whatever MINPBLK1 holds.
                If (MonCH1STATUS And &H200) <> 0 Then
                    Lbl_UP1_lamp.BackColor = Color.Red
                    Lbl_DOWN1_lamp.BackColor = Color.White
                ElseIf (MonCH1STATUS And &H400) <> 0 Then
                    Lbl_UP1_lamp.BackColor = Color.White
                    Lbl_DOWN1_lamp.BackColor = Color.Red
                Else
                    Lbl_UP1_lamp.BackColor = Color.White
                    Lbl_DOWN1_lamp.BackColor = Color.White
                End If
            ElseIf (MonCH1STATUS And &H200) <> 0 Then
                Lbl_UP1_lamp.BackColor = Color.Red
                Lbl_DOWN1_lamp.BackColor = Color.White
            ElseIf (MonCH1STATUS And &H400) <> 0 Then
                Lbl_UP1_lamp.BackColor = Color.White
                Lbl_DOWN1_lamp.BackColor = Color.Red
            Else
                Lbl_UP1_lamp.BackColor = Color.White
                Lbl_DOWN1_lamp.BackColor = Color.White
            End If

            'CH2 SUP/SDOWN
            If (MINPBLK2 And &H1S) <> 0 Then
                ' CH2 follows the same order as CH1: SUP2 and SDOWN2 only with MINPBLK2 bit 1,
                ' then UP2 and DOWN2 from bits &H200 and &H400 in either branch.
                If (MonCH2STATUS2 And &H10) <> 0 Then
                    Lbl_SUP2_lamp.BackColor = Color.Red
                    Lbl_SDOWN2_lamp.BackColor = Color.White
                ElseIf (MonCH2STATUS2 And &H20) <> 0 Then
                    Lbl_SUP2_lamp.BackColor = Color.White
                    Lbl_SDOWN2_lamp.BackColor = Color.Red
                Else
                    Lbl_SUP2_lamp.BackColor = Color.White
                    Lbl_SDOWN2_lamp.BackColor = Color.White
                End If

                If (MonCH2STATUS And &H200) <> 0 Then
                    Lbl_UP2_lamp.BackColor = Color.Red
                    Lbl_DOWN2_lamp.BackColor = Color.White
                ElseIf (MonCH2STATUS And &H400) <> 0 Then
                    Lbl_UP2_lamp.BackColor = Color.White
                    Lbl_DOWN2_lamp.BackColor = Color.Red
                Else
                    Lbl_UP2_lamp.BackColor = Color.White
                    Lbl_DOWN2_lamp.BackColor = Color.White
                End If
            Else
                If (MonCH2STATUS And &H200) <> 0 Then
                    Lbl_UP2_lamp.BackColor = Color.Red
                    Lbl_DOWN2_lamp.BackColor = Color.White
                ElseIf (MonCH2STATUS And &H400) <> 0 Then
                    Lbl_UP2_lamp.BackColor = Color.White
                    Lbl_DOWN2_lamp.BackColor = Color.Red
                Else
                    Lbl_UP2_lamp.BackColor = Color.White
                    Lbl_DOWN2_lamp.BackColor = Color.White
                End If
            End If

            'MV1lamp
            lblOut1.BackColor = IIf((MonCH1STATUS And &H1) <> 0 AndAlso DataKB(141) = False, Color.Green, Color.White)

            'MV2 lamp
            If (MOPUSE_2 And &H80S) = &H80S Then
                ' lblOut2 turns green only when bit &H1 of the chosen channel's status is set and
                ' that channel's DataKB MV flag is False. It follows CH2 when MCNTBLK1 bit &H2, or
                ' MOUTBLK1 bit &H1 or &H2, is set, and otherwise mirrors CH1. Both arms of the
                ' MOPUSE_2 test give the same result.
                If (MCNTBLK1 And &H2S) = &H2S Then
                    lblOut2.BackColor = IIf((MonCH2STATUS And &H1) <> 0 AndAlso DataKB(148) = False, Color.Green, Color.White)
                ElseIf ((MOUTBLK1 And &H1S) = &H1S) Then
                    lblOut2.BackColor = IIf((MonCH2STATUS And &H1) <> 0 AndAlso DataKB(148) = False, Color.Green, Color.White)
                ElseIf ((MOUTBLK1 And &H2S) = &H2S) Then
                    lblOut2.BackColor = IIf((MonCH2STATUS And &H1) <> 0 AndAlso DataKB(148) = False, Color.Green, Color.White)
                Else
                    lblOut2.BackColor = IIf((MonCH1STATUS And &H1) <> 0 AndAlso DataKB(141) = False, Color.Green, Color.White)
                End If
            Else
                If (MCNTBLK1 And &H2S) = &H2S Then
                    lblOut2.BackColor = IIf((MonCH2STATUS And &H1) <> 0 AndAlso DataKB(148) = False, Color.Green, Color.White)
                ElseIf ((MOUTBLK1 And &H1S) = &H1S) Then
                    lblOut2.BackColor = IIf((MonCH2STATUS And &H1) <> 0 AndAlso DataKB(148) = False, Color.Green, Color.White)
                ElseIf ((MOUTBLK1 And &H2S) = &H2S) Then
                    lblOut2.BackColor = IIf((MonCH2STATUS And &H1) <> 0 AndAlso DataKB(148) = False, Color.Green, Color.White)
                Else
                    lblOut2.BackColor = IIf((MonCH1STATUS And &H1) <> 0 AndAlso DataKB(141) = False, Color.Green, Color.White)
                End If
            End If

            'AT lamp
            LblCH1_AT_lamp.BackColor = IIf((MonCH1STATUS And &H2000) <> 0, Color.Yellow, Color.White)
            LblCH2_AT_lamp.BackColor = IIf((MonCH2STATUS And &H2000) <> 0, Color.Yellow, Color.White)

            'ALM lamp
            Lbl_ALM11_lamp.BackColor = IIf((MonCH1STATUS And &H4) <> 0, Color.Red, Color.White)
            ' ALM12 to ALM14 come from bits &H2, &H4 and &H8 of the STATUS2 word, while ALM11 and
            ' LOOP use bits &H4 and &H100 of the first status word.
            Lbl_ALM12_lamp.BackColor = IIf((MonCH1STATUS2 And &H2) <> 0, Color.Red, Color.White)
            Lbl_ALM13_lamp.BackColor = IIf((MonCH1STATUS2 And &H4) <> 0, Color.Red, Color.White)
            Lbl_ALM14_lamp.BackColor = IIf((MonCH1STATUS2 And &H8) <> 0, Color.Red, Color.White)
            Lbl_LOOP1_lamp.BackColor = IIf((MonCH1STATUS And &H100) <> 0, Color.Red, Color.White)

            Lbl_ALM21_lamp.BackColor = IIf((MonCH2STATUS And &H4) <> 0, Color.Red, Color.White)
            Lbl_ALM22_lamp.BackColor = IIf((MonCH2STATUS2 And &H2) <> 0, Color.Red, Color.White)
            Lbl_ALM23_lamp.BackColor = IIf((MonCH2STATUS2 And &H4) <> 0, Color.Red, Color.White)
            Lbl_ALM24_lamp.BackColor = IIf((MonCH2STATUS2 And &H8) <> 0, Color.Red, Color.White)
            Lbl_LOOP2_lamp.BackColor = IIf((MonCH2STATUS And &H100) <> 0, Color.Red, Color.White)

            'CT Error lamp
            If WCLVer < 2.0 Then
                ' When WCLVer is below 2.0, one CT lamp per channel follows bit &H80 and CT12 and
                ' CT22 are left untouched; from 2.0 on, bits &H20 and &H40 drive two lamps.
                Lbl_CT11_lamp.BackColor = IIf((MonCH1STATUS And &H80) <> 0, Color.Red, Color.White)
            Else
                Lbl_CT11_lamp.BackColor = IIf((MonCH1STATUS And &H20) <> 0, Color.Red, Color.White)
                Lbl_CT12_lamp.BackColor = IIf((MonCH1STATUS And &H40) <> 0, Color.Red, Color.White)
            End If
            If WCLVer < 2.0 Then
                Lbl_CT21_lamp.BackColor = IIf((MonCH2STATUS And &H80) <> 0, Color.Red, Color.White)
            Else
                Lbl_CT21_lamp.BackColor = IIf((MonCH2STATUS And &H20) <> 0, Color.Red, Color.White)
                Lbl_CT22_lamp.BackColor = IIf((MonCH2STATUS And &H40) <> 0, Color.Red, Color.White)
            End If

            ' When MSETTYPE bit &H100 is set, the bar value is shifted up by 50; a DataRD(141) of
            ' -20, for example, gives Kizon1 = 30. Bit &H800 does the same for Kizon2.
            Kizon1 = CInt(IIf((MSETTYPE And &H100S) <> 0, DataRD(141) + 50, DataRD(141)))
            Kizon2 = CInt(IIf((MSETTYPE And &H800S) <> 0, DataRD(148) + 50, DataRD(148)))

            'MV1 
            Lbl_MV1_value.Text = MakeText(141, DataRD(141), True)


            ' When DataKB(141) is True, the bar drops to its Minimum. Otherwise Kizon1 is clamped
            ' into Minimum..Maximum so that setting Value stays in range; for example, 130 with a
            ' Maximum of 100 gives 100.
            pgrMV1.Value = CInt(IIf(DataKB(141), pgrMV1.Minimum, Math.Min(pgrMV1.Maximum, Math.Max(pgrMV1.Minimum, Kizon1))))

            'MV2
            If (MOPUSE_2 And &H80S) = &H80S Then
                ' With MOPUSE_2 bit &H80 set, CH2's MV is shown only when MCNTBLK1 bit &H2 is set.
                ' Otherwise, MCNTBLK1 &H2 or MOUTBLK1 &H1 selects CH2, and MOUTBLK1 &H2 or no bit
                ' selects CH1's MV. This differs from lblOut2, where MOUTBLK1 &H2 selects CH2.
                If (MCNTBLK1 And &H2S) = &H2S Then
                    Lbl_MV2_value.Text = MakeText(148, DataRD(148), True)
                    pgrMV2.Value = CInt(IIf(DataKB(148), pgrMV2.Minimum, Math.Min(pgrMV2.Maximum, Math.Max(pgrMV2.Minimum, Kizon2))))
                Else
                    Lbl_MV2_value.Text = MakeText(141, DataRD(141), True)
                    pgrMV2.Value = CInt(IIf(DataKB(141), pgrMV1.Minimum, Math.Min(pgrMV1.Maximum, Math.Max(pgrMV1.Minimum, Kizon1))))
                End If

            ElseIf (MCNTBLK1 And &H2S) = &H2S Then
                Lbl_MV2_value.Text = MakeText(148, DataRD(148), True)
                pgrMV2.Value = CInt(IIf(DataKB(148), pgrMV2.Minimum, Math.Min(pgrMV2.Maximum, Math.Max(pgrMV2.Minimum, Kizon2))))
            ElseIf ((MOUTBLK1 And &H1S) = &H1S) Then
                Lbl_MV2_value.Text = MakeText(148, DataRD(148), True)
                pgrMV2.Value = CInt(IIf(DataKB(148), pgrMV2.Minimum, Math.Min(pgrMV2.Maximum, Math.Max(pgrMV2.Minimum, Kizon2))))
            ElseIf (MOUTBLK1 And &H2S) = &H2S Then
                Lbl_MV2_value.Text = MakeText(141, DataRD(141), True)
                pgrMV2.Value = CInt(IIf(DataKB(141), pgrMV2.Minimum, Math.Min(pgrMV2.Maximum, Math.Max(pgrMV2.Minimum, Kizon1))))
            Else
                Lbl_MV2_value.Text = MakeText(141, DataRD(141), True)
                pgrMV2.Value = CInt(IIf(DataKB(141), pgrMV1.Minimum, Math.Min(pgrMV1.Maximum, Math.Max(pgrMV1.Minimum, Kizon1))))
            End If

            'CH1_set&act
            If (MOPUSE_1 And 1) = 1 Then
                ' With MOPUSE_1 bit 1 set, bits &H6 show only CT11, and otherwise bits &H18 show
                ' CT11 and CT12. Because &H6 is tested first, CT12 keeps its old text when both
                ' groups are set.
                If (MOPUSE_1 And &H6S) <> 0 Then
                    Lbl_CT11_value.Text = MakeText(144, DataRD(144), True)
                ElseIf (MOPUSE_1 And &H18S) <> 0 Then
                    Lbl_CT11_value.Text = MakeText(144, DataRD(144), True)
                    Lbl_CT12_value.Text = MakeText(145, DataRD(145), True)
                End If
            End If

            'CH2_set&act
            If (MOPUSE_1 And &H20S) <> 0 Then
                ' CH2 uses MOPUSE_1 bit &H20 as its gate, bits &HC0 for CT21 alone and bits &H300
                ' for CT21 and CT22, with the same precedence as CH1.
                If (MOPUSE_1 And &HC0S) <> 0 Then
                    Lbl_CT21_value.Text = MakeText(151, DataRD(151), True)
                ElseIf (MOPUSE_1 And &H300S) <> 0 Then
                    Lbl_CT21_value.Text = MakeText(151, DataRD(151), True)
                    Lbl_CT22_value.Text = MakeText(152, DataRD(152), True)
                End If
            End If
        End If
    End Sub

    '   SAVE
    Private Sub Menu_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Save.Click
        ' Any exception from the dialog, the attribute change or SaveFileDT ends in a single
        ' critical message box, and nothing further is done.
        Dim SaveFileDialog1 As New SaveFileDialog()
        Dim dret As Short
        Dim AttPick As FileAttribute
        Dim ex As Exception

        With SaveFileDialog1
            Try
                SaveFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath & "\Setdata\"
                .Filter = "*.wdf(WCLDataFile)|*.wdf"
                .DefaultExt = "wdf"

                If .ShowDialog() = DialogResult.OK Then
                    If System.IO.File.Exists(.FileName) = True Then

                        ' SaveFileDT leaves its files read-only, so overwriting needs consent. Yes
                        ' writes attributes with the ReadOnly bit masked out; No shows msg051 and
                        ' returns without saving.
                        dret = CShort(MsgBox(My.Resources.msg050, MsgBoxStyle.Question Or MsgBoxStyle.YesNo))

                        Select Case dret
                            Case MsgBoxResult.Yes
                                AttPick = AttPick And Not FileAttribute.ReadOnly
                                System.IO.File.SetAttributes(.FileName, CType(AttPick, System.IO.FileAttributes))
                            Case MsgBoxResult.No
                                MsgBox(My.Resources.msg051)
                                Exit Sub
                        End Select
                    End If
                    ' Reached for a new file, or for an existing one after Yes has cleared its
                    ' read-only attribute.
                    SaveFileDT(.FileName)
                End If
            Catch ex
                MsgBox(My.Resources.msg418 & vbCrLf & My.Resources.msg420, MsgBoxStyle.Critical, My.Resources.msg014)
            End Try
        End With
    End Sub

    'Chart設定値を含めて、WCLのデータを保存する
    Private Sub SaveFileDT(ByVal Filename As String)
        ' Append is False, so an existing file is truncated and rewritten in Shift-JIS; opening a
        ' file that is still read-only throws, which is why Menu_Save clears that attribute first.
        Dim Fileobj As New System.IO.StreamWriter(Filename, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Dim Savedata As String
        Dim TmpBuilder As New System.Text.StringBuilder(AdrNo + 53)

        Savedata = My.Application.Info.Version.ToString
        Savedata = Replace(Savedata, ".", vbNullString)
        DataRD(168) = CShort(Savedata)

        ' The inclusive bounds write AdrNo + 1 values, indexes 0 to AdrNo, one per line; the
        ' builder's capacity is only a starting size, and it grows as needed.
        For i2 As Integer = 0 To AdrNo
            TmpBuilder.Append(DataRD(i2))
            TmpBuilder.Append(vbCrLf)
        Next

        ' The chart settings follow in a fixed order: six scalars, six ChartColor entries, two
        ' ChartSyn entries, then ptSelect, ChartLogTime and ChartLogSel. The file therefore holds
        ' AdrNo + 18 lines, and reordering these changes the file layout.
        TmpBuilder.Append(ChartSH)
        TmpBuilder.Append(vbCrLf)
        TmpBuilder.Append(ChartSL)
        TmpBuilder.Append(vbCrLf)
        TmpBuilder.Append(ChartToubun)
        TmpBuilder.Append(vbCrLf)
        TmpBuilder.Append(ChartFulltime)
        TmpBuilder.Append(vbCrLf)
        TmpBuilder.Append(ChartSyousuten)
        TmpBuilder.Append(vbCrLf)
        TmpBuilder.Append(ChartTTani)
        TmpBuilder.Append(vbCrLf)

        For i2 As Integer = 0 To 5
            TmpBuilder.Append(ChartColor(i2))
            TmpBuilder.Append(vbCrLf)
        Next i2

        For i2 As Integer = 0 To 1
            TmpBuilder.Append(ChartSyn(i2))
            TmpBuilder.Append(vbCrLf)
        Next i2

        TmpBuilder.Append(ptSelect)
        TmpBuilder.Append(vbCrLf)
        TmpBuilder.Append(ChartLogTime)
        TmpBuilder.Append(vbCrLf)
        ' ChartLogSel gets no vbCrLf here because WriteLine adds the final line break.
        TmpBuilder.Append(ChartLogSel)
        Savedata = TmpBuilder.ToString

        Fileobj.WriteLine(Savedata)
        Fileobj.Dispose()

        ' Marking the saved file read-only is what makes Menu_Save ask before the next overwrite.
        System.IO.File.SetAttributes(Filename, IO.FileAttributes.ReadOnly)

    End Sub

    '   LOAD
    Private Sub Menu_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Load.Click
        Dim OpenFileDialog1 As New OpenFileDialog()
        Dim ex As Exception
        With OpenFileDialog1

            Try
                ' Any exception from the dialog or from ReadFile sets CommState to CState.DOSHOW,
                ' and no message is shown.
                OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath & "\Setdata\"

                .Filter = "*.wdf(WCLDataFile)|*.wdf"
                .DefaultExt = ".wdf"
                .FileName = ""

                If .ShowDialog() = DialogResult.OK Then
                    ReadFile(.FileName)
                End If
            Catch ex
                CommState = CState.DOSHOW
            End Try

        End With

    End Sub

    '   UPLOAD
    ''' <summary>Reads all settings from the unit (online only) and shows them.</summary>
    Private Sub Menu_Upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Upload.Click
        ' When MonStat bit &H8 is clear, only warning msg030 is shown and nothing is read.
        If (MonStat And &H8) = 0 Then
            MsgBox(My.Resources.msg030, MsgBoxStyle.Exclamation, My.Resources.mbox008)
            Exit Sub
        End If
        ' PollHold(False) sits in Finally, so polling resumes even if ReadUnit throws. In that
        ' case the exception propagates after Finally, and ScreenRefresh and ErrReport are
        ' skipped.
        PollHold(True)
        ' Clearing rptReadMsg first keeps messages from an earlier upload out of this one.
        rptReadMsg.Clear()
        Try
            ReadUnit()
        Finally
            PollHold(False)
        End Try
        ScreenRefresh()
        ErrReport()
    End Sub

    '   DOWNLOAD
    ''' <summary>
    ''' Writes all of DataRD to the unit (online only). Options of the unit that differ from those
    ''' in DataRD are told first; the items the unit refuses end up in the error report.
    ''' </summary>
    Private Sub Menu_Down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_Down.Click
        If (MonStat And &H8) = 0 Then
            MsgBox(My.Resources.msg030, MsgBoxStyle.Exclamation, My.Resources.mbox008)
            Exit Sub
        End If
        PollHold(True)
        ' Clearing rptWriteMsg first keeps messages from an earlier download out of this one.
        rptWriteMsg.Clear()
        Try
            ' OptionChk always runs first. Only when it returns True and OckStat bit &H10 is set
            ' are OckStat &H10 and MonStat &H400 cleared and msg040 shown before writing.
            If Sendcomm.OptionChk() AndAlso (OckStat And &H10) <> 0 Then
                OckStat = OckStat And Not &H10
                MonStat = MonStat And Not &H400
                MsgBox(My.Resources.msg040, MsgBoxStyle.Exclamation, My.Resources.mbox008)
            End If
            ' MonStat bit &H20 is set before the write and is not cleared in this method. ReadDisp
            ' stays open while 全項設定(0) runs and is closed in Finally even if that call throws.
            MonStat = MonStat Or &H20
            ReadDisp.Show()
            Sendcomm.全項設定(0)
        Finally
            ReadDisp.Close()
            PollHold(False)
        End Try
        ScreenRefresh()
        ErrReport()
    End Sub

End Class
