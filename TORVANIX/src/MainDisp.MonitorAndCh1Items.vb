' Decides which monitor-screen lamps, labels, bars, tab pages and channel‑1 basic‑parameter items
' are offered, using the bitmasks MOPUSE_1, MOPUSE_2, MINPBLK1/2, MOUTBLK1/2, MCNTBLK1 and
' MSETTYPE together with MonStat, WCLVer, WCLVer2, WCLRev, PRSRD and the OCK.PID1/PID2 states.
' SV_GroupSet handles the monitor groups for both channels, and CH1_KihonPara fills channel‑1
' parameter text from DataRD through MakeText and sets per‑item flags through Disp3Item and
' DispnItem. Neither method assigns these shared fields itself; both only read them and then set
' control properties. Both methods map OCK.PID1 to the same BtnSets(5) captions. Inside
' SV_GroupSet the order matters: HikakuGrp is reset to True before later branches pass False, and
' the MV name texts are finished before they are copied to chkPaintArr and chkLogArr.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class MainDisp
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Recomputes visibility and captions for the whole monitor group from the current bitmasks, so
    ''' calling it again after those values change brings the screen back in line with them.
    ''' </summary>
    Public Sub SV_GroupSet()
        ' Each lamp is made visible first and hidden only in the Else branch: _設定できない shows "AT",
        ' _非存在機能 or _設定範囲外 shows "AR", and any other state hides and clears the lamp; BtnSets(5)
        ' (BtnSets(66) for channel 2) is left untouched in that last case.
        LblCH1_AT_lamp.Visible = True
        If OCK.PID1 = Ecst._設定できない Then
            LblCH1_AT_lamp.Text = "AT"
            BtnSets(5).Text = My.Resources.msg193     '設定できない
        ElseIf OCK.PID1 = Ecst._非存在機能 Or OCK.PID1 = Ecst._設定範囲外 Then
            LblCH1_AT_lamp.Text = "AR"
            BtnSets(5).Text = My.Resources.msg194     '読込中
        Else
            LblCH1_AT_lamp.Visible = False
            LblCH1_AT_lamp.Text = ""
        End If
        LblCH2_AT_lamp.Visible = True
        If OCK.PID2 = Ecst._設定できない Then
            LblCH2_AT_lamp.Text = "AT"
            BtnSets(66).Text = My.Resources.msg193     '設定できない
        ElseIf OCK.PID2 = Ecst._非存在機能 Or OCK.PID2 = Ecst._設定範囲外 Then
            LblCH2_AT_lamp.Text = "AR"
            BtnSets(66).Text = My.Resources.msg194     '読込中
        Else
            LblCH2_AT_lamp.Visible = False
            LblCH2_AT_lamp.Text = ""
        End If

        ' Bit &H1 of MOPUSE_1 enables the first CT group, and &H18 (bit &H8 or &H10) selects two
        ' CT inputs; for example &H9 gives CT1/CT2, &H1 gives a single "CT", and &H0 hides every
        ' CT label.
        If (MOPUSE_1 And &H1) <> 0 Then
            If (MOPUSE_1 And &H18I) <> 0 Then
                ' MonStat And 72 tests bits &H8 and &H40; the test passes when neither bit is set
                ' or WCLVer > 2, so MonStat = 8 with WCLVer = 2 gives one "HB" lamp while both CT
                ' rows stay visible.
                If (MonStat And 72) = 0 OrElse ((MonStat And 72) <> 0 AndAlso WCLVer > 2) Then
                    Lbl_CT11_lamp.Visible = True
                    Lbl_CT12_lamp.Visible = True
                    Lbl_CT11_lamp.Text = "HB1"
                    Lbl_CT12_lamp.Text = "HB2"
                Else
                    Lbl_CT11_lamp.Visible = True
                    Lbl_CT12_lamp.Visible = False
                    Lbl_CT11_lamp.Text = "HB"
                End If
                Lbl_CT11_name.Visible = True
                Lbl_CT11_value.Visible = True
                Lbl_CT11_tani.Visible = True
                Lbl_CT12_name.Visible = True
                Lbl_CT12_value.Visible = True
                Lbl_CT12_tani.Visible = True
                Lbl_CT11_name.Text = "CT1"
                Lbl_CT12_name.Text = "CT2"
            Else
                Lbl_CT11_lamp.Visible = True
                Lbl_CT12_lamp.Visible = False
                Lbl_CT11_lamp.Text = "HB"
                Lbl_CT11_name.Visible = True
                Lbl_CT11_value.Visible = True
                Lbl_CT11_tani.Visible = True
                Lbl_CT12_name.Visible = False
                Lbl_CT12_value.Visible = False
                Lbl_CT12_tani.Visible = False
                Lbl_CT11_name.Text = "CT"
            End If
        Else
            Lbl_CT11_lamp.Visible = False
            Lbl_CT12_lamp.Visible = False
            Lbl_CT11_name.Visible = False
            Lbl_CT11_value.Visible = False
            Lbl_CT11_tani.Visible = False
            Lbl_CT12_name.Visible = False
            Lbl_CT12_value.Visible = False
            Lbl_CT12_tani.Visible = False
        End If

        ' Same layout as the first CT group, but enabled by bit &H20 of MOPUSE_1, with &H300 (bit
        ' &H100 or &H200) selecting two CT inputs.
        If (MOPUSE_1 And &H20I) <> 0 Then
            If (MOPUSE_1 And &H300I) <> 0 Then
                If (MonStat And 72) = 0 OrElse ((MonStat And 72) <> 0 AndAlso WCLVer > 2) Then
                    Lbl_CT21_lamp.Visible = True
                    Lbl_CT22_lamp.Visible = True
                    Lbl_CT21_lamp.Text = "HB1"
                    Lbl_CT22_lamp.Text = "HB2"
                Else
                    Lbl_CT21_lamp.Visible = True
                    Lbl_CT22_lamp.Visible = False
                    Lbl_CT21_lamp.Text = "HB"
                End If
                Lbl_CT21_name.Visible = True
                Lbl_CT21_value.Visible = True
                Lbl_CT21_tani.Visible = True
                Lbl_CT22_name.Visible = True
                Lbl_CT22_value.Visible = True
                Lbl_CT22_tani.Visible = True
                Lbl_CT21_name.Text = "CT1"
                Lbl_CT22_name.Text = "CT2"
            Else
                Lbl_CT21_lamp.Visible = True
                Lbl_CT22_lamp.Visible = False
                Lbl_CT21_lamp.Text = "HB"
                Lbl_CT21_name.Visible = True
                Lbl_CT21_value.Visible = True
                Lbl_CT21_tani.Visible = True
                Lbl_CT22_name.Visible = False
                Lbl_CT22_value.Visible = False
                Lbl_CT22_tani.Visible = False
                Lbl_CT21_name.Text = "CT"
            End If

        Else
            Lbl_CT21_lamp.Visible = False
            Lbl_CT22_lamp.Visible = False
            Lbl_CT21_name.Visible = False
            Lbl_CT21_value.Visible = False
            Lbl_CT21_tani.Visible = False
            Lbl_CT22_name.Visible = False
            Lbl_CT22_value.Visible = False
            Lbl_CT22_tani.Visible = False
        End If
        '発信1警報毎表示
        If (MOPUSE_2 And &H2I) <> 0 Then
            ' ALM11 always shows once this bit is set; the inner branch then decides how many of
            ' ALM12 to ALM14 appear.
            Lbl_ALM11_lamp.Visible = True
            ' &H40 is tested before &H20, so with both set only ALM12 is added; the version test
            ' here also accepts WCLVer2 >= 1. For example, MOPUSE_2 = &H62 with MonStat = 0 shows
            ' ALM11 and ALM12 only.
            If (MOPUSE_2 And &H40I) <> 0 AndAlso ((MonStat And 72) = 0 OrElse ((MonStat And 72) <> 0 AndAlso WCLVer > 2) OrElse ((MonStat And 72) <> 0 AndAlso WCLVer2 >= 1)) Then
                Lbl_ALM12_lamp.Visible = True
                Lbl_ALM13_lamp.Visible = False
                Lbl_ALM14_lamp.Visible = False
            ElseIf (MOPUSE_2 And &H20I) <> 0 AndAlso ((MonStat And 72) = 0 OrElse ((MonStat And 72) <> 0 AndAlso WCLVer > 2) OrElse ((MonStat And 72) <> 0 AndAlso WCLVer2 >= 1)) Then
                Lbl_ALM12_lamp.Visible = True
                Lbl_ALM13_lamp.Visible = True
                Lbl_ALM14_lamp.Visible = True
            Else
                Lbl_ALM12_lamp.Visible = False
                Lbl_ALM13_lamp.Visible = False
                Lbl_ALM14_lamp.Visible = False
            End If
        Else
            Lbl_ALM11_lamp.Visible = False
            Lbl_ALM12_lamp.Visible = False
            Lbl_ALM13_lamp.Visible = False
            Lbl_ALM14_lamp.Visible = False
        End If
        '発信2警報毎表示
        If (MOPUSE_2 And &H4I) <> 0 Then
            ' Output 2 repeats the output‑1 rules with bit &H4 as its enable, and reads the same
            ' &H40/&H20 bits as output 1.
            Lbl_ALM21_lamp.Visible = True
            If (MOPUSE_2 And &H40I) <> 0 AndAlso ((MonStat And 72) = 0 OrElse ((MonStat And 72) <> 0 AndAlso WCLVer > 2) OrElse ((MonStat And 72) <> 0 AndAlso WCLVer2 >= 1)) Then
                Lbl_ALM22_lamp.Visible = True
                Lbl_ALM23_lamp.Visible = False
                Lbl_ALM24_lamp.Visible = False
            ElseIf (MOPUSE_2 And &H20I) <> 0 AndAlso ((MonStat And 72) = 0 OrElse ((MonStat And 72) <> 0 AndAlso WCLVer > 2) OrElse ((MonStat And 72) <> 0 AndAlso WCLVer2 >= 1)) Then
                Lbl_ALM22_lamp.Visible = True
                Lbl_ALM23_lamp.Visible = True
                Lbl_ALM24_lamp.Visible = True
            Else
                Lbl_ALM22_lamp.Visible = False
                Lbl_ALM23_lamp.Visible = False
                Lbl_ALM24_lamp.Visible = False
            End If
        Else
            Lbl_ALM21_lamp.Visible = False
            Lbl_ALM22_lamp.Visible = False
            Lbl_ALM23_lamp.Visible = False
            Lbl_ALM24_lamp.Visible = False
        End If
        ' IIf returns Object, which Option Strict Off converts to Boolean; LOOP1 follows bit &H8
        ' and LOOP2 follows bit &H10 of MOPUSE_2.
        Lbl_LOOP1_lamp.Visible = IIf((MOPUSE_2 And &H8I) <> 0, True, False)
        Lbl_LOOP2_lamp.Visible = IIf((MOPUSE_2 And &H10I) <> 0, True, False)
        ' Groups 0 to 5 are reset to True here because later branches only ever pass False for
        ' some of them, so a group disabled on an earlier call would otherwise stay off.
        HikakuGrp(0, True)
        HikakuGrp(1, True)
        HikakuGrp(2, True)
        HikakuGrp(3, True)
        HikakuGrp(4, True)
        HikakuGrp(5, True)

        ' Bit 1 of MINPBLK1 enables the difference checkbox; the PV2 labels copy the checkbox
        ' state as it is at the moment of this call.
        If (MINPBLK1 And 1) = 1 Then
            CkbDiffCH1.Visible = True
            If CkbDiffCH1.Checked Then
                LblCH1_PV2_name.Visible = True
                LblCH1_PV2_value.Visible = True
            Else
                LblCH1_PV2_name.Visible = False
                LblCH1_PV2_value.Visible = False
            End If
            ' A PRSRD value of 1655 selects a different rule for the SUP1/SDOWN1 lamps than the
            ' version checks in the Else branch.
            If 1655 = PRSRD Then
                '通信ﾊﾞｰｼﾞｮﾝⅢ(2017)
                If (MonStat And 72) = 0 OrElse (MonStat And 72) <> 0 Then
                    Lbl_SUP1_lamp.Visible = True
                    Lbl_SDOWN1_lamp.Visible = True
                Else
                    Lbl_SUP1_lamp.Visible = False
                    Lbl_SDOWN1_lamp.Visible = False
                End If
            Else
                If (MonStat And 72) <> 0 Then
                    ' AndAlso binds tighter than OrElse, so this reads as (bits set and WCLVer > 2
                    ' and WCLRev > 3) or WCLVer > 3; WCLVer = 3 with WCLRev = 3 hides the lamps,
                    ' while WCLVer = 4 shows them whatever WCLRev is.
                    If (MonStat And 72) <> 0 AndAlso WCLVer > 2 AndAlso WCLRev > 3 OrElse WCLVer > 3 Then
                        Lbl_SUP1_lamp.Visible = True
                        Lbl_SDOWN1_lamp.Visible = True
                    Else
                        Lbl_SUP1_lamp.Visible = False
                        Lbl_SDOWN1_lamp.Visible = False
                    End If
                Else
                    Lbl_SUP1_lamp.Visible = True
                    Lbl_SDOWN1_lamp.Visible = True
                End If
            End If
        Else
            ' The SV row is only changed on this path: bit &H10 of MINPBLK1 hides it, otherwise it
            ' is shown; when bit 1 is set the SV row keeps its previous visibility.
            CkbDiffCH1.Visible = False
            LblCH1_PV2_name.Visible = False
            LblCH1_PV2_value.Visible = False
            Lbl_SUP1_lamp.Visible = False
            Lbl_SDOWN1_lamp.Visible = False
            If (MINPBLK1 And &H10I) <> 0 Then
                LblCH1SV1.Visible = False
                LblCH1_SV_value.Visible = False
            Else
                LblCH1SV1.Visible = True
                LblCH1_SV_value.Visible = True
            End If
        End If
        ' &H11 tests bits &H1 and &H10. If neither is set, everything here is hidden, and if only
        ' &H10 is set the inner Else hides the same controls, so MINPBLK2 = &H10 also hides them;
        ' only bit &H1 brings them up.
        If (MINPBLK2 And &H11I) = 0 Then
            CkbDiffCH2.Visible = False
            LblCH2_PV2_value.Visible = False
            LblCH2_PV2_name.Visible = False
            Lbl_SUP2_lamp.Visible = False
            Lbl_SDOWN2_lamp.Visible = False
        Else
            If (MINPBLK2 And 1) = 1 Then
                CkbDiffCH2.Visible = True
                If CkbDiffCH2.Checked Then
                    LblCH2_PV2_value.Visible = True
                    LblCH2_PV2_name.Visible = True
                Else
                    LblCH2_PV2_value.Visible = False
                    LblCH2_PV2_name.Visible = False
                End If
                If 1655 = PRSRD Then
                    '通信ﾊﾞｰｼﾞｮﾝⅢ(2017)
                    If (MonStat And 72) = 0 OrElse (MonStat And 72) <> 0 OrElse WCLVer2 >= 1 Then
                        Lbl_SUP2_lamp.Visible = True
                        Lbl_SDOWN2_lamp.Visible = True
                    Else
                        Lbl_SUP2_lamp.Visible = False
                        Lbl_SDOWN2_lamp.Visible = False
                    End If
                Else
                    If (MonStat And 72) <> 0 Then
                        ' The operator precedence is the same as in the channel‑1 test: WCLVer > 3
                        ' on its own is enough.
                        If (MonStat And 72) <> 0 AndAlso WCLVer > 2 AndAlso WCLRev > 3 OrElse WCLVer > 3 Then

                            Lbl_SUP2_lamp.Visible = True
                            Lbl_SDOWN2_lamp.Visible = True
                        Else
                            Lbl_SUP2_lamp.Visible = False
                            Lbl_SDOWN2_lamp.Visible = False
                        End If
                    Else
                        Lbl_SUP2_lamp.Visible = True
                        Lbl_SDOWN2_lamp.Visible = True
                    End If
                End If
            Else
                CkbDiffCH2.Visible = False
                LblCH2_PV2_value.Visible = False
                LblCH2_PV2_name.Visible = False
                Lbl_SUP2_lamp.Visible = False
                Lbl_SDOWN2_lamp.Visible = False
            End If
        End If
        ' Bit &H2 of MOUTBLK1 hides the whole MV1 bar group and leaves Lbl_MV1_name.Text as it
        ' was.
        If (MOUTBLK1 And 2) <> 0 Then
            pgrMV1.Visible = False
            lblOut1.Visible = False
            Lbl_prgBar1_0.Visible = False
            Lbl_PrgBar1_50.Visible = False
            Lbl_prgBar1_100.Visible = False
            Lbl_MV1_name.Visible = False
            Lbl_MV1_value.Visible = False
            Lbl_MV1_tani.Visible = False
        Else
            pgrMV1.Visible = True
            lblOut1.Visible = True
            Lbl_prgBar1_0.Visible = True
            Lbl_PrgBar1_50.Visible = True
            Lbl_prgBar1_100.Visible = True
            Lbl_MV1_name.Visible = True
            Lbl_MV1_value.Visible = True
            Lbl_MV1_tani.Visible = True
            ' With MCNTBLK1 bit &H2, the name is msg413 & " MV1" or msg289 depending on MINPBLK1
            ' &H10. Otherwise it is msg292, except that MINPBLK1 &H10 with MOPUSE_2 &H80 clear
            ' gives msg413 & " MV". For example, MCNTBLK1 = 0, MINPBLK2 = 0, MSETTYPE = 0,
            ' MOPUSE_2 = 0 and MINPBLK1 = &H10 yields msg413 & " MV".
            If (MCNTBLK1 And &H2I) <> 0 Then
                If (MINPBLK1 And &H10I) <> 0 Then
                    Lbl_MV1_name.Text = My.Resources.msg413 & " MV1"
                Else
                    Lbl_MV1_name.Text = My.Resources.msg289
                End If
            Else
                If (MINPBLK2 And &H10I) <> 0 OrElse (MSETTYPE And &H20I) <> 0 Then
                    Lbl_MV1_name.Text = My.Resources.msg292
                Else
                    '警報ﾄﾂﾋﾟﾝｸﾞ表示(2017)
                    If (MOPUSE_2 And &H80) = &H80 Then
                        Lbl_MV1_name.Text = My.Resources.msg292
                    ElseIf (MINPBLK1 And &H10I) <> 0 Then
                        Lbl_MV1_name.Text = My.Resources.msg413 & " MV"
                    Else
                        Lbl_MV1_name.Text = My.Resources.msg292
                    End If
                End If
            End If
        End If
        ' The copy runs even when MV1 is hidden, so chkPaintArr(2) then gets whatever text
        ' Lbl_MV1_name last held.
        chkPaintArr(2).Text = Lbl_MV1_name.Text
        ' MV2 is hidden for MSETTYPE &H20, for MINPBLK2 &H10 together with MOUTBLK1 &H1, or for
        ' MOUTBLK2 &H2; in that case its name text is not reassigned.
        If (MSETTYPE And &H20I) <> 0 OrElse ((MINPBLK2 And &H10I) <> 0 AndAlso (MOUTBLK1 And 1) <> 0) OrElse (MOUTBLK2 And &H2I) <> 0 Then
            Lbl_MV2_value.Visible = False
            Lbl_MV2_tani.Visible = False
            Lbl_MV2_name.Visible = False
            Lbl_prgBar2_0.Visible = False
            Lbl_PrgBar2_50.Visible = False
            Lbl_prgBar2_100.Visible = False
            pgrMV2.Visible = False
            lblOut2.Visible = False
        Else
            ' With MOPUSE_2 &H80, MV2 shows when MCNTBLK1 &H2 is set; otherwise it is hidden when
            ' MOUTBLK1 &H1 is set and shown when it is not. The name text below is assigned in all
            ' of these cases, including when MV2 is hidden.
            If (MOPUSE_2 And &H80I) <> 0 Then
                If (MCNTBLK1 And &H2I) = 2 Then
                    Lbl_prgBar2_0.Visible = True
                    Lbl_PrgBar2_50.Visible = True
                    Lbl_prgBar2_100.Visible = True
                    pgrMV2.Visible = True
                    Lbl_MV2_name.Visible = True
                    Lbl_MV2_value.Visible = True
                    Lbl_MV2_tani.Visible = True
                    lblOut2.Visible = True
                ElseIf (MOUTBLK1 And &H1I) = 1 Then
                    Lbl_prgBar2_0.Visible = False
                    Lbl_PrgBar2_50.Visible = False
                    Lbl_prgBar2_100.Visible = False
                    pgrMV2.Visible = False
                    Lbl_MV2_name.Visible = False
                    Lbl_MV2_value.Visible = False
                    Lbl_MV2_tani.Visible = False
                    lblOut2.Visible = False
                Else
                    Lbl_prgBar2_0.Visible = True
                    Lbl_PrgBar2_50.Visible = True
                    Lbl_prgBar2_100.Visible = True
                    pgrMV2.Visible = True
                    Lbl_MV2_name.Visible = True
                    Lbl_MV2_value.Visible = True
                    Lbl_MV2_tani.Visible = True
                    lblOut2.Visible = True
                End If
                ' For these single-bit masks, "= 2" and "= 16" are the same test as "<> 0".
                If (MCNTBLK1 And &H2I) = 2 Then
                    If (MINPBLK1 And &H10I) = 16 Then
                        Lbl_MV2_name.Text = My.Resources.msg413 & " MV2"
                    Else
                        Lbl_MV2_name.Text = My.Resources.msg290
                    End If
                Else
                    If (MINPBLK1 And &H10I) = 16 Then
                        Lbl_MV2_name.Text = My.Resources.msg412 & " MV"
                    Else
                        Lbl_MV2_name.Text = My.Resources.msg293
                    End If
                End If
            Else
                ' Without &H80 the MV2 group is always shown on this path, and the name rules are
                ' the same as in the &H80 branch.
                Lbl_prgBar2_0.Visible = True
                Lbl_PrgBar2_50.Visible = True
                Lbl_prgBar2_100.Visible = True
                pgrMV2.Visible = True
                Lbl_MV2_name.Visible = True
                Lbl_MV2_value.Visible = True
                Lbl_MV2_tani.Visible = True
                lblOut2.Visible = True
                If (MCNTBLK1 And &H2I) = 2 Then
                    If (MINPBLK1 And &H10I) = 16 Then
                        Lbl_MV2_name.Text = My.Resources.msg413 & " MV2"
                    Else
                        Lbl_MV2_name.Text = My.Resources.msg290
                    End If
                Else
                    If (MINPBLK1 And &H10I) = 16 Then
                        Lbl_MV2_name.Text = My.Resources.msg412 & " MV"
                    Else
                        Lbl_MV2_name.Text = My.Resources.msg293
                    End If
                End If
            End If
        End If
        ' Both name texts are final by this point; the log checkboxes mirror the paint checkboxes,
        ' so these copies must stay after both MV name branches.
        chkPaintArr(5).Text = Lbl_MV2_name.Text
        chkLogArr(2).Text = chkPaintArr(2).Text
        chkLogArr(5).Text = chkPaintArr(5).Text
        ' The branches are tried in order and the first match wins. For example, MCNTBLK1 &H2 with
        ' MINPBLK1 &H10 clear hides GrbMainCH2, passes False for groups 3 and 4, and leaves group
        ' 5 True from the reset above. MCNTBLK1 &H2 with &H10 set shows everything. MINPBLK2 &H10
        ' alone leaves only tab page 4 visible.
        If (MSETTYPE And &H20I) <> 0 OrElse (MOPUSE_2 And &H80I) <> 0 OrElse (MOUTBLK2 And &H2I) <> 0 OrElse ((MCNTBLK1 And &H2I) <> 0 AndAlso (MINPBLK1 And &H10I) = 0) Then
            GrbMainCH2.Visible = False
            HikakuGrp(3, False)
            HikakuGrp(4, False)
            ' Group 5 is switched off only when MCNTBLK1 &H2 is clear.
            If (MCNTBLK1 And &H2I) = 0 Then
                HikakuGrp(5, False)
            End If
            _tabPageManager.ChangeTabPageVisible(3, False)
            _tabPageManager.ChangeTabPageVisible(4, False)
            _tabPageManager.ChangeTabPageVisible(5, False)
        ElseIf ((MCNTBLK1 And &H2I) <> 0 AndAlso (MINPBLK1 And &H10I) <> 0) Then
            GrbMainCH2.Visible = True
            _tabPageManager.ChangeTabPageVisible(3, True)
            _tabPageManager.ChangeTabPageVisible(4, True)
            _tabPageManager.ChangeTabPageVisible(5, True)
        ElseIf (MINPBLK2 And &H10I) <> 0 Then
            HikakuGrp(4, False)
            HikakuGrp(5, False)
            GrbMainCH2.Visible = False
            _tabPageManager.ChangeTabPageVisible(3, False)
            _tabPageManager.ChangeTabPageVisible(4, True)
            _tabPageManager.ChangeTabPageVisible(5, False)
        Else
            GrbMainCH2.Visible = True
            _tabPageManager.ChangeTabPageVisible(3, True)
            _tabPageManager.ChangeTabPageVisible(4, True)
            _tabPageManager.ChangeTabPageVisible(5, True)
        End If
        ' Group 1 ends False when MOPUSE_2 &H80 or MINPBLK1 &H10 is set, and is set True again
        ' otherwise; the flag for item 1 follows &H80 alone.
        If (MOPUSE_2 And &H80I) <> 0 Then
            Disp3Item(1, False, True)
            HikakuGrp(1, False)
        Else
            If (MINPBLK1 And &H10I) <> 0 Then
                HikakuGrp(1, False)
            Else
                HikakuGrp(1, True)
            End If
            Disp3Item(1, True, True)
        End If
        ' Item 62 gets True only when (MCNTBLK1 &H2 is clear or MINPBLK1 &H10 is set) and none of
        ' MINPBLK2 &H10, MSETTYPE &H20 or MOPUSE_2 &H80 is set; for example, MCNTBLK1 = 2 with
        ' MINPBLK1 = 0 gives False.
        If (MCNTBLK1 And &H2I) = 0 OrElse (MINPBLK1 And &H10I) <> 0 Then
            If (MINPBLK2 And &H10I) <> 0 OrElse (MSETTYPE And &H20I) <> 0 OrElse (MOPUSE_2 And &H80I) <> &H0 Then
                Disp3Item(62, False, True) 'L_MII_MVL()
            Else
                Disp3Item(62, True, True) 'L_MII_MVL()
            End If
        Else
            Disp3Item(62, False, True) 'L_MII_MVL()

        End If
    End Sub

    ''' <summary>
    ''' Formats DataRD(2) to DataRD(4) into Lbls(2) to Lbls(4) through MakeText, then sets the flags
    ''' for items 3 to 21 from DataRD values, the bitmasks and OCK.PID1.
    ''' </summary>
    Public Sub CH1_KihonPara()
        Lbls(2).Text = MakeText(2, DataRD(2), False)
        BtnVisible(2) = True
        Disp3Item(3, True, True) '"入力"
        Lbls(3).Text = MakeText(3, DataRD(3), False)
        Lbls(4).Text = MakeText(4, DataRD(4), False)

        ' Item 4 is flagged only when DataRD(3) equals 1.
        If DataRD(3) = 1 Then 'mMODEL_1
            Disp3Item(4, True, True) '"入力２"
        Else
            Disp3Item(4, False, True) '"入力２"
        End If
        ' Item 5 is first passed True and then False again for _OK or _非存在項目; the other two states
        ' change the BtnSets(5) caption instead, the same way SV_GroupSet does.
        Disp3Item(5, True, True) 'H981
        If OCK.PID1 = Ecst._OK OrElse OCK.PID1 = Ecst._非存在項目 Then
            Disp3Item(5, False, True) 'H981
        ElseIf OCK.PID1 = Ecst._非存在機能 OrElse OCK.PID1 = Ecst._設定範囲外 Then
            BtnSets(5).Text = My.Resources.msg194     '読込中 
        ElseIf OCK.PID1 = Ecst._設定できない Then
            BtnSets(5).Text = My.Resources.msg193     '設定できない 

        End If
        Disp3Item(6, True, True) 'mCT()
        ' Bit &H100 of MSETTYPE turns item 12 off; for the _OK state, the DispnItem call below
        ' runs after this.
        If (MSETTYPE And &H100I) <> 0 Then
            Disp3Item(12, False, True)
        Else
            Disp3Item(12, True, True)
        End If
        ' The resulting flags are: _非存在機能/_設定範囲外 give items 8, 9 and 11 True with 10 False; _非存在項目
        ' gives 8 and 9 True with 10 and 11 False; _設定できない gives 8, 9 and 10 True with 11 False.
        ' Any other state makes none of these calls.
        Select Case OCK.PID1
            Case Ecst._OK
                DispnItem(8, 12, False, True)
            Case Ecst._非存在機能, Ecst._設定範囲外
                Disp3Item(8, True, True)
                Disp3Item(9, True, True)
                Disp3Item(10, False, True)
                Disp3Item(11, True, True)
            Case Ecst._非存在項目
                Disp3Item(8, True, True)
                Disp3Item(9, True, True)
                Disp3Item(10, False, True)
                Disp3Item(11, False, True)
            Case Ecst._設定できない
                Disp3Item(8, True, True)
                Disp3Item(9, True, True)
                Disp3Item(10, True, True)
                Disp3Item(11, False, True)
        End Select

        ' Item 7 is True only when MCNTBLK1 &H2 is set and PID1 is not _OK.
        If (MCNTBLK1 And &H2I) <> 0 AndAlso OCK.PID1 <> Ecst._OK Then
            Disp3Item(7, True, True)

        Else
            Disp3Item(7, False, True)
        End If

        ' Item 13 is True only when MSETTYPE &H800 is clear, DataRD(7) is nonzero and MCNTBLK1 &H2
        ' is set.
        If (MSETTYPE And &H800I) <> 0 OrElse DataRD(7) = 0 Then
            Disp3Item(13, False, True)
        ElseIf (MCNTBLK1 And &H2I) <> 0 Then 'mCH_PID
            Disp3Item(13, True, True)
        Else
            Disp3Item(13, False, True)
        End If

        ' Item 14 needs a nonzero DataRD(39) and MOPUSE_2 &H2, the same bit that enables the ALM11
        ' lamp in SV_GroupSet.
        If DataRD(39) = 0 OrElse (MOPUSE_2 And &H2I) = 0 Then
            Disp3Item(14, False, True)
        Else
            Disp3Item(14, True, True)
        End If

        ' Mask &H60 passes for bit &H40 or &H20, which are the same bits that enable ALM12 in
        ' SV_GroupSet; item 15 also needs a nonzero DataRD(40).
        If (MOPUSE_2 And &H60I) <> 0 Then
            If DataRD(40) = 0 Then
                Disp3Item(15, False, True)
            Else
                Disp3Item(15, True, True)
            End If
        Else
            Disp3Item(15, False, True)
        End If

        ' Items 16 and 17 follow bit &H20 alone, matching ALM13/ALM14, and each also needs its own
        ' nonzero DataRD value.
        If (MOPUSE_2 And &H20I) <> 0 Then
            If DataRD(41) = 0 Then
                Disp3Item(16, False, True)
            Else
                Disp3Item(16, True, True)
            End If
            If DataRD(42) = 0 Then
                Disp3Item(17, False, True)
            Else
                Disp3Item(17, True, True)
            End If
        Else
            Disp3Item(16, False, True)
            Disp3Item(17, False, True)
        End If

        ' &H6 is tested before &H18: &H3 gives item 18 on and item 19 off, and &H9 gives both on.
        ' With &H1 alone no call is made, so items 18 and 19 keep their previous state.
        If (MOPUSE_1 And &H1I) = 1 Then
            If (MOPUSE_1 And &H6I) <> 0 Then
                Disp3Item(18, True, True)
                Disp3Item(19, False, True)
            ElseIf (MOPUSE_1 And &H18I) <> 0 Then
                Disp3Item(18, True, True)
                Disp3Item(19, True, True)
            End If
        Else
            Disp3Item(18, False, True)
            Disp3Item(19, False, True)
        End If
        ' Items 20 and 21 follow bit &H8 of MOPUSE_2, the same bit that shows Lbl_LOOP1_lamp.
        If (MOPUSE_2 And &H8I) <> 0 Then
            Disp3Item(20, True, True)
            Disp3Item(21, True, True)
        Else
            Disp3Item(20, False, True)
            Disp3Item(21, False, True)
        End If
    End Sub

End Class
