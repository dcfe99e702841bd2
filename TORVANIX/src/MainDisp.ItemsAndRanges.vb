' Decides, item by item, the arguments passed to Disp3Item for the numbered setting items of
' channel 1, channel 2 and the common block, and fills their value and unit texts. CH2_KihonPara,
' CH1_Function, CH2_Function and CommonSet each walk a fixed range of item numbers. They choose
' each call from the capability words MOPUSE_1, MOPUSE_2, MSETTYPE, MINPBLK1/2, MCNTBLK1 and
' MOUTBLK2, from the OCK.PID1/PID2 status and from current values in DataRD. The two function
' pages delegate the alarm items to CH1AlarmDisplay and CH2AlarmDisplay. DataShow rewrites the
' value and unit label of every checked item from 1 to 138. MakeHani returns the range text of one
' item and leaves its numeric limits in OCK.SHI, passing alarm items on to KeihouHaniChk.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the channel 2 basic items 63 to 82, refreshing the texts of 63 to 65 before the
    ''' Disp3Item calls.
    ''' </summary>
    Public Sub CH2_KihonPara()

        ''CH2設定
        Lbls(63).Text = MakeText(63, DataRD(63), False)
        BtnVisible(63) = True

        Disp3Item(64, True, True)
        Lbls(64).Text = MakeText(64, DataRD(64), False)
        Lbls(65).Text = MakeText(65, DataRD(65), False)
        ' Item 65 depends on the value of item 64 already read into DataRD: the first argument is
        ' True only when that value is exactly 1.
        If DataRD(64) = 1 Then      '発信制御単位
            Disp3Item(65, True, True)
        Else
            Disp3Item(65, False, True)
        End If

        ' This unconditional call comes first, and the PID2 branches below may then override it
        ' with a second call or a new button text. For a PID2 status that none of the four cases
        ' matches, this call is the last word for item 66.
        Disp3Item(66, True, True)                               '小数点位置

        If (OCK.PID2 = Ecst._OK) Or (OCK.PID2 = Ecst._非存在項目) Then
            Disp3Item(66, False, True)
        ElseIf OCK.PID2 = Ecst._非存在機能 Or OCK.PID2 = Ecst._設定範囲外 Then
            ' For these two statuses, item 66 keeps the first call above and only its button
            ' caption changes to a resource message.
            BtnSets(66).Text = My.Resources.msg194
        ElseIf OCK.PID2 = Ecst._設定できない Then
            BtnSets(66).Text = My.Resources.msg193
        End If

        Disp3Item(67, True, True)                               '開平演算
        ' MSETTYPE bit &H800 also gates item 99 in CH2_Function and the output items in CommonSet.
        If (MSETTYPE And &H800) <> 0 Then           '下限なし、上限あり
            Disp3Item(73, False, True)
        Else
            Disp3Item(73, True, True)                           '上限温度
        End If

        ' This runs after the item 73 choice above, so whatever DispnItem does with the pair 69
        ' and 73 comes last. For a PID2 value outside the four cases, items 69 to 72 are left
        ' untouched.
        If OCK.PID2 = Ecst._OK Then
            '演算有
            DispnItem(69, 73, False, True)

        ElseIf (OCK.PID2 = Ecst._非存在機能) Or (OCK.PID2 = Ecst._設定範囲外) Then
            Disp3Item(69, True, True)
            Disp3Item(70, True, True)
            Disp3Item(71, False, True)
            Disp3Item(72, True, True)

        ElseIf OCK.PID2 = Ecst._非存在項目 Then
            Disp3Item(69, True, True)
            Disp3Item(70, True, True)
            Disp3Item(71, False, True)
            Disp3Item(72, False, True)

        ElseIf OCK.PID2 = Ecst._設定できない Then
            Disp3Item(69, True, True)

            Disp3Item(70, True, True)
            Disp3Item(71, True, True)
            Disp3Item(72, False, True)

        End If

        ' Item 75 needs both a nonzero DataRD(100) and bit &H100 of OPUSENew. DataRD(100) is also
        ' the channel 2 first alarm type read by CH2AlarmDisplay.
        If (DataRD(100) = 0) OrElse ((OPUSENew And &H100) = 0) Then     '補正なし、L無効
            Disp3Item(75, False, True)
        Else
            Disp3Item(75, True, True)                           'Pv1しきい
        End If
        ' The MOPUSE_2 masks match CH2AlarmDisplay: &H60 gates the second alarm and &H20 gates
        ' alarms 3 and 4. Items 76 to 78 therefore follow DataRD(101) to DataRD(103) only when
        ' that alarm exists.
        If (MOPUSE_2 And &H60) <> 0 Then                '誘導を使っている
            If DataRD(101) = 0 Then                         'MV/N_CLOSE  無効
                Disp3Item(76, False, True)
            Else
                Disp3Item(76, True, True)
            End If
        Else
            Disp3Item(76, False, True)
        End If

        If (MOPUSE_2 And &H20) <> 0 Then
            If DataRD(102) = 0 Then                         '補正なし
                Disp3Item(77, False, True)
            Else
                Disp3Item(77, True, True)
            End If
            If DataRD(103) = 0 Then                        'MV/N_CLOSE  無効
                Disp3Item(78, False, True)
            Else
                Disp3Item(78, True, True)
            End If
        Else
            Disp3Item(77, False, True)
            Disp3Item(78, False, True)
        End If

        'RSVピックの表示非表示 79,80
        If (MOPUSE_1 And &H20) = &H20 Then      'RSV有
            ' With RSV present, mask &HC0 is tested before &H300, so RST wins when both are set.
            ' If neither mask is set, items 79 and 80 are not touched at all.
            If (MOPUSE_1 And &HC0) <> 0 Then        'RST
                Disp3Item(79, True, True)
                Disp3Item(80, False, True)
            ElseIf (MOPUSE_1 And &H300) <> 0 Then   'STP
                Disp3Item(79, True, True)
                Disp3Item(80, True, True)
            End If
        Else
            Disp3Item(79, False, True)
            Disp3Item(80, False, True)
        End If

        If (MOPUSE_2 And &H10) <> 0 Then                'SV2_CUT
            'SV2切替
            Disp3Item(81, True, True)
            'SV2切替あり
            Disp3Item(82, True, True)
        Else
            'SV2切替なし
            Disp3Item(81, False, True)
            'SV2切替あり
            Disp3Item(82, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Handles the channel 1 function items 22 to 58, with the alarm block in between handled by
    ''' CH1AlarmDisplay.
    ''' </summary>
    Public Sub CH1_Function()

        ''CH1機能設定
        Disp3Item(22, True, False)
        Disp3Item(23, True, True)
        Disp3Item(24, True, True)
        ' Sensor codes 31 to 35 (strictly between 29 and 35) are treated as the index input here
        ' and in CH2_Function, KeihouHaniChk and DataShow.
        If ((OCK.UDS1.センサ > 29) And (OCK.UDS1.センサ < 36)) Then
            'Ch1 want to display IDX
            Disp3Item(25, True, False)
            Disp3Item(56, False, True)
            ' Items 57 and 58 hold the alternative index limits that KeihouHaniChk reads as
            ' DataRD(57) and DataRD(58).
            If (MINPBLK1 And &H1) <> 0 AndAlso WCLVer > 1 Then
                Disp3Item(57, True, True)
                Disp3Item(58, True, True)
            Else
                Disp3Item(57, False, True)
                Disp3Item(58, False, True)
            End If
        Else
            'Ch1 don't want to display IDX
            Disp3Item(25, False, True)
            Disp3Item(57, False, True)
            Disp3Item(58, False, True)
            ' Outside the index case, item 56 depends only on whether PID1 reports that the
            ' setting cannot be made.
            If OCK.PID1 = Ecst._設定できない Then
                Disp3Item(56, True, True)
            Else
                Disp3Item(56, False, True)
            End If
        End If
        Disp3Item(26, True, True)
        Disp3Item(27, True, True)
        If (MSETTYPE And &H2) <> 0 Then      'INP_FL
            Disp3Item(28, True, True)
        Else
            Disp3Item(28, False, True)
        End If

        ' Items 29 and 30 get the opposite first argument to item 31, depending on whether PID1 is
        ' OK.
        If OCK.PID1 = Ecst._OK Then
            ' 演算を返事していれば
            Disp3Item(29, False, True)     '演算１種類目
            Disp3Item(30, False, True)     '演算２種類目
            Disp3Item(31, True, True)            '表示単位
        Else
            Disp3Item(29, True, True)      '演算１種類目
            Disp3Item(30, True, True)      '演算２種類目
            Disp3Item(31, False, True)            '表示単位
        End If

        If (MCNTBLK1 And &H2) <> 0 Then         'ALClNS
            ' Under ALClNS, items 32 to 34 and item 35 always get opposite first arguments. Item
            ' 35 gets True when DataRD(7) is 0 or PID1 is OK.
            If (DataRD(7) = 0) OrElse (OCK.PID1 = Ecst._OK) Then
                'ALC_Num単位でない
                Disp3Item(32, False, True)
                Disp3Item(33, False, True)
                Disp3Item(34, False, True)
                Disp3Item(35, True, True)
            Else
                Disp3Item(32, True, True)
                Disp3Item(33, True, True)
                Disp3Item(34, True, True)
                Disp3Item(35, False, True)
            End If
            Disp3Item(36, True, True)
        Else
            Disp3Item(32, False, True)
            Disp3Item(33, False, True)
            Disp3Item(34, False, True)
            Disp3Item(35, False, True)
            Disp3Item(36, False, True)
        End If

        Disp3Item(37, True, True)

        If (MSETTYPE And &H100) <> 0 Then           'ALM_FL
            Disp3Item(38, True, True)
        Else
            Disp3Item(38, False, True)

        End If

        ' The alarm items 39 to 50 fall between item 38 and item 51, so they are handled at this
        ' point in the sequence.
        Call CH1AlarmDisplay()

        ' Item 51 gets True only for bit &H20, while item 52 gets True for either &H20 or &H40. In
        ' effect, item 52 follows the mask &H60, the same mask that gates the second alarm.
        If (MOPUSE_2 And &H20) <> 0 Then      'MOPUSE_2 b6 0=MV_Down  1=ΔMV_Down
            Disp3Item(51, True, True)
            Disp3Item(52, True, True)
        Else
            If (MOPUSE_2 And &H40) <> 0 Then
                Disp3Item(51, False, True)
                Disp3Item(52, True, True)
            Else
                Disp3Item(51, False, True)
                Disp3Item(52, False, True)
            End If
        End If

        Disp3Item(53, True, True)
        Disp3Item(54, True, True)
        Disp3Item(55, True, True)
    End Sub

    ''' <summary>
    ''' Handles the channel 2 function items 83 to 120. When bit &amp;H10 of MINPBLK2 is set, the
    ''' block collapses to item 83 plus one DispnItem call, and CH2AlarmDisplay is not called.
    ''' </summary>
    Public Sub CH2_Function()

        ''CH2機能設定
        If (MINPBLK2 And &H10) <> 0 Then  'Ch2のCPU内蔵か
            Disp3Item(83, True, False)           'CH2は内蔵
            DispnItem(84, 120, False, True)
        Else
            Disp3Item(83, True, False)
            Disp3Item(84, True, True)           '入力センサ
            Disp3Item(85, True, True)           'SPレンジ上限
            ' Mirrors the channel 1 index logic, with items 117 to 119 in the roles of 56 to 58
            ' and PID2 in place of PID1.
            If ((OCK.UDS2.センサ > 29) And (OCK.UDS2.センサ < 36)) Then
                'Ch2 want to display IDX
                Disp3Item(86, True, False)
                Disp3Item(117, False, True)
                If (MINPBLK2 And &H1) <> 0 AndAlso WCLVer > 1 Then
                    Disp3Item(118, True, True)
                    Disp3Item(119, True, True)
                Else
                    Disp3Item(118, False, True)
                    Disp3Item(119, False, True)
                End If
            Else
                'Ch2 don't want to display IDX
                Disp3Item(86, False, True)
                Disp3Item(118, False, True)
                Disp3Item(119, False, True)
                If OCK.PID2 = Ecst._設定できない Then
                    Disp3Item(117, True, True)
                Else
                    Disp3Item(117, False, True)
                End If
            End If
            Disp3Item(87, True, True)             '定格上限
            Disp3Item(88, True, True)

            If (MSETTYPE And &H10) <> 0 Then     'INP_FL
                Disp3Item(89, True, True)
            Else
                Disp3Item(89, False, True)
            End If
            ' Same rule as items 29 to 31 on channel 1: the two computation items get the opposite
            ' first argument to the unit item.
            If OCK.PID2 = Ecst._OK Then
                Disp3Item(90, False, True)     '演算１種類目
                Disp3Item(91, False, True)     '演算２種類目
                Disp3Item(92, True, True)            '表示単位
            Else
                Disp3Item(90, True, True)      '演算１種類目
                Disp3Item(91, True, True)      '演算２種類目
                Disp3Item(92, False, True)            '表示単位
            End If

            Disp3Item(98, True, True)          'センサ電源

            If (MSETTYPE And &H800) <> 0 Then    'SQRT
                Disp3Item(99, True, True)
            Else
                Disp3Item(99, False, True)
            End If

            Call CH2AlarmDisplay()

            ' Same bit logic as items 51 and 52: item 112 follows &H20, and item 113 follows &H20
            ' or &H40.
            If (MOPUSE_2 And &H20) <> 0 Then      'MOPUSE_2 b6 0=MV_Down  1=ΔMV_Down
                Disp3Item(112, True, True)
                Disp3Item(113, True, True)
            Else
                If (MOPUSE_2 And &H40) <> 0 Then
                    Disp3Item(112, False, True)
                    Disp3Item(113, True, True)
                Else
                    Disp3Item(112, False, True)
                    Disp3Item(113, False, True)
                End If
            End If

            Disp3Item(114, True, True)
            Disp3Item(115, True, True)
            Disp3Item(116, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Handles the common items 121 to 138 that are shared by both channels.
    ''' </summary>
    Public Sub CommonSet()


        Disp3Item(121, True, False)            'WindUP
        ' This uses the same MINPBLK2 bit as CH2_Function, but here a set bit gives True for items
        ' 122 and 125, the reverse of the collapsed channel 2 page.
        If (MINPBLK2 And &H10) <> 0 Then  'Ch2のCPU内蔵か
            Disp3Item(122, True, False)               'WLS0 0有,1無
            Disp3Item(125, True, True)               'Break
        Else
            Disp3Item(122, False, True)
            Disp3Item(125, False, True)
        End If

        ' Items 123 and 124 get False only when all three bits are clear; any one of MINPBLK1
        ' &H10, MINPBLK2 &H10 or MOPUSE_2 &H80 gives True.
        If ((MINPBLK1 And &H10) = 0) AndAlso ((MINPBLK2 And &H10) = 0) AndAlso ((MOPUSE_2 And &H80) = 0) Then
            Disp3Item(123, False, True)
            Disp3Item(124, False, True)
        Else
            Disp3Item(123, True, True)               'MV_L_UP
            Disp3Item(124, True, True)               'M_Auto/M

        End If
        'ドラム選択ウインドウ

        '出力追加割付 Is OUT_SEL useful
        If (MOUTBLK2 And &H2) <> 0 AndAlso (MSETTYPE And &H800) <> 0 Then
            'CH2Foutの時SELIDXを表示 SWもTrueなら
            Disp3Item(126, True, False)
            Disp3Item(127, True, True)                'OUT_SEL
            Disp3Item(128, True, True)            'OUT_PDW
        Else
            Disp3Item(126, False, True)
            Disp3Item(127, False, True)
            Disp3Item(128, False, True)
        End If

        '特殊ユニット追加
        If (MSETTYPE And &H20) <> 0 Then                '特殊ユニットの有無
            ' The special-unit items split on DataRD(129): a value of 0 gives True to 133 and 134
            ' and False to 131 and 132, and any other value swaps them.
            Disp3Item(129, True, False)                               '選択有無
            Disp3Item(130, True, False)                               '選択項目
            If DataRD(129) = 0 Then                      '選択無し
                Disp3Item(133, True, True)                           '前2点
                Disp3Item(134, True, True)                           '積算カウンタ
                Disp3Item(131, False, True)
                Disp3Item(132, False, True)
            Else
                Disp3Item(133, False, True)                        '前2点
                Disp3Item(134, False, True)                        '積算カウンタ
                Disp3Item(131, True, True)                           '前2点
                Disp3Item(132, True, True)                               '積算カウンタ
            End If
        Else
            Disp3Item(129, False, True)                               '選択有無
            Disp3Item(130, False, True)                               '選択項目

            Disp3Item(131, False, True)                           '前2点
            Disp3Item(132, False, True)                               '積算カウンタ

            Disp3Item(133, False, True)                        '前2点
            Disp3Item(134, False, True)                        '積算カウンタ
            ' Menu_Block is enabled only on this branch; when the special unit is present, its
            ' Enabled state is left as it was.
            Menu_Block.Enabled = True                      '設定ロック

        End If


        '初期値起動 Initial val start
        Disp3Item(135, True, False)
        '設定値ロック
        Disp3Item(136, True, False)
        ' Items 135 to 138 are called on every pass, whatever the capability words say.
        Disp3Item(137, True, True)
        Disp3Item(138, True, False)
    End Sub

    ''' <summary>
    ''' The four alarms occupy item groups: type item n, with its two companion items at n+4 and n+8
    ''' (39 with 43 and 47, up to 42 with 46 and 50). The companions follow whether the type value
    ''' in DataRD is nonzero.
    ''' </summary>
    Public Sub CH1AlarmDisplay()    '-----Ch1 only

        '警報があるなら
        If (MOPUSE_2 And &H2) <> 0 Then        'ALM1
            Disp3Item(39, True, False)
        Else
            Disp3Item(39, False, True)
        End If
        '警報１種類目
        Dim Al1Type As Short = DataRD(39)

        ' The first alarm's companions depend only on DataRD(39), even when MOPUSE_2 bit &H2 is
        ' clear. Alarms 2 to 4 instead force their companions to False when their gate bit is
        ' clear.
        If Al1Type = 0 Then
            Disp3Item(43, False, True)                'AL１HY
            Disp3Item(47, False, True)                'AL1DL
        Else
            Disp3Item(43, True, True)                'AL1HY
            Disp3Item(47, True, True)                'AL1DL
        End If

        If (MOPUSE_2 And &H60) <> 0 Then       'ALM2
            Disp3Item(40, True, False)
            Dim Al2Type As Short = DataRD(40)
            '警報２種類目
            If Al2Type = 0 Then
                Disp3Item(44, False, True)                '警報設定無し
                Disp3Item(48, False, True)
            Else
                Disp3Item(44, True, True)
                Disp3Item(48, True, True)
            End If
        Else                                    'ALM2なし
            Disp3Item(40, False, True)
            Disp3Item(44, False, True)
            Disp3Item(48, False, True)
        End If

        If (MOPUSE_2 And &H20) <> 0 Then       'ALM3_4
            Disp3Item(41, True, False)   'ALM3
            Disp3Item(42, True, False)    'ALM4
            '警報３種類目
            Dim Alt As Short = DataRD(41)
            If Alt = 0 Then
                Disp3Item(45, False, True)
                Disp3Item(49, False, True)
            Else
                Disp3Item(45, True, True)
                Disp3Item(49, True, True)
            End If

            Alt = DataRD(42)
            If Alt = 0 Then
                Disp3Item(46, False, True)
                Disp3Item(50, False, True)
            Else
                Disp3Item(46, True, True)
                Disp3Item(50, True, True)
            End If
        Else                                    'ALM3_4なし
            Disp3Item(41, False, True)
            Disp3Item(45, False, True)
            Disp3Item(49, False, True)

            Disp3Item(42, False, True)
            Disp3Item(46, False, True)
            Disp3Item(50, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Same layout as CH1AlarmDisplay, with type items 100 to 103 and companions at +4 and +8. Only
    ''' the first alarm's gate bit differs (&amp;H4 instead of &amp;H2); alarms 2 to 4 use the same
    ''' &amp;H60 and &amp;H20 masks as channel 1.
    ''' </summary>
    Public Sub CH2AlarmDisplay()    '-----Ch2
        '警報があるなら
        If (MOPUSE_2 And &H4) <> 0 Then        'ALM1
            Disp3Item(100, True, False)
        Else
            Disp3Item(100, False, True)
        End If
        '警報１種類目
        Dim Al1Type As Short = DataRD(100)

        If Al1Type = 0 Then
            Disp3Item(104, False, True)                'AL１HY
            Disp3Item(108, False, True)                'AL1DL
        Else
            Disp3Item(104, True, True)                    'AL1HY
            Disp3Item(108, True, True)                    'AL1DL
        End If

        If (MOPUSE_2 And &H60) <> 0 Then       'ALM2
            Disp3Item(101, True, False)
            Dim Al2Type As Short = DataRD(101)
            '警報２種類目
            If Al2Type = 0 Then
                Disp3Item(105, False, True)                '警報設定無し
                Disp3Item(109, False, True)
            Else
                Disp3Item(105, True, True)
                Disp3Item(109, True, True)
            End If
        Else                                    'ALM2なし
            Disp3Item(101, False, True)
            Disp3Item(105, False, True)
            Disp3Item(109, False, True)
        End If

        If (MOPUSE_2 And &H20) <> 0 Then       'ALM3_4
            Disp3Item(102, True, False)      'ALM3
            Disp3Item(103, True, False)      'ALM4
            '警報３種類目
            Dim Alt As Short = DataRD(102)
            If Alt = 0 Then
                Disp3Item(106, False, True)
                Disp3Item(110, False, True)
            Else
                Disp3Item(106, True, True)
                Disp3Item(110, True, True)
            End If

            Alt = DataRD(103)
            If Alt = 0 Then
                Disp3Item(107, False, True)
                Disp3Item(111, False, True)
            Else
                Disp3Item(107, True, True)
                Disp3Item(111, True, True)
            End If
        Else                                    'ALM3_4なし
            Disp3Item(102, False, True)
            Disp3Item(106, False, True)
            Disp3Item(110, False, True)

            Disp3Item(103, False, True)
            Disp3Item(107, False, True)
            Disp3Item(111, False, True)
        End If
    End Sub


    Friend Sub DataShow()
        'Show data (Header.DataRD)
        'Must use it after calling Make_Lbls, SETIT. MADE_CNF default

        'ユニット名チェック
        Dim ik As UShort
        ' Holds only the channel bits &H2000 or &H4000 of Com_Sbt. Values 0 and &H6000 match no
        ' case, so the unit label is then left unchanged.
        Dim nChannel As Short
        For ik = 1 To 138
            ' Items whose btnChk entry is False are skipped entirely, keeping both their value
            ' text and their unit text.
            If btnChk(ik) = False Then GoTo NextCHGMAX
            Lbls(ik).Text = MakeText(CShort(ik), DataRD(ik), False)

            '単位表示セット
            Select Case (Com_Tbt(ik) And &H7)
                Case 0
                    LblTs(ik).Text = ""
                Case 1 '温・圧タイプ
                    nChannel = (Com_Sbt(ik) And &H6000)
                    Select Case nChannel
                        Case &H2000 'CHの設定がCH1を向く場合
                            ' Sensor codes pick the unit resource, and Com_Tbt bit &H40 chooses
                            ' the alternative message. Codes 0 to 14 and 36 to 43 use msg091/095,
                            ' codes 15 to 29 and 44 to 51 use msg092/096, and codes 30 to 35 use
                            ' "%" when bit &H8 is set. A code outside 0 to 51 leaves the label as
                            ' it was.
                            Select Case OCK.UDS1.センサ
                                Case 0 To 14, 36 To 43
                                    LblTs(ik).Text = IIf((Com_Tbt(ik) And &H40) <> 0, My.Resources.msg095, My.Resources.msg091)
                                    ' Item 1 also sets the channel 1 PV unit label, which is later
                                    ' copied into lblPaintTArr.
                                    If ik = 1 Then LblPV1Tani.Text = My.Resources.msg091
                                Case 15 To 29, 44 To 51
                                    LblTs(ik).Text = IIf((Com_Tbt(ik) And &H40) <> 0, My.Resources.msg096, My.Resources.msg092)
                                    If ik = 1 Then LblPV1Tani.Text = My.Resources.msg092
                                Case 30 To 35
                                    If (Com_Tbt(ik) And &H8) <> 0 Then
                                        LblTs(ik).Text = "%"
                                    Else
                                        LblTs(ik).Text = IIf((Com_Tbt(ik) And &H40) <> 0, My.Resources.msg086, "")
                                        If ik = 1 Then LblPV1Tani.Text = ""
                                    End If
                            End Select
                            ' Items 127 and 128 are overridden to "%" when DataRD(126) is 2. This
                            ' happens only when their channel bits point at channel 1.
                            If ik = 127 Or ik = 128 Then
                                If DataRD(126) = 2 Then LblTs(ik).Text = "%"
                            End If
                        Case &H4000   'CHの設定がCH2を向く場合
                            Select Case OCK.UDS2.センサ
                                Case 0 To 14, 36 To 43
                                    LblTs(ik).Text = IIf((Com_Tbt(ik) And &H40) <> 0, My.Resources.msg095, My.Resources.msg091)
                                    ' Item 62 is the channel 2 counterpart of item 1 and feeds
                                    ' LblPV2Tani.
                                    If ik = 62 Then LblPV2Tani.Text = My.Resources.msg091
                                Case 15 To 29, 44 To 51
                                    LblTs(ik).Text = IIf((Com_Tbt(ik) And &H40) <> 0, My.Resources.msg096, My.Resources.msg092)
                                    If ik = 62 Then LblPV2Tani.Text = My.Resources.msg092
                                Case 30 To 35
                                    If (Com_Tbt(ik) And &H8) <> 0 Then
                                        LblTs(ik).Text = "%"
                                    Else
                                        LblTs(ik).Text = IIf((Com_Tbt(ik) And &H40) <> 0, My.Resources.msg086, "")
                                        If ik = 62 Then LblPV2Tani.Text = ""
                                    End If
                            End Select
                    End Select
                Case 2 'ディレードモード
                    ' The delay-mode unit follows the value of item 130: 0 gives msg273 and 1
                    ' gives msg274. Any other value leaves the label unchanged.
                    Select Case DataRD(130)
                        Case 0
                            LblTs(ik).Text = My.Resources.msg273
                        Case 1
                            LblTs(ik).Text = My.Resources.msg274
                    End Select

                Case 3 'ポジショナル

                    ' Bits 3 to 7 of Com_Tbt are masked and passed through RollRight. Results 0,
                    ' 1, 8 and anything above 8 skip straight to the next item with the unit text
                    ' untouched.
                    Select Case CUShort(RollRight((Com_Tbt(ik) And &HF8), 3))
                        Case 0, 1, 8 : Continue For
                        Case 2 : LblTs(ik).Text = My.Resources.msg093     '1%S-E

                        Case 3 : LblTs(ik).Text = My.Resources.msg274
                        Case 4 : LblTs(ik).Text = My.Resources.msg273
                        Case 5 : LblTs(ik).Text = "A"
                        Case 6 : LblTs(ik).Text = "%"
                        Case 7 : LblTs(ik).Text = My.Resources.msg097
                        Case Else : Continue For
                    End Select

            End Select
NextCHGMAX: Next

        ' The paint labels are filled after the loop so they pick up the PV units set while
        ' handling items 1 and 62. Entries 0 and 1 copy channel 1, 3 and 4 copy channel 2, and 2
        ' and 5 copy the MV unit labels, which are not set here.
        lblPaintTArr(0).Text = LblPV1Tani.Text
        lblPaintTArr(1).Text = LblPV1Tani.Text
        lblPaintTArr(2).Text = Lbl_MV1_tani.Text
        lblPaintTArr(3).Text = LblPV2Tani.Text
        lblPaintTArr(4).Text = LblPV2Tani.Text
        lblPaintTArr(5).Text = Lbl_MV2_tani.Text
    End Sub

    ''' <summary>
    ''' Computes the alarm range for alarm item nCom of one channel. It returns "lower sep upper"
    ''' formatted with strTen and writes the same limits to OCK.SHI. If Channel is neither 1 nor 2,
    ''' both standards and the span stay 0.
    ''' </summary>
    Private Function KeihouHaniChk(ByVal Channel As Short, ByVal nCom As Short, ByVal iTen As Short, ByVal strTen As String) As String       '警報設定範囲の通信用データを送信する
        Dim Input As Short
        Dim iTenti As Short
        Dim AlNum As Short
        Dim ALStndrd As Single
        Dim DLStndrd As Single
        Dim ALHY As Single
        Dim ININ As Single
        Dim ALL As Single
        Dim ALH As Single

        Select Case Channel
            Case 1

                Input = OCK.UDS1.センサ
                iTenti = OCK.UDS1.小数点
                AlNum = MINPBLK1

                If (29 < Input) And (Input < 36) Then    'インデックスの場合
                    If (AlNum And &H1) <> 0 Then
                        ' This condition reduces to: MonStat has neither bit &H48 set, or WCLVer
                        ' is at least 2. Only a set bit together with an older WCLVer falls back
                        ' to the scaling limits in DataRD(23) and DataRD(24).
                        If (MonStat And &H48) = 0 OrElse ((MonStat And &H48) <> 0 AndAlso WCLVer >= 2) Then
                            'DL_over
                            DLStndrd = MakeText(nCom, DataRD(58), False)
                            ALStndrd = MakeText(nCom, DataRD(57), False)
                            ' The span is capped at 9999 scaled by the decimal places. For
                            ' example, with 1 decimal and limits 0 to 200.0, the cap is 999.9 and
                            ' the span is 200.0, so ALHY is 200.0.
                            ALHY = System.Math.Min(9999 / (10 ^ iTenti), (ALStndrd - DLStndrd))
                        Else
                            DLStndrd = MakeText(nCom, DataRD(24), False)
                            ALStndrd = MakeText(nCom, DataRD(23), False)
                            ALHY = System.Math.Min(9999 / (10 ^ iTenti), (ALStndrd - DLStndrd))
                        End If

                    Else
                        DLStndrd = MakeText(nCom, DataRD(24), False)
                        ALStndrd = MakeText(nCom, DataRD(23), False)
                        ALHY = System.Math.Min(9999 / (10 ^ iTenti), (ALStndrd - DLStndrd))
                    End If
                Else 'インデクス以外

                    ALStndrd = OCK.UDS1.定格上限
                    DLStndrd = OCK.UDS1.定格下限
                    ALHY = System.Math.Min(9999 / (10 ^ iTenti), (ALStndrd - DLStndrd))
                End If

            Case 2

                Input = OCK.UDS2.センサ
                iTenti = OCK.UDS2.小数点
                AlNum = MINPBLK2
                If (29 < Input) And (Input < 36) Then    'インデックスの場合
                    If (AlNum And &H1) <> 0 Then
                        If (MonStat And &H48) = 0 OrElse ((MonStat And &H48) <> 0 AndAlso WCLVer >= 2) Then
                            'DL_over
                            DLStndrd = MakeText(nCom, DataRD(119), False)
                            ALStndrd = MakeText(nCom, DataRD(118), False)
                            ALHY = System.Math.Min(9999 / (10 ^ iTenti), (ALStndrd - DLStndrd))
                        Else
                            DLStndrd = MakeText(nCom, DataRD(85), False)
                            ALStndrd = MakeText(nCom, DataRD(84), False)
                            ALHY = System.Math.Min(9999 / (10 ^ iTenti), (ALStndrd - DLStndrd))
                        End If
                    Else
                        DLStndrd = MakeText(nCom, DataRD(85), False)
                        ALStndrd = MakeText(nCom, DataRD(84), False)
                        ALHY = System.Math.Min(9999 / (10 ^ iTenti), (ALStndrd - DLStndrd))
                    End If
                Else 'インデクス以外
                    ALStndrd = OCK.UDS2.定格上限
                    DLStndrd = OCK.UDS2.定格下限
                    ALHY = System.Math.Min(9999 / (10 ^ iTenti), (ALStndrd - DLStndrd))
                End If

        End Select

        ' For alarm items 14 to 17 this reads DataRD(39) to DataRD(42); for items 75 to 78 it
        ' reads DataRD(100) to DataRD(103), the alarm types used by the display routines. A type
        ' of 0, or one not listed, leaves both limits at 0.
        Select Case DataRD(nCom + 25)
            Case 0
            Case 1, 2, 7, 8
                ' Deviation types give a symmetric range clipped at -1999 scaled. For example,
                ' with 1 decimal and ALHY 200.0, the lower limit is Max(-199.9, -200.0) = -199.9
                ' and the upper is 200.0.
                ININ = Math.Round(System.Math.Max(-1999 / (10 ^ iTenti), -ALHY), iTenti)
                ALL = Math.Round(ALHY, iTenti)
            'CrossChが
            Case 3, 4, 9
                ININ = 0
                ALL = Math.Round(ALHY, iTenti)
            Case 5, 6
                ' Types 5 and 6 take the absolute scale range, DLStndrd to ALStndrd, instead of a
                ' span.
                ININ = Math.Round(DLStndrd, iTenti)
                ALL = Math.Round(ALStndrd, iTenti)
        End Select
        OCK.SHI.下限設定 = ININ
        OCK.SHI.上限設定 = ALL

        'データを返す
        KeihouHaniChk = Format(ININ, strTen) & " " & My.Resources.uctmsg005 & " " & Format(ALL, strTen)
    End Function
    ''' <summary>
    ''' Range text of item nKmk for the setting dialogs, leaving the range in OCK.SHI. A choice item
    ''' gives its name and its last choice as the upper limit; the alarm values 14 to 17 and 75 to
    ''' 78 take KeihouHaniChk's range; SV and the values on its scale take the scaling range, the
    ''' scaling limits the sensor's range, and the other numbers their own.
    ''' </summary>
    Friend Function MakeHani(ByVal nKmk As Short) As String
        Dim nLo, nHi, iTen As Short
        ' HaniGet supplies the item's default limits; the Select below may replace them, and the
        ' alarm cases ignore them.
        HaniGet(nKmk, nLo, nHi)
        ' Choice items are identified by Com_Sbt bits &H1F00 giving a nonzero value through
        ' RollRight. The upper limit is then the highest choice from HaniGet, the range is set to
        ' 0 decimals, and the text is the item's current button caption.
        If RollRight(Com_Sbt(nKmk) And &H1F00, 8) <> 0 Then
            OCK.SHI.下限設定 = 0
            OCK.SHI.上限設定 = nHi
            OCK.SHI.小数点設定用 = 0
            Return BtnSets(nKmk).Text
        End If
        iTen = TenChk(nKmk)
        Select Case nKmk
            Case 14 To 17
                Return KeihouHaniChk(1, nKmk, iTen, arrTen(iTen))
            Case 75 To 78
                Return KeihouHaniChk(2, nKmk, iTen, arrTen(iTen))
            ' SV and the items on its scale take the channel 1 scaling limits, DataRD(24) as the
            ' lower and DataRD(23) as the upper.
            Case 1, 32 To 34, 127, 128
                nLo = DataRD(24) : nHi = DataRD(23)
            Case 62
                nLo = DataRD(85) : nHi = DataRD(84)
            Case 23, 24
                ' After SensorGet, iTen is replaced by the sensor's own decimal setting, so
                ' whatever SensorGet left in it is not used.
                SensorGet(OCK.UDS1.センサ, nLo, nHi, iTen)
                iTen = OCK.UDS1.小数点
            Case 84, 85
                SensorGet(OCK.UDS2.センサ, nLo, nHi, iTen)
                iTen = OCK.UDS2.小数点
        End Select
        OCK.SHI.小数点設定用 = iTen
        ' With Com_Sbt bit &H80 set, the raw limits go to OCK.SHI unscaled and the text comes from
        ' MakeText. Otherwise the limits are divided by 10 ^ iTen.
        If (Com_Sbt(nKmk) And &H80) <> 0 Then
            OCK.SHI.下限設定 = nLo
            OCK.SHI.上限設定 = nHi
            Return MakeText(nKmk, nLo, False) & " " & My.Resources.uctmsg005 & " " & MakeText(nKmk, nHi, False)
        End If
        ' For example, limits of -1999 and 9999 with iTen = 1 become -199.9 and 999.9, which are
        ' then formatted with arrTen(1).
        OCK.SHI.下限設定 = nLo / 10 ^ iTen
        OCK.SHI.上限設定 = nHi / 10 ^ iTen
        Return Format(OCK.SHI.下限設定, arrTen(iTen)) & " " & My.Resources.uctmsg005 & " " & Format(OCK.SHI.上限設定, arrTen(iTen))
    End Function
End Class
