' Builds the main form's parameter rows and chart at load, then runs the trace and the log.
' MainDisp_Load makes a button, value label and unit label for each item btnChk accepts, places
' them on the tab pages and fills the six parallel trace lists. It then calls UctLoad, which
' creates the chart and copies the saved Chart settings into it through uctParaSet. While tracing,
' TraceSample feeds samples to the chart, uct_PaintPnt keeps each one in a half-page file under
' GraphDir, and PagePaint rebuilds the shown page from those files once Timer_Chart settles.
' UctPStat's bits 1, 64, 128 and 1024 tie painting to Timer_Chart, and MonStat's &H2000 and &H4000
' bits mark a running trace and a running log, which Timer_Log writes line by line.
Imports System.Threading

Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

#Region "グローバル変数"
    '--ボタンコントロール
    ' Trace k's check box, colour button, value label, unit label and log box, in parallel lists.
    Friend chkPaintArr As New List(Of CheckBox)
    Friend btnPaintArr As New List(Of Button)
    Friend lblPaintVArr As New List(Of Label)
    Friend lblPaintTArr As New List(Of Label)
    Friend chkLogArr As New List(Of CheckBox)
    '--Tabコントロール管理
    ' The poll timer: Timer_Tick runs on a pool thread.
    Friend mTimer As System.Threading.Timer
#End Region

#Region "初期処理"
    ''' <summary>
    ''' デザイナで作成した部品等の初期化
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MainDisp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Form作成処理
        mTimer = New System.Threading.Timer(AddressOf Timer_Tick, Nothing, Timeout.Infinite, 100)
        ' The poll timer above is created with an infinite due time, so it does not tick until it
        ' is changed elsewhere; layout stays suspended until all rows are added.
        SuspendLayout()

        '--パラメータ設定部品作成
        ReDim BtnSets(165)
        ' Slots run to 165, but only items 1 to 138 get controls below.
        ReDim Lbls(165)
        ReDim LblTs(165)
        ' btnChk skips items 59 to 61, 68, 74, 93 to 97 and 120, and their slots stay Nothing, so
        ' any code indexing BtnSets, Lbls or LblTs must check btnChk first, as Disp3Item does.
        For i As UInt16 = 1 To 138
            If btnChk(i) = False Then Continue For
            BtnSets(i) = New Button
            Lbls(i) = New Label
            LblTs(i) = New Label

            With BtnSets(i)
                .Name = "BtnSet" & Format(i, "000")
                .Height = 28        'Button Height
                .Width = 240        'Button Width
                .Font = New Font("MS UI Gothic", 12, FontStyle.Bold)
                .BackColor = Color.LightCyan
                .Tag = i
                ' The caption is the resource named btn plus the three-digit item number, so item
                ' 7 reads resource btn007.
                .Text = My.Resources.ResourceManager.GetString("btn" & Format(i, "000"))
            End With

            With Lbls(i)
                .Name = "Lbl" & Format(i, "000")
                .Height = 28        'Button Height
                ' A zero result gives a value box 90 wide and right-aligned, which ends at 355,
                ' before the unit label at 360. Any other result gives a box 240 wide and
                ' left-aligned, which reaches 505 and so covers the unit label's place.
                If RollRight(Com_Sbt(i) And &H1F00, 8) = 0L Then
                    .Width = 90
                    .TextAlign = ContentAlignment.MiddleRight
                Else
                    .Width = 240
                    .TextAlign = ContentAlignment.MiddleLeft
                End If
                .Font = New Font("MS UI Gothic", 12)
                .BackColor = Color.White
                .BorderStyle = BorderStyle.Fixed3D
                .Tag = i
            End With

            With LblTs(i)
                .Name = "LblT" & Format(i, "000")
                .Height = 28        'Button Height
                .AutoSize = True
                .Font = New Font("MS UI Gothic", 12)
                .TextAlign = ContentAlignment.BottomLeft
                .Tag = i
            End With


            ' The item number picks the page: 1-21, 22-38 and 39-58 go to CH1's three pages,
            ' 59-82, 83-99 and 100-119 go to CH2's, and 121-138 go to TabOther. These bounds must
            ' stay matched with the row numbering below.
            If (i < 22) Then
                CH1Para1.Controls.Add(BtnSets(i))
                CH1Para1.Controls.Add(Lbls(i))
                CH1Para1.Controls.Add(LblTs(i))
            ElseIf (i < 39) Then
                CH1Para2.Controls.Add(BtnSets(i))
                CH1Para2.Controls.Add(Lbls(i))
                CH1Para2.Controls.Add(LblTs(i))
            ElseIf (i < 59) Then
                CH1Para3.Controls.Add(BtnSets(i))
                CH1Para3.Controls.Add(Lbls(i))
                CH1Para3.Controls.Add(LblTs(i))
            ElseIf (i < 83) Then
                CH2Para1.Controls.Add(BtnSets(i))
                CH2Para1.Controls.Add(Lbls(i))
                CH2Para1.Controls.Add(LblTs(i))
            ElseIf (i < 100) Then
                CH2Para2.Controls.Add(BtnSets(i))
                CH2Para2.Controls.Add(Lbls(i))
                CH2Para2.Controls.Add(LblTs(i))
            ElseIf (i < 120) Then
                CH2Para3.Controls.Add(BtnSets(i))
                CH2Para3.Controls.Add(Lbls(i))
                CH2Para3.Controls.Add(LblTs(i))
            ElseIf (i < 139) Then
                TabOther.Controls.Add(BtnSets(i))
                TabOther.Controls.Add(Lbls(i))
                TabOther.Controls.Add(LblTs(i))
            End If

            BtnSets(i).Left = 20
            Lbls(i).Left = 265
            LblTs(i).Left = 360

            Dim Line As Integer
            ' The row is the item's place within its page: item 25 on CH1's second page gets row
            ' 25 - 21 = 4, and item 125 on TabOther gets row 5. CH2 items fall to the Else branch
            ' with row 1 and are moved by the second loop.
            If (i < 22) Then
                Line = i Mod 22
            ElseIf (i < 39) Then
                Line = (i - 21) Mod 22
            ElseIf (i < 59) Then
                Line = (i - 38) Mod 22
            ElseIf 120 < i And i < 139 Then
                Line = (i - 120) Mod 22
            Else
                Line = 1
            End If
            ' Rows are 29 pixels apart, with row 1 at Top 9 and row 21 at 589; the unit label sits
            ' 2 pixels lower than the button and value box.
            BtnSets(i).Top = Line * 29 - 20
            Lbls(i).Top = Line * 29 - 20
            LblTs(i).Top = Line * 29 - 18

            AddHandler BtnSets(i).Click, AddressOf BtnSets_Click
        Next

        ' Each CH2 item takes the row of the CH1 item 61 numbers lower, so CH2's pages mirror
        ' CH1's: item 83 lines up with item 22 at row 1, and item 119 with item 58 at row 20.
        ' btnChk skips none of items 1 to 58, so the CH1 partner is always there.
        For i As UInt16 = 62 To 119
            If btnChk(i) = False Then Continue For
            BtnSets(i).Top = BtnSets(i - 61).Top
            Lbls(i).Top = Lbls(i - 61).Top
            LblTs(i).Top = LblTs(i - 61).Top
        Next


        '文字設定
        Me.Text = My.Resources.msg003
        StatusGraph.Text = My.Resources.msg107
        StatusLogging.Text = My.Resources.msg088
        lblErrMsg.Text = My.Resources.msg076       'エラー　一覧

        Label6.Text = My.Resources.msg110
        grbLogTime.Text = My.Resources.msg100      'ロギング速度
        Cmd_Time.Text = My.Resources.msg101
        Lbl_T3.Text = My.Resources.msg274
        CmdSh.Text = My.Resources.msg103
        CmdSl.Text = My.Resources.msg104
        CmdDiv.Text = My.Resources.msg105
        CmdTrace.Text = My.Resources.msg385         '波形　トレース　開始
        CmdLogging.Text = My.Resources.msg387               'ロギング開始

        _tabPageManager = New TabPageManager(Me.TabControl2)

        ' Index k in all five lists is the same trace, in TraceKmk's order, so these lines must
        ' keep this order; the log boxes' designer names are not in trace order.
        chkPaintArr.Add(chkPaint0) : btnPaintArr.Add(btnPaint0) : lblPaintVArr.Add(lblPaintV0) : lblPaintTArr.Add(lblPaintT0) : chkLogArr.Add(CheckBox7)
        chkPaintArr.Add(chkPaint1) : btnPaintArr.Add(btnPaint1) : lblPaintVArr.Add(lblPaintV1) : lblPaintTArr.Add(lblPaintT1) : chkLogArr.Add(CheckBox6)
        chkPaintArr.Add(chkPaint2) : btnPaintArr.Add(btnPaint2) : lblPaintVArr.Add(lblPaintV2) : lblPaintTArr.Add(lblPaintT2) : chkLogArr.Add(CheckBox5)
        chkPaintArr.Add(chkPaint3) : btnPaintArr.Add(btnPaint3) : lblPaintVArr.Add(lblPaintV3) : lblPaintTArr.Add(lblPaintT3) : chkLogArr.Add(CheckBox4)
        chkPaintArr.Add(chkPaint4) : btnPaintArr.Add(btnPaint4) : lblPaintVArr.Add(lblPaintV4) : lblPaintTArr.Add(lblPaintT4) : chkLogArr.Add(CheckBox1)
        chkPaintArr.Add(chkPaint5) : btnPaintArr.Add(btnPaint5) : lblPaintVArr.Add(lblPaintV5) : lblPaintTArr.Add(lblPaintT5) : chkLogArr.Add(CheckBox2)

        ' UctLoad must follow the list filling, since uctParaSet ticks these check boxes and
        ' colours these buttons.
        Call UctLoad()
        ResumeLayout()
    End Sub

#Region "コントロール作成"
    ''' <summary>
    ''' True for the items 1 to 138 that have a button, value label and unit label.
    ''' </summary>
    Friend Function btnChk(ByVal nKmk As Integer) As Boolean
        ' Select Case takes the first matching Case, so the excluded items must come before 1 To
        ' 138; 0, negatives and numbers over 138 fall through to False.
        Select Case nKmk
            Case 59, 60, 61, 68, 74, 93 To 97, 120
                Return False
            Case 1 To 138
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Shows or hides trace k of the compare group: its check box, colour button, value and unit
    ''' labels, and its log box.
    ''' </summary>
    Friend Sub HikakuGrp(ByVal k As Integer, ByVal Show As Boolean)
        ' k is 0 to 5 and indexes the five lists filled in MainDisp_Load.
        chkPaintArr(k).Visible = Show
        btnPaintArr(k).Visible = Show
        lblPaintVArr(k).Visible = Show
        lblPaintTArr(k).Visible = Show
        chkLogArr(k).Visible = Show
    End Sub

    ''' <summary>
    ''' uct(Graph要素)展開
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub UctLoad()
        '--uctコントロール作成
        'Uctコントロール展開
        Me.SuspendLayout()
        ' Only series 0's name, unit, pen width and smoothing are set here; its scale, colours and
        ' trace selection come from uctParaSet.
        uct = New uctChk()
        With uct
            .Name = "uct"
            .TabIndex = 0
            .Font = New Font("MS UI Gothic", 10)
            .Size = New Point(750, 505)
            .Location = New Point(5, 15)
            .BackColor = Color.BurlyWood
            .grpName(0) = "CH1 PV"
            .grpYTani(0) = My.Resources.msg273
            .pWidth(0) = 2
            .pSmooth(0) = Drawing2D.SmoothingMode.AntiAlias
        End With
        grbGamen.Controls.Add(uct)
        ' uctParaSet needs the chart created first, since it reads uct.Graph for the hours and
        ' divisions labels.
        Call uctParaSet()                           'パラメータ設定
        ResumeLayout()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' uctの初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub uctParaSet()
        '上下限値設定
        uct.UpScale(0) = CSng(ChartSH)
        ' Series 0 is the only scale set here; the Chart settings are kept as text and converted
        ' on the way in.
        uct.DnScale(0) = CSng(ChartSL)
        uct.Toubun(0) = CInt(ChartToubun)
        uct.FullTime(0) = CInt(ChartFulltime)
        uct.Sst(0) = CInt(ChartSyousuten)
        uct.grpTTani(0) = ChartTTani
        uct.PMBt = ptSelect

        For i As Integer = 0 To 5
            ' Bit i of ptSelect ticks trace i's box, and bit i of ChartLogSel ticks its log box;
            ' for example, ptSelect 5 ticks traces 0 and 2. Each change fires
            ' chkPaint_CheckedChanged or chkLog_CheckedChanged, which write the same bit back, so
            ' the settings end as they began.
            chkPaintArr(i).Checked = CBool((ptSelect And CLng(2 ^ i)))
            chkLogArr(i).Checked = CBool((CShort(ChartLogSel) And CLng(2 ^ i)))
        Next
        '表示値設定
        lblGrpShV.Text = ChartSH
        lblGrpSlV.Text = ChartSL
        lblGrpShT.Text = ChartTTani
        lblGrpSlT.Text = ChartTTani

        lblGrpTani.Text = ChartTTani

        Dim comM As String = Nothing
        If cmbSyosuten.Items.Count <> 0 Then cmbSyosuten.Items.Clear()
        ' The four decimal choices are resources msg195 to msg198; the list is cleared first so
        ' that a repeated call does not double it.
        For i As Integer = 0 To 3
            comM = My.Resources.ResourceManager.GetString("msg" & Format(195 + i, "000"))
            cmbSyosuten.Items.Add(comM)
        Next i
        ' The cleared list had nothing selected, so choosing index 0 to 3 fires
        ' cmbSyosuten_SelectedIndexChanged. That handler stores the index back in ChartSyousuten
        ' and queues an axis recalculation on Timer_Chart.
        cmbSyosuten.SelectedIndex = CInt(Val(ChartSyousuten))

        lblGrpCyouziT.Text = My.Resources.uctmsg010
        ' The hours and divisions labels show the chart's own range values.
        lblGrpCyouziV.Text = uct.Graph.mHani.長時.ToString
        lblGrpDivV.Text = uct.Graph.mHani.当分.ToString

        ' Any nonzero ChartSyn value ticks the box; when the box changes, chkAll_CheckedChanged
        ' writes "1" or "0" back.
        chkAllStart.Checked = (Val(ChartSyn(0)) <> 0)
        chkAllStop.Checked = (Val(ChartSyn(1)) <> 0)

        lblTimer.Text = CStr(ChartLogTime)
        GRP.LogTime = CInt(ChartLogTime)

        For i As Integer = 0 To 5
            ' ChartColor holds Win32 colour numbers as text; each one sets both the chart's pen
            ' and the trace's colour button.
            uct.pColor(i) = System.Drawing.ColorTranslator.FromWin32(CInt(ChartColor(i)))
            btnPaintArr(i).BackColor = System.Drawing.ColorTranslator.FromWin32(CInt(ChartColor(i)))
        Next

        'グラフ条件再計算
        uct.ZikuReCal()
    End Sub

    ''' <summary>
    ''' uct使用分メモリ開放
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub UctRemove()
        ' When the chart was never created, this does nothing.
        If IsNothing(uct) = False Then uct.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Graph要素書き込み終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uct_PaintFinish(ByVal Status As Boolean) Handles uct.PaintFinish
        ' Bit 64 marks the chart as drawing: uct_PaintStart sets it, and it is cleared here along
        ' with the wait cursor.
        Application.UseWaitCursor = False
        UctPStat = UctPStat And (Not 64)
        TabControl1.Enabled = True
        StatusTrace.Visible = False
        lblTraceErr.Visible = False
    End Sub

    ''' <summary>
    ''' Graph要素書き込み開始　
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uct_PaintStart(ByVal Status As Boolean) Handles uct.PaintStart
        Application.UseWaitCursor = True
        UctPStat = UctPStat Or 64
    End Sub

    ''' <summary>
    ''' Graph要素に書き込み完了通知処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub uct_PaintImg(ByVal ShowPage As Integer, ByVal NowPage As Integer,
                             ByVal uctNo As Integer, Optional ByVal Threadp As Boolean = False) Handles uct.PaintImg
        ' Bit 1 asks for PagePaint. When Threadp is False, bit 128 is set as well and Timer_Chart
        ' is restarted, so a burst of notifications paints once, a tick after the last one.
        UctPStat = UctPStat Or 1
        If Threadp = False Then
            UctPStat = UctPStat Or 128

            Timer_Chart.Stop()
            Timer_Chart.Start()
        End If
    End Sub

    ''' <summary>
    ''' グラフ軸再計算処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Timer_Chart_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_Chart.Tick
        ' Bit 1024 is an axis recalculation queued by the scale handlers (&H480 = 1024 + 128). The
        ' first tick after that only recalculates and keeps bit 128, so the timer runs once more;
        ' the next tick clears 128, stops the timer and paints if bit 1 is set.
        If (UctPStat And 1024) <> 0 Then
            uct.ZikuReCal()   'グラフ再描画
            UctPStat = UctPStat And (Not 1024)
        Else
            UctPStat = UctPStat And (Not 128)
        End If
        If (UctPStat And 128) = 0 Then
            Timer_Chart.Stop()
            If (UctPStat And 1) <> 0 Then PagePaint()
        End If
    End Sub


#Region "トレース"
    ''' <summary>The traces' items: CH1 PV, SV, MV and CH2 PV, SV, MV.</summary>
    Private ReadOnly TraceKmk() As Short = {140, 142, 141, 147, 149, 148}
    ''' <summary>Samples taken since the trace started; the next one's number.</summary>
    Private TraceCt As Integer

    ''' <summary>The folder that keeps the trace's samples, a file per half page.</summary>
    Private ReadOnly Property GraphDir() As String
        Get
            ' The folder sits beside the program and holds the files 0000.dat, 0001.dat and so on,
            ' one per half page.
            Return My.Application.Info.DirectoryPath & "\Graph"
        End Get
    End Property

    ''' <summary>
    ''' Starts or stops the trace. Starting shows the chart, clears the kept samples and, with
    ''' chkAllStart ticked, starts logging too; stopping stops logging with chkAllStop ticked.
    ''' </summary>
    Private Sub CmdTrace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdTrace.Click, Menu_Trace.Click
        ' MonStat &H2000 marks a running trace and &H4000 a running log; each click toggles the
        ' trace.
        If (MonStat And &H2000) = 0 Then
            TabControl1.SelectedTab = TabPage3
            ' CreateDirectory does nothing when the folder exists. Every kept file is deleted so
            ' that an earlier trace's samples cannot appear in this one's pages, and numbering
            ' restarts at 0.
            My.Computer.FileSystem.CreateDirectory(GraphDir)
            For Each sFile As String In My.Computer.FileSystem.GetFiles(GraphDir)
                My.Computer.FileSystem.DeleteFile(sFile)
            Next
            TraceCt = 0
            uct.Start = True
            MonStat = MonStat Or &H2000
            CmdTrace.Text = My.Resources.msg386
            Menu_Trace.Text = My.Resources.msg386
            StatusGraph.Text = My.Resources.msg108
            ' Logging starts only when not already running, because CmdLogging_Click toggles.
            ' Cancelling its file dialog leaves the trace running with no log.
            If chkAllStart.Checked AndAlso (MonStat And &H4000) = 0 Then CmdLogging_Click(CmdLogging, EventArgs.Empty)
        Else
            uct.Start = False
            MonStat = MonStat And Not &H2000
            CmdTrace.Text = My.Resources.msg385
            Menu_Trace.Text = My.Resources.msg385
            StatusGraph.Text = My.Resources.msg107
            ' Likewise, logging is stopped only when it is running, so the toggle cannot start it
            ' here.
            If chkAllStop.Checked AndAlso (MonStat And &H4000) <> 0 Then CmdLogging_Click(CmdLogging, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' One sample of the six traces from DataRD (a failed read is a gap) to the chart; called by
    ''' Timer_Tick once a second while the trace runs online, on a pool thread.
    ''' </summary>
    Friend Sub TraceSample()
        ' There is one string per trace, and an empty string where DataKB is set, so the chart and
        ' its file keep a gap at that sample.
        Dim sVal(5) As String
        For k As Integer = 0 To 5
            sVal(k) = IIf(DataKB(TraceKmk(k)), "", MakeText(TraceKmk(k), DataRD(TraceKmk(k)), False))
        Next
        ' The key is the sample number as text, and the value is the six strings joined by commas,
        ' so a gap shows as two commas side by side.
        uct.nValue(CStr(TraceCt)) = String.Join(",", sVal)
        TraceCt += 1
        ' The labels belong to the UI thread, so they are set through BeginInvoke, which returns
        ' at once; sVal is a new array on each call, so the queued update still sees this sample's
        ' values.
        BeginInvoke(New MethodInvoker(Sub()
                                          For k As Integer = 0 To 5
                                              lblPaintVArr(k).Text = sVal(k)
                                          Next
                                      End Sub))
    End Sub

    ''' <summary>Keeps each sample the chart took ("number,six values") in its half page's file.</summary>
    Private Sub uct_PaintPnt(ByVal Data As String, ByVal uctNo As Integer) Handles uct.PaintPnt
        ' The first field is the sample number. A half page holds 1800 times the chart's hours per
        ' page: with 2 hours that is 3600 samples, so sample 5000 goes to 0001.dat.
        Dim nCt As Integer = CInt(Split(Data, ",")(0))
        System.IO.File.AppendAllText(GraphDir & "\" & Format(nCt \ (1800 * uct.Graph.mHani.長時), "0000") & ".dat", Data & vbCrLf)
    End Sub

    ''' <summary>
    ''' Draws the page the chart shows from its kept samples, once the chart is loaded: page N is
    ''' half pages N and N + 1, sample n at X n - N * half page. Samples not taken are gaps.
    ''' </summary>
    Friend Sub PagePaint()
        ' Bit 1 is cleared first, so a request made before the chart is loaded (GrpStat's B0
        ' clear) is dropped, not retried.
        UctPStat = UctPStat And Not 1
        If (uct.GrpStat And uctChk.B0) = 0 Then Exit Sub
        ' Page N covers half pages N and N + 1, so pages overlap by a half, and sample n sits at X
        ' = n - N × nHalf.
        Dim nHalf As Integer = 1800 * uct.Graph.mHani.長時
        Dim nPage As Integer = uct.ShowPg
        Dim sLines As New List(Of String())
        For nBlock As Integer = nPage To nPage + 1
            Dim sFile As String = GraphDir & "\" & Format(nBlock, "0000") & ".dat"
            If Not System.IO.File.Exists(sFile) Then Continue For
            For Each sLine As String In System.IO.File.ReadAllLines(sFile)
                sLines.Add(Split(sLine, ","))
            Next
        Next
        Dim nAmount As Integer = 0
        For Each sLine As String() In sLines
            ' nAmount is the highest X plus one. With nHalf 1800, page 1 and samples up to 3999 on
            ' file, X runs from 0 to 2199 and nAmount is 2200. With no files, nAmount stays 0 and
            ' the buffer below is empty.
            nAmount = Math.Max(nAmount, CInt(sLine(0)) - nPage * nHalf + 1)
        Next
        ' ZenBff holds six blocks of nAmount slots, with trace k's value at k × nAmount + X. For
        ' example, trace 2's sample 2000 on page 1 goes to 2 × 2200 + 200 = 4600. Slots of samples
        ' never taken stay Nothing and are gaps.
        Dim ZenBff(6 * nAmount - 1) As String
        For Each sLine As String() In sLines
            For k As Integer = 0 To 5
                ZenBff(k * nAmount + CInt(sLine(0)) - nPage * nHalf) = sLine(k + 1)
            Next
        Next
        uct.PaintImage(ZenBff)
    End Sub

    ''' <summary>Sets ptSelect's bit for trace k and the traces the chart draws.</summary>
    Private Sub chkPaint_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkPaint0.CheckedChanged, chkPaint1.CheckedChanged, _
            chkPaint2.CheckedChanged, chkPaint3.CheckedChanged, chkPaint4.CheckedChanged, chkPaint5.CheckedChanged
        ' A sender not in the list gives IndexOf -1, and 2 ^ -1 = 0.5, which CInt rounds to the
        ' even 0. So events before MainDisp_Load fills chkPaintArr are ignored, and so are events
        ' before the chart exists.
        Dim nBit As Integer = CInt(2 ^ chkPaintArr.IndexOf(sender))
        If nBit < 1 OrElse uct Is Nothing Then Exit Sub
        ' ptSelect is kept as text: ticking box 3 when it is 5 gives 5 Or 8 = 13, and unticking it
        ' from 13 gives 5.
        ptSelect = CStr(IIf(sender.Checked, CInt(ptSelect) Or nBit, CInt(ptSelect) And Not nBit))
        uct.PMBt = CShort(ptSelect)
    End Sub

    ''' <summary>Picks trace k's colour, kept in ChartColor as a Win32 colour number.</summary>
    Private Sub btnPaint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPaint0.Click, btnPaint1.Click, _
            btnPaint2.Click, btnPaint3.Click, btnPaint4.Click, btnPaint5.Click
        Dim k As Integer = btnPaintArr.IndexOf(sender)
        ' The dialog opens on the button's current colour; cancelling changes nothing.
        Dim dlg As New ColorDialog With {.Color = sender.BackColor}
        If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        ChartColor(k) = CStr(ColorTranslator.ToWin32(dlg.Color))
        sender.BackColor = dlg.Color
        uct.pColor(k) = dlg.Color
    End Sub

    ''' <summary>
    ''' The scale group: scale high and low, divisions (1 to 20) and hours per page (1 to 24) are
    ''' asked for; a value the chart cannot take is refused with a message. Each sets its chart
    ''' setting and label, and the chart through Timer_Chart's axis recalculation.
    ''' </summary>
    Private Sub CmdScale_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdSh.Click, CmdSl.Click, CmdDiv.Click, cmdFulltime.Click
        ' nCmd is 1 to 4 in the order CmdSh, CmdSl, CmdDiv, cmdFulltime, because Choose counts
        ' from 1; the prompts and old values below must keep that order.
        Dim nCmd As Integer = Array.IndexOf(New Object() {CmdSh, CmdSl, CmdDiv, cmdFulltime}, sender) + 1
        Dim sMsg As String = Choose(nCmd, My.Resources.msg115, My.Resources.msg116, My.Resources.msg117, My.Resources.msg118)
        Dim sOld As String = Choose(nCmd, ChartSH, ChartSL, ChartToubun, ChartFulltime)
        ' The old value is the default answer; an empty answer, Cancel included, leaves everything
        ' as it was.
        Dim sValue As String = Trim(InputBox(sMsg, sender.Text, sOld))
        If sValue = "" Then Exit Sub
        If Not IsNumeric(sValue) Then
            MsgBox(sMsg, MsgBoxStyle.Exclamation, sender.Text)
            Exit Sub
        End If
        Dim dValue As Double = CDbl(sValue)
        ' The high must stay above the current low and the low below the current high, and equal
        ' values are refused too: with a low of 0, a high of 0 is refused and 100 is taken.
        ' Divisions must be a whole number from 1 to 20 and hours from 1 to 24, so 2.5 or 0 is
        ' refused.
        If sender Is CmdSh OrElse sender Is CmdSl Then
            If (sender Is CmdSh AndAlso dValue <= CDbl(ChartSL)) OrElse (sender Is CmdSl AndAlso dValue >= CDbl(ChartSH)) Then
                MsgBox(My.Resources.msg119, MsgBoxStyle.Exclamation, sender.Text)
                Exit Sub
            End If
        ElseIf dValue <> Int(dValue) OrElse dValue < 1 OrElse dValue > IIf(sender Is CmdDiv, 20, 24) Then
            MsgBox(sMsg, MsgBoxStyle.Exclamation, sender.Text)
            Exit Sub
        End If
        If sender Is CmdSh Then
            ' The index False converts to 0, the same series 0 that uctParaSet sets; the value is
            ' stored as typed, after trimming.
            ChartSH = sValue : lblGrpShV.Text = sValue : uct.UpScale(False) = CSng(dValue)
        ElseIf sender Is CmdSl Then
            ChartSL = sValue : lblGrpSlV.Text = sValue : uct.DnScale(False) = CSng(dValue)
        ElseIf sender Is CmdDiv Then
            ChartToubun = sValue : lblGrpDivV.Text = sValue : uct.Toubun(False) = CInt(dValue)
        Else
            ChartFulltime = sValue : lblGrpCyouziV.Text = sValue : uct.FullTime(False) = CInt(dValue)
        End If
        ' &H480 queues the axis recalculation (1024) and keeps Timer_Chart running (128), so the
        ' chart recalculates on the next tick and repaints on the tick after.
        UctPStat = UctPStat Or &H480
        Timer_Chart.Start()
    End Sub

    ''' <summary>The decimals of the chart's scale.</summary>
    Private Sub cmbSyosuten_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbSyosuten.SelectedIndexChanged
        ' SelectedIndex is -1 while uctParaSet refills the list; that change is skipped, as is any
        ' change made before the chart exists.
        If uct Is Nothing OrElse cmbSyosuten.SelectedIndex < 0 Then Exit Sub
        ChartSyousuten = CStr(cmbSyosuten.SelectedIndex)
        uct.Sst(False) = cmbSyosuten.SelectedIndex
        UctPStat = UctPStat Or &H480
        Timer_Chart.Start()
    End Sub

    ''' <summary>The unit of the chart's scale, set in SetTani.</summary>
    Private Sub cmdGrpTani_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGrpTani.Click
        ' The current unit is the dialog's starting text; nothing is read back here after the
        ' dialog closes.
        Dim dlg As New SetTani
        dlg.TextBox1.Text = ChartTTani
        dlg.ShowDialog(Me)
    End Sub

    ''' <summary>PV2 shown or hidden with its box, as SV_GroupSet reads it.</summary>
    Private Sub CkbDiffCH_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CkbDiffCH1.CheckedChanged, CkbDiffCH2.CheckedChanged
        SV_GroupSet()
    End Sub

    ''' <summary>
    ''' The answer to ChartStateChk's question (MsgStat &amp;H420, &amp;H40 for Yes): Yes stops the
    ''' trace and logging and goes to standby; No leaves all running.
    ''' </summary>
    Private Sub TraceStopChk(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' All three bits of &H460 must be set: the question's &H420 and the Yes answer's &H40.
        If (MsgStat And &H460) <> &H460 Then Exit Sub
        ' The trace stops first, because stopping it may already stop logging through chkAllStop;
        ' the logging check then reads the updated MonStat instead of opening the log file dialog.
        ' Going offline (&H8) comes last.
        If (MonStat And &H2000) <> 0 Then CmdTrace_Click(CmdTrace, EventArgs.Empty)
        If (MonStat And &H4000) <> 0 Then CmdLogging_Click(CmdLogging, EventArgs.Empty)
        If (MonStat And &H8) <> 0 Then Cmd_ONLINE_Click(Cmd_ONLINE, EventArgs.Empty)
    End Sub
#End Region

#Region "ロギング"
    ''' <summary>The log file being written, and the traces it takes (ChartLogSel's bits at its start).</summary>
    Private LogFile As String
    Private LogSel As Integer

    ''' <summary>Starts logging, asking for the log file, or stops it.</summary>
    Private Sub CmdLogging_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdLogging.Click, Menu_Logging.Click
        ' Stopping only stops Timer_Log; every line is already on disk, since each tick appends to
        ' the file.
        If (MonStat And &H4000) <> 0 Then
            Timer_Log.Stop()
            MonStat = MonStat And Not &H4000
            CmdLogging.Text = My.Resources.msg387
            Menu_Logging.Text = My.Resources.msg387
            StatusLogging.Text = My.Resources.msg088
            Exit Sub
        End If
        Dim dlg As New SaveFileDialog With {.Filter = My.Resources.msg142, .DefaultExt = "txt", .Title = My.Resources.msg390}
        If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        ' Cancelling the dialog leaves logging stopped.
        LogStart(dlg.FileName)
    End Sub

    ''' <summary>
    ''' Starts logging into sFile, whose first line names the columns: the date and time, then the
    ''' ticked traces. Timer_Log then adds a line every ChartLogTime seconds.
    ''' </summary>
    Friend Sub LogStart(ByVal sFile As String)
        LogFile = sFile
        ' LogSel is fixed when the log starts, so the columns match the header even if the log
        ' boxes change during the log.
        LogSel = CInt(ChartLogSel)
        Dim sHead As String = My.Resources.msg148
        For k As Integer = 0 To 5
            If (LogSel And CInt(2 ^ k)) <> 0 Then sHead &= "," & chkLogArr(k).Text
        Next
        ' WriteAllText replaces any existing file; the header and every line are written in
        ' Shift-JIS.
        System.IO.File.WriteAllText(sFile, sHead & vbCrLf, System.Text.Encoding.GetEncoding("Shift-JIS"))
        lblLSAdr.Text = sFile
        ' The interval is in milliseconds: 60 seconds gives 60000, and 3600 gives 3600000.
        Timer_Log.Interval = GRP.LogTime * 1000
        Timer_Log.Start()
        MonStat = MonStat Or &H4000
        CmdLogging.Text = My.Resources.msg388
        Menu_Logging.Text = My.Resources.msg388
        StatusLogging.Text = My.Resources.msg109
    End Sub

    ''' <summary>A line of the log once the unit is monitored: the date and time, then the values (a failed read is empty).</summary>
    Private Sub Timer_Log_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer_Log.Tick
        ' A tick while offline or not monitoring writes nothing and is not made up later, so the
        ' log shows gaps in time rather than empty lines.
        If (MonStat And &H8) = 0 OrElse CommState <> CState.DOMONITOR Then Exit Sub
        Dim sLine As String = Now.ToString("yyyy/MM/dd HH:mm:ss")
        For k As Integer = 0 To 5
            ' The columns follow the same bits and order as the header written in LogStart.
            If (LogSel And CInt(2 ^ k)) <> 0 Then sLine &= "," & IIf(DataKB(TraceKmk(k)), "", MakeText(TraceKmk(k), DataRD(TraceKmk(k)), False))
        Next
        System.IO.File.AppendAllText(LogFile, sLine & vbCrLf, System.Text.Encoding.GetEncoding("Shift-JIS"))
    End Sub

    ''' <summary>The logging interval: a whole number of seconds from 1 to 3600.</summary>
    Private Sub Cmd_Time_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Time.Click
        Dim sValue As String = Trim(InputBox(My.Resources.msg102, Cmd_Time.Text, ChartLogTime))
        If sValue = "" Then Exit Sub
        ' Only whole numbers from 1 to 3600 are taken; 0, 1.5 or 4000 is refused, with the prompt
        ' shown again as the message.
        If Not IsNumeric(sValue) OrElse Val(sValue) <> Int(Val(sValue)) OrElse Val(sValue) < 1 OrElse Val(sValue) > 3600 Then
            MsgBox(My.Resources.msg102, MsgBoxStyle.Exclamation, Cmd_Time.Text)
            Exit Sub
        End If
        ChartLogTime = CStr(CInt(sValue))
        GRP.LogTime = CInt(sValue)
        lblTimer.Text = ChartLogTime
        ' Timer_Log is updated directly, so a log already running takes the new interval too.
        Timer_Log.Interval = GRP.LogTime * 1000
    End Sub

    ''' <summary>Log box k sets ChartLogSel's bit k.</summary>
    Private Sub chkLog_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox7.CheckedChanged, CheckBox6.CheckedChanged, _
            CheckBox5.CheckedChanged, CheckBox4.CheckedChanged, CheckBox1.CheckedChanged, CheckBox2.CheckedChanged
        Dim nBit As Integer = CInt(2 ^ chkLogArr.IndexOf(sender))
        If nBit < 1 Then Exit Sub
        ' As with the trace boxes, a box not in the list gives bit 0 and is ignored. The change
        ' counts from the next log started, because a running log uses LogSel.
        ChartLogSel = CStr(IIf(sender.Checked, CInt(ChartLogSel) Or nBit, CInt(ChartLogSel) And Not nBit))
    End Sub

    ''' <summary>Logging starts and stops with the trace while these are ticked.</summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAllStart.CheckedChanged, chkAllStop.CheckedChanged
        ' ChartSyn(0) holds chkAllStart's setting and ChartSyn(1) chkAllStop's, each stored as "1"
        ' or "0".
        ChartSyn(IIf(sender Is chkAllStart, 0, 1)) = IIf(sender.Checked, "1", "0")
    End Sub
#End Region

    ''' <summary>
    ''' 設定項目のボタン文字変更
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub MoziShow()

        ' MV1's bar has 1100 steps across the -5.0 to 105.0 scale, or 1000 steps across 0.0 to
        ' 100.0, so a step is 0.1 either way; MSETTYPE &H800 does the same for MV2.
        If (MSETTYPE And &H100) Then
            Lbl_prgBar1_0.Text = "-5.0"
            Lbl_prgBar1_100.Text = "105.0"
            pgrMV1.Minimum = 0
            pgrMV1.Maximum = 1100
        Else
            Lbl_prgBar1_0.Text = "0.0"
            Lbl_prgBar1_100.Text = "100.0"
            pgrMV1.Minimum = 0
            pgrMV1.Maximum = 1000
        End If
        If (MSETTYPE And &H800) Then
            Lbl_prgBar2_0.Text = "-5.0"
            Lbl_prgBar2_100.Text = "105.0"
            pgrMV2.Minimum = 0
            pgrMV2.Maximum = 1100
        Else
            Lbl_prgBar2_0.Text = "0.0"
            Lbl_prgBar2_100.Text = "100.0"
            pgrMV2.Minimum = 0
            pgrMV2.Maximum = 1000
        End If

        BtnSets(1).Text = My.Resources.btn001                           'ボタン文字設定

        '制御ブロックによる設定
        GrbMainCH1.Text = My.Resources.msg414
        ' These are the defaults; the block flags below may rename CH1's PV and the trace boxes.
        LblCH1_PV_name.Text = My.Resources.PVmsg001
        LblCH1SV1.Text = "SV"
        chkPaintArr(0).Text = "CH1 PV"
        chkPaintArr(1).Text = "CH1 SV"


        GrbMainCH2.Text = My.Resources.msg415
        LblCH2_PV_name.Text = My.Resources.PVmsg001
        LblCH2SV1.Text = "SV"
        chkPaintArr(3).Text = "CH2 PV"
        chkPaintArr(4).Text = "CH2 SV"
        ' With MINPBLK1's &H11 clear, CH1's traces are named just PV and SV when CH2's &H10 is
        ' set. With bit 1 set, the PV name follows the first of bits 2, 4 and 8 that is set.
        ' Otherwise (&H10 set, bit 1 clear), item 1's button and both group titles change.
        If (MINPBLK1 And &H11) = 0 Then                            'Ch1 制御ブロックなし
            If (MINPBLK2 And &H10) Then                     'Ch2 制御ブロックあり
                chkPaintArr(0).Text = "PV"
                chkPaintArr(1).Text = "SV"
            End If
        ElseIf (MINPBLK1 And &H1) = 1 Then ' Ch1　制御ブロックあり
            If (MINPBLK1 And &H2I) = 2 Then
                LblCH1_PV_name.Text = My.Resources.PVmsg002
            ElseIf (MINPBLK1 And &H4I) = 4 Then
                LblCH1_PV_name.Text = My.Resources.PVmsg003
            ElseIf (MINPBLK1 And &H8I) = 8 Then
                LblCH1_PV_name.Text = My.Resources.PVmsg004
            End If
            chkPaintArr(0).Text = LblCH1_PV_name.Text
        Else                                            'Ch1 機能ボタンあり
            'Form1の制御ブロックのボタン削除
            BtnSets(1).Text = My.Resources.msg410       '制御ブロック　追加削除

            GrbMainCH1.Text = My.Resources.msg413
            GrbMainCH2.Text = My.Resources.msg412
        End If
        ' This block runs after the one above and wins: its PV and SV names replace any set there,
        ' including a PV name from PVmsg002 to PVmsg004. Only the middle branch with MOUTBLK2's
        ' &H2 clear leaves them as they were.
        If (MCNTBLK1 And &H2) <> 0 AndAlso                     '計算ブロック使用時
                (MINPBLK1 And &H10) = 0 Then                   '入力ブロック設定なし
            chkPaintArr.Item(0).Text = "PV" : chkPaintArr.Item(1).Text = "SV"
        ElseIf (MINPBLK2 And &H10) = 0 AndAlso                 '入力ブロック設定なし
                (MSETTYPE And &H20) = 0 AndAlso               'モータ乾留外
                (MOPUSE_2 And &H80) = 0 Then                  'オーニ機能
            If (MOUTBLK2 And &H2) <> 0 Then                    'Ch1 制御出力
                chkPaintArr(0).Text = "CH1 PV" : chkPaintArr(1).Text = "CH1 SV"
            End If
        Else                                        '入力ブロックなし
            chkPaintArr.Item(0).Text = "PV" : chkPaintArr.Item(1).Text = "SV"
        End If
        ' CH2's PV name follows the same bit rule as CH1's, and trace 3 takes it.
        If (MINPBLK2 And &H1) = 1 Then
            If (MINPBLK2 And &H2) = 2 Then
                LblCH2_PV_name.Text = My.Resources.PVmsg002
            ElseIf (MINPBLK2 And &H4) = 4 Then
                LblCH2_PV_name.Text = My.Resources.PVmsg003
            ElseIf (MINPBLK2 And &H8) = 8 Then
                LblCH2_PV_name.Text = My.Resources.PVmsg004
            End If
            chkPaintArr.Item(3).Text = LblCH2_PV_name.Text
        End If
        ' Log boxes 0, 1, 3 and 4 copy their trace names only after all renaming; the MV boxes 2
        ' and 5 keep their own text.
        chkLogArr.Item(0).Text = chkPaintArr.Item(0).Text : chkLogArr.Item(1).Text = chkPaintArr.Item(1).Text
        chkLogArr.Item(3).Text = chkPaintArr.Item(3).Text : chkLogArr.Item(4).Text = chkPaintArr.Item(4).Text

        'UDS1
        If (OCK.UDS1.センサ > 29) And (OCK.UDS1.センサ < 36) Then
            ' UDS1 sensor values 30 to 35 give the plain captions, and any other value gives
            ' btn140 and btn141; CH2's items 84 and 85 follow UDS2 the same way.
            BtnSets(23).Text = My.Resources.btn023                              'マニュアル
            BtnSets(24).Text = My.Resources.btn024                              'スイッチ
        Else
            BtnSets(23).Text = My.Resources.btn140                              '支援 / マニュアル
            BtnSets(24).Text = My.Resources.btn141                              '支援 / スイッチ
        End If

        If (OCK.UDS2.センサ > 29) And (OCK.UDS2.センサ < 36) Then
            BtnSets(84).Text = My.Resources.btn084                              'マニュアル
            BtnSets(85).Text = My.Resources.btn085                              'スイッチ
        Else
            BtnSets(84).Text = My.Resources.btn140                              '支援 / マニュアル
            BtnSets(85).Text = My.Resources.btn141                              '支援 / スイッチ
        End If

    End Sub

    ''' <summary>
    ''' コンポーネント表示
    ''' </summary>
    ''' <param name="Com_no">表示コンポ付き番号</param>
    ''' <param name="Show">トリガ</param>
    ''' <param name="Tani">単位</param>
    ''' <remarks></remarks>
    Public Sub Disp3Item(ByVal Com_no As Short, Optional ByVal Show As Boolean = True, Optional ByVal Tani As Boolean = True)
        ' Skipped items have no controls, so the btnChk check keeps the lines below from indexing
        ' a Nothing slot; BtnVisible records the shown state.
        If btnChk(Com_no) = False Then Exit Sub         'ボタン表示対象番号以外は抜け
        BtnSets(Com_no).Visible = Show                                          'ボタンの表示・非表示設定
        BtnVisible(Com_no) = Show
        Lbls(Com_no).Visible = Show                                             '名称欄の表示・非表示設定
        ' With Tani False, the unit label is hidden even when the row is shown.
        If (Tani = False) Then
            LblTs(Com_no).Visible = False                                       '単位の表示・非表示設定
        Else
            LblTs(Com_no).Visible = Show                                        '単位の表示・非表示設定
        End If
    End Sub

    ''' <summary>
    ''' 指定されたコンポ表示
    ''' </summary>
    ''' <param name="comFrom">開始コンポ番号</param>
    ''' <param name="comTo">終了コンポ番号</param>
    ''' <param name="Show">トリガ</param>
    ''' <param name="Tani">単位</param>
    ''' <remarks></remarks>
    Public Sub DispnItem(ByVal comFrom As UInt16, ByVal comTo As UInt16, Optional ByVal Show As Boolean = True, Optional ByVal Tani As Boolean = True)
        ' Both ends are included, and a comFrom above comTo does nothing; numbers without controls
        ' are skipped by Disp3Item.
        For i As UInt16 = comFrom To comTo
            Disp3Item(CShort(i), Show, Tani)
        Next
    End Sub

    'Form全面書き直しメソッド
    Friend Sub Gamen_Refresh()
        '変数設定
        SV_GroupSet()       'SV設定グループ
        CH1_KihonPara()     'Ch1基本設定
        CH2_KihonPara()     'Ch2基本設定
        CH1_Function()      'CH1機能設定
        CH2_Function()      '機能設定

        CommonSet()         '各画面共通項目
    End Sub

#End Region

End Class
