''' <summary>
''' A Windows Forms user control that plots up to six numeric series as line graphs on a bitmap. The
''' time axis is split into overlapping pages, and the control also shows value and time labels, a
''' page list and page buttons. Load builds every child control at runtime and then sets bit B0 of
''' GrpStat, which the layout, resize and property paths check before touching those controls; Start
''' sets B3 and resets the pages. While both bits are on, each nValue write shifts the six two-slot
''' DataBf buffers, and PaintPoint draws only the newest segment, turning to a new page when TimerCt
''' fills one. ZikuPaint wipes the image back to the grid, and PaintImg then asks the host to redraw
''' the whole page through PaintImage, since the control keeps only two samples per series.
''' </summary>
<System.Reflection.DefaultMember("UpScale")> _
Public Class uctChk
    '^-------------------------------------------------------------------^
    'グラフのコントロール
    '^-------------------------------------------------------------------^

    'ビットチェック
    Public Const B0 As Int16 = 1
    ''' <summary>
    ''' These constants and B0 above are bit masks for GrpStat. B0 is set when Load has built the
    ''' child controls, B3 while recording is on, and B5 while the Check setter is changing pages.
    ''' B15 is the sign bit of a 16-bit value, so it is negative.
    ''' </summary>
    Public Const B1 As Int16 = 2
    Public Const B2 As Int16 = 4
    Public Const B3 As Int16 = 8
    Public Const B4 As Int16 = 16
    Public Const B5 As Int16 = 32
    Public Const B6 As Int16 = 64
    Public Const B7 As Int16 = 128
    Public Const B8 As Int16 = 256
    Public Const B9 As Int16 = 512
    Public Const B10 As Int16 = 1024
    Public Const B11 As Int16 = 2048
    Public Const B12 As Int16 = 4096
    Public Const B13 As Int16 = 8192
    Public Const B14 As Int16 = 16384
    Public Const B15 As Int16 = -32768

    ''' <summary>
    ''' When nValue's page counter reaches this value, AddPage returns _endPg and recording stops
    ''' instead of opening another page, so pages 0 to 999 can be recorded.
    ''' </summary>
    Private Const MaxPage As Integer = 1000             'ページ数の制限

    ''' <summary>
    ''' Every uctNo argument carries this control's TabIndex, which the control uses as its identity
    ''' toward the host. PaintImg asks the host to redraw ShowPage after the image was wiped. Its
    ''' ThreadP is True only when nValue turned the page.
    ''' </summary>
    Public Event uctClick(ByVal uctNo As Integer)
    Public Event PaintError(ByVal ErNum As ERRORNUM)
    Public Event PaintFinish(ByVal Status As Boolean)
    Public Event PaintStart(ByVal Status As Boolean)
    Public Event RunStatChg(ByVal Status As Boolean, ByVal uctNo As Integer)
    Public Event SizeChange(ByVal Oki As Boolean, ByVal uctNo As Integer)
    Public Event PaintImg(ByVal ShowPage As Integer, ByVal NowPage As Integer, ByVal uctNo As Integer, ByVal ThreadP As Boolean)
    Public Event PaintPnt(ByVal Data As String, ByVal uctNo As Integer)

    ''' <summary>
    ''' Signatures for the Invoke helpers below, each of which re-enters itself on the control's own
    ''' thread.
    ''' </summary>
    Public Delegate Function AddImgCallBack() As Image
    Public Delegate Sub AddTxtCallBack(ByVal text As String)
    Public Delegate Sub AddTxtCallBacks(ByVal text As String, ByVal Index As Integer)
    Public Delegate Sub PicRefreshCallBack()
    Public Delegate Sub cmbAddNewCallBack()

    ''' <summary>
    ''' Result of AddPage: _nonAdd when B0 or B3 is off, _newPg for a fresh page, and _endPg once
    ''' MaxPage is reached.
    ''' </summary>
    Public Enum AddPg
        _nonAdd = 0
        _newPg = 1
        _endPg = 2
    End Enum
    ''' <summary>
    ''' Codes passed with PaintError. FullTime raises FullTimeEr for a value outside 1 to 24,
    ''' PaintPoint raises TimerCtEr when TimerCt falls outside one page, and Start raises SousaEr
    ''' when used before Load.
    ''' </summary>
    Public Enum ERRORNUM
        FullTimeEr = 1
        DataSetEr = 2
        BfEr = 3
        TimerCtEr = 4
        SousaEr = 5
    End Enum
    ''' <summary>
    ''' Values accepted by FullTime and stored in 長時; each member's value equals its number, and a
    ''' page then holds 長時*3600 samples.
    ''' </summary>
    Public Enum Cyouzi
        one = 1
        two = 2
        three = 3
        four = 4
        five = 5
        six = 6
        sevent = 7
        eight = 8
        nine = 9
        ten = 10
        eleven = 11
        twele = 12
        therteen = 13
        fourteen = 14
        fifteen = 15
        sixteen = 16
        seventeen = 17
        eightteen = 18
        nineteen = 19
        twenty = 20
        twentyone = 21
        twentytwo = 22
        twentytree = 23
        twentyfour = 24
    End Enum

    Private Colors(5) As Color

    'グラフ用パラメータ型式
    Structure GRAPH_PARA
        ''' <summary>
        ''' Holds everything the drawing code reads: label colours, scale range, axis texts, pen,
        ''' image geometry and the series mask.
        ''' </summary>
        Dim mlblColor As lblNameBackColor
        Dim mHani As HANI_SET
        Dim mText As GRAPH_TEXT
        Dim mPen As PEN_USE
        Dim mImage As IMAGE_PARA
        Dim mValue As Integer
        Dim mPMBt As Short
    End Structure

    ''' <summary>
    ''' Background of lblName while chkPaint is checked (ActiveColor) or unchecked; New sets them to
    ''' yellow-green and light grey.
    ''' </summary>
    Structure lblNameBackColor
        Dim ActiveColor As Color
        Dim UnactiveColor As Color
    End Structure

    ''' <summary>
    ''' 長時 must be 1..24, which FullTime enforces, and 当分 1..20. 小数点 indexes Header.arrTen to pick
    ''' the scale label format.
    ''' </summary>
    Structure HANI_SET
        ''' <summary>
        ''' 上限 and 下限 are the values plotted at the top and bottom edges of the image; picZikuCal
        ''' derives HScale from their difference, so they must differ.
        ''' </summary>
        Dim 上限 As Single
        Dim 下限 As Single
        Dim 小数点 As Integer
        Dim 当分 As Integer
        Dim 長時 As Integer
    End Structure

    Structure GRAPH_TEXT
        Dim Name As String
        Dim TTani As String
        Dim YTani As String
    End Structure

    ''' <summary>
    ''' Width and SmoothingMode are read by every drawing routine and apply to all six series alike.
    ''' </summary>
    Structure PEN_USE
        Dim Color As Color
        Dim Width As Single
        Dim SmoothingMode As Drawing2D.SmoothingMode
    End Structure

    ''' <summary>
    ''' picZikuCal fills Width, Height, WScale (pixels per sample), HScale (pixels per value unit)
    ''' and HanGM from the current picture box size.
    ''' </summary>
    Structure IMAGE_PARA
        Dim Width As Single
        Dim Height As Single
        Dim WScale As Single
        Dim HScale As Single
        Dim WScl0 As Single
        Dim HScl0 As Single
        Dim UpScl As Single
        Dim DnScl As Single
        Dim HanGM As Single
    End Structure

    ''' <summary>
    ''' Each scale property ignores a write of the current value. Repnt False stores the value
    ''' without the ZikuReCal relayout, so several settings can be changed and then laid out once.
    ''' </summary>
    <System.ComponentModel.DefaultValue(1420), _
     System.ComponentModel.RefreshProperties(System.ComponentModel.RefreshProperties.All)> _
    Public Property UpScale(Optional ByVal Repnt As Boolean = True) As Single
        Get
            UpScale = Graph.mHani.上限
        End Get
        Set(ByVal Value As Single)
            If Graph.mHani.上限 = Value Then Exit Property
            Graph.mHani.上限 = Value
            If Repnt Then
                ZikuReCal()
            End If
        End Set
    End Property

    Public Property DnScale(Optional ByVal Repnt As Boolean = True) As Single
        Get
            DnScale = Graph.mHani.下限
        End Get
        Set(ByVal Value As Single)
            If Graph.mHani.下限 = Value Then Exit Property
            Graph.mHani.下限 = Value
            If Repnt Then
                ZikuReCal()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Sets 小数点, the index into Header.arrTen that picks the format of the value labels.
    ''' </summary>
    Public WriteOnly Property Sst(Optional ByVal Repnt As Boolean = True) As Integer
        Set(ByVal Value As Integer)
            If Graph.mHani.小数点 = Value Then Exit Property
            Graph.mHani.小数点 = Value
            If Repnt Then
                ZikuReCal()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Number of value intervals: ZikuPaint draws this many horizontal grid lines, and 当分+1 value
    ''' labels are shown.
    ''' </summary>
    Public Property Toubun(Optional ByVal Repnt As Boolean = True) As Integer
        Get
            Toubun = Graph.mHani.当分
        End Get
        Set(ByVal Value As Integer)
            If Graph.mHani.当分 = Value Then Exit Property
            Graph.mHani.当分 = Value
            If Repnt Then
                ZikuReCal()
            End If
        End Set
    End Property

    'グラフパラメータ
    Public Graph As GRAPH_PARA
    ''' <summary>
    ''' Flag word built from the B constants. Code tests it with And against B0, B3 and B5.
    ''' </summary>
    Public GrpStat As Short

    ''' <summary>
    ''' Two-slot buffers, one per series: slot 0 holds the previous sample and slot 1 the newest.
    ''' They are strings, so a blank or non-numeric entry marks a gap.
    ''' </summary>
    Private DataBf0(1) As String
    Private DataBf1(1) As String
    Private DataBf2(1) As String
    Private DataBf3(1) As String
    Private DataBf4(1) As String
    Private DataBf5(1) As String
    ''' <summary>
    ''' Samples taken on the current page. Page 0 fills from 0 to 長時*3600; later pages restart at
    ''' 長時*1800 because each page repeats the second half of the page before.
    ''' </summary>
    Private TimerCt As Integer
    ''' <summary>
    ''' NowPage is the page being recorded and ShowPage the page on view. Both are zero-based, and
    ''' the page controls keep ShowPage within 0..NowPage.
    ''' </summary>
    Private NowPage As Integer
    Private ShowPage As Integer

    ''' <summary>
    ''' Pixel margins between pnlUp and picBox (pnu...), label widths and the label left offset, all
    ''' derived from the font height in the Font setter.
    ''' </summary>
    Friend pnuUp As Integer
    Friend pnuDn As Integer
    Friend pnuLeft As Integer
    Friend pnuRight As Integer
    Friend TW As Integer
    Friend YW As Integer
    Friend txtLeft As Integer
    Friend pndUp As Integer
    Friend pndDn As Integer
    Friend pndLeft As Integer
    Friend pndRight As Integer

    ''' <summary>
    ''' Initialised from the base font at construction and refreshed whenever the Font setter runs.
    ''' </summary>
    Friend FontName As String = MyBase.Font.Name
    Friend FontSize As Single = MyBase.Font.GetHeight

    Private lblName As Label
    Private lblTTaniN As Label
    Private lblYTaniN As Label
    Private chkPaint As CheckBox
    Private lblTTani() As Label
    Private lblYTani() As Label
    Private lblGMSn As Label
    Private lblGMSv As Label
    Private picBox As PictureBox
    Private pnlUp As Panel
    Private pnlDn As Panel
    Private bMap As Bitmap
    Private grbBox1 As GroupBox
    Private grbBox2 As GroupBox
    Private btnPgM() As Button
    Private cmbPgM As ComboBox
    Private btnChk As Button
    Private btnShow As Button
    Private pnUX0, pnUX1, pnUX2 As Single
    Private pnUY0, pnUY1, pnUY2 As Single
    Private pnDX0, pnDX1, pnDX2 As Single
    Private pnDY0, pnDY1, pnDY2 As Single
    ''' <summary>
    ''' Corners of picBox in pnlUp coordinates, set by picZikuCal: X0,Y0 top-left, X1,Y1 bottom-left
    ''' and X2,Y2 bottom-right. Every axis label is placed from these.
    ''' </summary>
    Private picX0, picX1, picX2 As Single
    Private picY0, picY1, picY2 As Single
    ''' <summary>
    ''' Lock taken with a short TryEnter by ZikuPaint, PaintPoint and PaintImage. Only one of them
    ''' draws on the picture box image at a time, and a caller that cannot get it within its timeout
    ''' gives up instead of waiting.
    ''' </summary>
    Private ObjBlock As New Object

    ''' <summary>
    ''' Child controls are created in Load, not here; until Load runs, most members check B0 and
    ''' return early.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Graph.mlblColor.ActiveColor = Color.YellowGreen
        Graph.mlblColor.UnactiveColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' Changing 長時 changes how many samples a page holds, so the recorded position is re-paged. The
    ''' position is counted in blocks of 1800 samples, mapped onto the new page length, and the
    ''' remainder is kept.
    ''' </summary>
    Public Property FullTime(Optional ByVal Repnt As Boolean = True) As Cyouzi
        Get
            Return CType(Graph.mHani.長時, Cyouzi)
        End Get
        Set(ByVal Value As Cyouzi)
            Dim AllHour, OldTime, ShowHour, Remain, Hour As Integer
            ' An out-of-range value is reported and replaced by 1, and the relayout below still
            ' runs when Repnt is True.
            If Value < 1 OrElse Value > 24 Then
                RaiseEvent PaintError(ERRORNUM.FullTimeEr)
                Graph.mHani.長時 = 1
            Else
                OldTime = Graph.mHani.長時
                If Graph.mHani.長時 = Value Then Exit Property
                Graph.mHani.長時 = Value
                ' Before Load there is nothing recorded, so only the value is stored.
                If (GrpStat And B0) = 0 Then Exit Property
                ' Page 0 starts at block 0, while page N starts its counter at 長時*1800, which is
                ' block 長時*(1+N). Example: 長時 2, NowPage 1 and TimerCt 5400 give Hour 1, Remain 0
                ' and AllHour 2*2+1 = 5.
                If NowPage = 0 Then
                    Hour = TimerCt \ 1800
                    Remain = TimerCt Mod 1800
                    AllHour = Hour
                    ShowHour = Hour
                Else
                    Hour = (TimerCt - OldTime * 1800) \ 1800
                    Remain = (TimerCt - OldTime * 1800) Mod 1800
                    AllHour = OldTime * (1 + NowPage) + Hour
                    ShowHour = OldTime * (1 + ShowPage) + Hour
                End If
                ' Remap for the new length Value. Continuing the example with Value 3: 5 < 6, so
                ' NowPage is 0 and TimerCt 9000. With AllHour 7 instead, NowPage is 7\3-1 = 1 and
                ' TimerCt is (1+3)*1800 = 7200, which is block 3+4 = 7 on page 1.
                If AllHour < 2 * Value Then
                    NowPage = 0
                    TimerCt = (AllHour Mod (2 * Value)) * 1800 + Remain
                Else
                    NowPage = AllHour \ Value - 1
                    TimerCt = ((AllHour Mod Value) + Value) * 1800 + Remain
                End If
                ' The page on view is remapped the same way from ShowHour; it needs no remainder.
                If ShowHour < 2 * Value Then
                    ShowPage = 0
                Else
                    ShowPage = ShowHour \ Value - 1
                End If
            End If
            If Repnt Then
                ZikuReCal()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The text properties only relabel and never relayout; Repnt False stores the text alone, and
    ''' Load or ZikuReCal shows it later.
    ''' </summary>
    Public Property grpName(Optional ByVal Repnt As Boolean = True) As String
        Get
            Return Graph.mText.Name
        End Get
        Set(ByVal Value As String)
            If Graph.mText.Name = Value Then Exit Property
            Graph.mText.Name = Value
            If Repnt Then
                lblName_Text(Value)
            End If
        End Set
    End Property

    Public Property grpTTani(Optional ByVal Repnt As Boolean = True) As String
        Get
            Return Graph.mText.TTani
        End Get
        Set(ByVal Value As String)
            If Graph.mText.TTani = Value Then Exit Property
            Graph.mText.TTani = Value
            If Repnt Then
                lblTTaniN_Text(Value)
            End If
        End Set
    End Property

    Public Property grpYTani(Optional ByVal Repnt As Boolean = True) As String
        Get
            Return Graph.mText.YTani
        End Get
        Set(ByVal Value As String)
            If Graph.mText.YTani = Value Then Exit Property
            Graph.mText.YTani = Value
            If Repnt Then
                lblYTaniN_Text(Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Index 0 to 5 selects a series; a larger index reads Nothing and ignores writes. A changed
    ''' colour calls ZikuReCal directly, with no Repnt option.
    ''' </summary>
    Public Property pColor(ByVal Index As Integer) As Color
        Get
            If Index <= 5 Then
                Return Colors(Index)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As Color)
            If Index > 5 Then Exit Property
            If Colors(Index) = Value Then Exit Property
            Colors(Index) = Value
            ZikuReCal()
        End Set
    End Property

    ''' <summary>
    ''' The new width is used from the next drawing on; with Repnt, ZikuReCal wipes the image so the
    ''' host redraws in the new width.
    ''' </summary>
    Public WriteOnly Property pWidth(Optional ByVal Repnt As Boolean = True) As Single
        Set(ByVal Value As Single)
            If Graph.mPen.Width = Value Then Exit Property
            Graph.mPen.Width = Value
            If Repnt Then
                ZikuReCal()
            End If
        End Set
    End Property

    Public WriteOnly Property pSmooth(Optional ByVal Repnt As Boolean = True) As Drawing2D.SmoothingMode
        Set(ByVal Value As Drawing2D.SmoothingMode)
            If Graph.mPen.SmoothingMode = Value Then Exit Property
            Graph.mPen.SmoothingMode = Value
            If Repnt Then
                ZikuReCal()
            End If
        End Set
    End Property

    Public ReadOnly Property ShowPg() As Integer
        Get
            Return ShowPage
        End Get
    End Property

    Public ReadOnly Property NowPg() As Integer
        Get
            Return NowPage
        End Get
    End Property

    ''' <summary>
    ''' Stores the series mask, then, once loaded, wipes the image to the grid and raises PaintImg
    ''' so the host redraws the shown page with the newly enabled series.
    ''' </summary>
    Public WriteOnly Property PMBt() As Short
        Set(ByVal Value As Short)
            If Graph.mPMBt = Value Then Exit Property
            Graph.mPMBt = Value
            If (GrpStat And B0) = 0 Then Exit Property
            ZikuPaint()
            RaiseEvent PaintImg(ShowPage, NowPage, Me.TabIndex, False)
        End Set
    End Property

    ''' <summary>
    ''' This and the similar helpers below update one child control. When called from a thread other
    ''' than the one that owns it, each re-calls itself through Invoke, which waits for the UI
    ''' thread to run the update.
    ''' </summary>
    Private Sub lblName_Text(ByVal text As String)
        If lblName.InvokeRequired Then
            Dim d As New AddTxtCallBack(AddressOf lblName_Text)
            Me.Invoke(d, New Object() {text})
        Else
            lblName.Text = text
        End If
    End Sub

    Private Sub lblTTaniN_Text(ByVal text As String)
        If lblTTaniN.InvokeRequired Then
            Dim d As New AddTxtCallBack(AddressOf lblTTaniN_Text)
            Me.Invoke(d, New Object() {text})
        Else
            lblTTaniN.Text = text
        End If
    End Sub

    Private Sub lblYTaniN_Text(ByVal text As String)
        If lblYTaniN.InvokeRequired Then
            Dim d As New AddTxtCallBack(AddressOf lblYTaniN_Text)
            Me.Invoke(d, New Object() {text})
        Else
            lblYTaniN.Text = text
        End If
    End Sub

    ''' <summary>
    ''' Index must name a label created in Load, which for lblTTani means 0 to 20.
    ''' </summary>
    Private Sub lblTTanis_Text(ByVal text As String, ByVal Index As Integer)
        If lblTTani(Index).InvokeRequired Then
            Dim d As New AddTxtCallBacks(AddressOf lblTTanis_Text)
            Me.Invoke(d, New Object() {text, Index})
        Else
            lblTTani(Index).Text = text
        End If
    End Sub

    ''' <summary>
    ''' Index must name a label created in Load, which for lblYTani means 0 to 12.
    ''' </summary>
    Private Sub lblYTanis_Text(ByVal text As String, ByVal Index As Integer)
        If lblYTani(Index).InvokeRequired Then
            Dim d As New AddTxtCallBacks(AddressOf lblYTanis_Text)
            Me.Invoke(d, New Object() {text, Index})
        Else
            lblYTani(Index).Text = text
        End If
    End Sub

    Private Sub lblGMSn_Text(ByVal text As String)
        If lblGMSn.InvokeRequired Then
            Dim d As New AddTxtCallBack(AddressOf lblGMSn_Text)
            Me.Invoke(d, New Object() {text})
        Else
            lblGMSn.Text = text
        End If
    End Sub

    Private Function picImg() As Image
        Return picBox.Image
    End Function

    ''' <summary>
    ''' Returns the bitmap that ZikuPaint, PaintPoint and PaintImage draw into.
    ''' </summary>
    Private Function picBox_Image() As Image
        If picBox.InvokeRequired Then
            Dim d As New AddImgCallBack(AddressOf picBox_Image)
            picBox.Invoke(d)
        Else
            Return picBox.Image
        End If
        Return picBox.Image
    End Function

    ''' <summary>
    ''' Lines are drawn straight into the image, so they appear only after this refresh; it is
    ''' marshalled like the label helpers.
    ''' </summary>
    Private Sub picBox_Refresh()
        If picBox.InvokeRequired Then
            Dim d As New PicRefreshCallBack(AddressOf picBox_Refresh)
            picBox.Invoke(d)
        Else
            picBox.Refresh()
        End If
    End Sub

    Private Sub lblGMSv_Text(ByVal text As String)
        If lblGMSv.InvokeRequired Then
            Dim d As New AddTxtCallBack(AddressOf lblGMSv_Text)
            Me.Invoke(d, New Object() {text})
        Else
            lblGMSv.Text = text
        End If
    End Sub

    Private Sub cmbPgM_AddText(ByVal text As String)
        If cmbPgM.InvokeRequired Then
            Dim d As New AddTxtCallBack(AddressOf cmbPgM_AddText)
            Me.Invoke(d, New Object() {text})
        Else
            cmbPgM.Items.Add(text)
        End If
    End Sub

    Private Sub cmbPgM_Text(ByVal text As String)
        If cmbPgM.InvokeRequired Then
            Dim d As New AddTxtCallBack(AddressOf cmbPgM_Text)
            Me.Invoke(d, New Object() {text})
        Else
            cmbPgM.Text = text
        End If
    End Sub

    Private Sub cmbPgM_ReAdd()
        If cmbPgM.InvokeRequired Then
            Dim d As New cmbAddNewCallBack(AddressOf cmbPgM_ReAdd)
            Me.Invoke(d)
        Else
            Dim sFrom As String
            Dim sTo As String
            Dim WorkPnt As Integer
            cmbPgM.Items.Clear()
            cmbPgM.Text = ""
            ' Page 0 is added unconditionally, so the list never ends up empty.
            cmbPgM.Items.Add(My.Resources.uctmsg004 & Format(1, "") & " (0" & lblYTaniN.Text & _
            " " & My.Resources.uctmsg005 & " " & (60 * Graph.mHani.長時).ToString & lblYTaniN.Text & ")")
            If NowPage = 0 Then
                cmbPgM.SelectedIndex = 0
                Exit Sub
            End If
            For I As Integer = 1 To NowPage
                WorkPnt = I * 6 * 5 * Graph.mHani.長時
                sFrom = WorkPnt.ToString
                WorkPnt = (12 + I * 6) * 5 * Graph.mHani.長時
                sTo = WorkPnt.ToString
                cmbPgM.Items.Add(My.Resources.uctmsg004 & Format(I + 1, "") & " (" & sFrom & lblYTaniN.Text & " " & _
                My.Resources.uctmsg005 & " " & sTo & lblYTaniN.Text & ")")
            Next
            ' Setting SelectedIndex fires cmbPgM_SelectedIndexChanged; for a page other than the
            ' first or last that handler calls ShowPageChange, which wipes the image and raises
            ' PaintImg.
            cmbPgM.SelectedIndex = ShowPage
        End If
    End Sub

    ''' <summary>
    ''' Each accepted write counts one sample: it advances TimerCt and opens a new page when the
    ''' current one is full, puts the six comma-separated values of Value into the DataBf buffers,
    ''' draws them with PaintPoint and raises PaintPnt with HData and the values. It only acts while
    ''' both B0 (set at the end of Load) and B3 (set by Start) are on.
    ''' </summary>
    Public WriteOnly Property nValue(ByVal HData As String) As String
        Set(ByVal Value As String)

            If (GrpStat And (B0 Or B3)) <> (B0 Or B3) Then
                Exit Property
            End If

            Dim wTimer As Integer
            Dim sFrom As String
            Dim sTo As String

            ' wTimer is the half-page start that the counter takes after a page turn.
            wTimer = Graph.mHani.長時 * 1800
            ' A page holds 長時*3600 samples. At that count the page turns before this sample is
            ' stored, so the sample lands at 長時*1800+1 on the new page.
            If TimerCt >= Graph.mHani.長時 * 3600 Then
                NowPage = IIf(NowPage > 999, 0, NowPage + 1)
                ' The view follows the new page only when it was showing the latest one; a user
                ' looking at an older page stays there.
                If ShowPage = NowPage - 1 Then
                    ShowPage = NowPage
                End If
                TimerCt = wTimer
                ' Once NowPage reaches MaxPage, recording stops by clearing B3 and this sample is
                ' dropped before the counter or buffers change.
                Select Case AddPage(CShort(NowPage))
                    Case AddPg._endPg
                        GrpStat = GrpStat And Not B3
                        NowPage = 0
                        RaiseEvent PaintFinish(True)
                        Exit Property
                    Case AddPg._newPg
                        Dim WorkPnt As Integer

                        ' Same range formula as cmbPgM_ReAdd; for 長時 1 and NowPage 3 the new entry
                        ' reads 90 to 150.
                        WorkPnt = NowPage * 6 * 5 * Graph.mHani.長時
                        sFrom = WorkPnt.ToString
                        WorkPnt = (12 + NowPage * 6) * 5 * Graph.mHani.長時
                        sTo = WorkPnt.ToString
                        cmbPgM_AddText(My.Resources.uctmsg004 & Format(NowPage + 1, "") & " (" & sFrom & lblYTaniN.Text & " " & _
                        My.Resources.uctmsg005 & " " & sTo & lblYTaniN.Text & ")")

                        ' Only when the new page is on view are its time labels remade and the
                        ' image wiped. PaintImg with ThreadP True then lets the host redraw the
                        ' samples the new page already covers.
                        If ShowPage >= NowPage - 1 Then
                            lblTimeMake(CShort(NowPage))
                            ZikuPaint()
                            RaiseEvent PaintImg(ShowPage, NowPage, TabIndex, True)
                        End If
                End Select
            End If
            ' Counted after any page turn, so the first sample after Start has TimerCt 1, which
            ' PaintPoint draws as a single dot at x = 0.
            TimerCt = TimerCt + 1

            ' Slot 1 moves to slot 0 and takes the new value; a missing value is a gap.
            Dim sData() As String = Split(Value, ",")
            ' The jagged array holds references to the six DataBf arrays, so writing Bfs(I)
            ' updates the fields themselves.
            Dim Bfs()() As String = {DataBf0, DataBf1, DataBf2, DataBf3, DataBf4, DataBf5}
            For I As Integer = 0 To 5
                Bfs(I)(0) = Bfs(I)(1)
                ' Fewer than six values leave the remaining series blank, which draws as a gap;
                ' values past the sixth are ignored.
                Bfs(I)(1) = IIf(I <= sData.GetUpperBound(0), sData(I), "")
            Next
            PaintPoint()
            ' Raised after PaintPoint whether or not it got the lock, so the host receives every
            ' accepted sample with HData in front.
            RaiseEvent PaintPnt(HData & "," & Value, Me.TabIndex)

        End Set
    End Property

    Public Sub PaintImage(ByVal ZenBff() As String, Optional ByVal StartPoint As Integer = 0)

        Dim Amount As Integer = CInt((ZenBff.GetUpperBound(0) + 1) / 6)

        Dim ZenFilo(Amount - 1) As String

        ' Gives up after 50 ms if another routine is drawing; returning here needs no cleanup
        ' because neither the lock nor the Graphics exists yet.
        If Threading.Monitor.TryEnter(ObjBlock, 50) = False Then Exit Sub

        Dim g1 As Graphics = Graphics.FromImage(picBox_Image())
        g1.SmoothingMode = Graph.mPen.SmoothingMode
        Dim MyPen As Pen

        Try

            For I As Integer = 0 To 5
                If (Graph.mPMBt And (2 ^ I)) = 0 Then GoTo Nexts1

                Array.Copy(ZenBff, Amount * I, ZenFilo, 0, Amount)
                If IsNothing(ZenFilo) Then Exit Sub

                MyPen = New Pen(Colors(I), Graph.mPen.Width)

                Dim WorkBase As Single
                Dim WorkPnt As Single
                Dim tX(ZenFilo.GetUpperBound(0)) As Single
                Dim pX(ZenFilo.GetUpperBound(0)) As Single
                Dim tY(ZenFilo.GetUpperBound(0)) As Single
                Dim pY(ZenFilo.GetUpperBound(0)) As Single

                ' Each J from 1 builds one segment from sample J-1 to sample J. A sample whose
                ' predecessor is not numeric becomes a zero-length segment at its own point, so a
                ' gap is not bridged. DoEvents lets the form process messages during a long
                ' redraw.
                For J As Integer = 0 To ZenFilo.GetUpperBound(0)
                    Application.DoEvents()
                    If J = 0 Then GoTo Nexts
                    If IsNumeric(ZenFilo(J)) Then

                        If Not IsNumeric(ZenFilo(J - 1)) Then
                            pX(J) = Graph.mImage.WScale * (J + StartPoint)
                            tX(J) = pX(J)
                            WorkPnt = CSng(ZenFilo(J)) - Graph.mHani.下限
                            ' Values map linearly with 下限 at the bottom. With Height 200, 上限 100
                            ' and 下限 0, HScale is 2, and value 25 lands at y = 200 - 25*2 = 150.
                            pY(J) = Graph.mImage.Height - WorkPnt * Graph.mImage.HScale
                            tY(J) = pY(J)
                        Else
                            tX(J) = Graph.mImage.WScale * (J + StartPoint - 1)
                            WorkBase = CSng(ZenFilo(J - 1)) - Graph.mHani.下限
                            tY(J) = Graph.mImage.Height - WorkBase * Graph.mImage.HScale
                            pX(J) = Graph.mImage.WScale * (J + StartPoint)
                            WorkPnt = CSng(ZenFilo(J)) - Graph.mHani.下限
                            pY(J) = Graph.mImage.Height - WorkPnt * Graph.mImage.HScale
                        End If
                    End If

                    ' Values outside 下限..上限 are clamped to the image edge instead of being drawn
                    ' off the bitmap.
                    tY(J) = Math.Min(Graph.mImage.Height, Math.Max(0, tY(J)))
                    pY(J) = Math.Min(Graph.mImage.Height, Math.Max(0, pY(J)))

Nexts:          Next

                ' Lines are drawn in a second pass, once every coordinate of the series is known.
                For J As Integer = 1 To ZenFilo.GetUpperBound(0)
                    Application.DoEvents()
                    g1.DrawLine(MyPen, tX(J), tY(J), pX(J), pY(J))
                Next
                MyPen.Dispose()

Nexts1:     Next

            picBox_Refresh()

        Finally

            ' The Finally block disposes the Graphics, raises PaintFinish and releases the lock
            ' even when a series ends the method early.
            g1.Dispose()
            RaiseEvent PaintFinish(True)
            Threading.Monitor.Exit(ObjBlock)

        End Try

    End Sub

    Private Sub GraphCal()

    End Sub

    ''' <summary>
    ''' Draws just the newest segment of each enabled series, from DataBf slot 0 to slot 1, which
    ''' are the samples at TimerCt-2 and TimerCt-1. Live plotting therefore costs one line per
    ''' series per sample. Example: Width 720 and 長時 1 give WScale 0.2, and TimerCt 11 draws from x
    ''' = 1.8 to x = 2.0.
    ''' </summary>
    Private Sub PaintPoint()

        Dim g1 As Graphics

        ' Waits at most 20 ms. When busy, this segment is not drawn; it shows up only when the
        ' page is redrawn through PaintImage.
        If Threading.Monitor.TryEnter(ObjBlock, 20) = False Then Exit Sub
        g1 = Graphics.FromImage(picBox_Image())

        g1.SmoothingMode = Graph.mPen.SmoothingMode
        Dim MyPen As Pen
        Try
            ' Nothing is drawn unless recording (B3) is on.
            If (GrpStat And (B3)) Then
                ' TimerCt must lie between 1 and one page plus one. Otherwise PaintError reports
                ' TimerCtEr, and the Finally block still releases the lock.
                If TimerCt < 1 Or TimerCt > (Graph.mHani.長時 * 3600 + 1) Then
                    RaiseEvent PaintError(ERRORNUM.TimerCtEr)
                    Exit Sub
                End If

                Dim zData(1) As String
                For I As Integer = 0 To 5

                    If (Graph.mPMBt And (2 ^ I)) = 0 Then GoTo Nexts

                    MyPen = New Pen(Colors(I), Graph.mPen.Width)

                    ' Clone copies the series buffer, which nValue shifts again on the next
                    ' sample.
                    If I = 0 Then
                        zData = DataBf0.Clone
                    End If
                    If I = 1 Then
                        zData = DataBf1.Clone
                    End If
                    If I = 2 Then
                        zData = DataBf2.Clone
                    End If
                    If I = 3 Then
                        zData = DataBf3.Clone
                    End If
                    If I = 4 Then
                        zData = DataBf4.Clone
                    End If
                    If I = 5 Then
                        zData = DataBf5.Clone
                    End If

                    Dim WorkPnt As Single
                    Dim WorkBase As Single
                    Dim XBase, YBase As Single
                    Dim XNow, YNow As Single
                    ' The first sample of a run has no predecessor and draws a zero-length segment
                    ' at x = 0.
                    If TimerCt = 1 Then

                        If IsNumeric(zData(1)) Then
                            XBase = 0
                            XNow = XBase
                            WorkPnt = CSng(zData(1)) - Graph.mHani.下限
                            YBase = Graph.mImage.Height - WorkPnt * Graph.mImage.HScale
                            YNow = YBase
                        End If
                    Else
                        If IsNumeric(zData(1)) Then
                            ' After a gap (a non-numeric previous slot) the segment collapses to
                            ' the new point, so the gap stays open.
                            If Not IsNumeric(zData(0)) Then
                                XNow = Graph.mImage.WScale * (TimerCt - 1)
                                XBase = XNow
                                WorkPnt = CSng(zData(1)) - Graph.mHani.下限
                                YNow = Graph.mImage.Height - WorkPnt * Graph.mImage.HScale
                                YBase = YNow
                            Else
                                XBase = Graph.mImage.WScale * (TimerCt - 2)
                                WorkBase = CSng(zData(0)) - Graph.mHani.下限
                                YBase = Graph.mImage.Height - WorkBase * Graph.mImage.HScale
                                XNow = Graph.mImage.WScale * (TimerCt - 1)
                                WorkPnt = CSng(zData(1)) - Graph.mHani.下限
                                YNow = Graph.mImage.Height - WorkPnt * Graph.mImage.HScale
                            End If
                        End If
                    End If
                    YBase = Math.Min(Graph.mImage.Height, Math.Max(0, YBase))
                    YNow = Math.Min(Graph.mImage.Height, Math.Max(0, YNow))

                    g1.DrawLine(MyPen, XBase, YBase, XNow, YNow)
Nexts:          Next
                picBox_Refresh()
            End If
        Finally

            g1.Dispose()
            Threading.Monitor.Exit(ObjBlock)

        End Try

    End Sub


    ''' <summary>
    ''' Decides what nValue does at a page turn. NewPage is the page number already advanced by
    ''' nValue.
    ''' </summary>
    Private Function AddPage(ByVal NewPage As Short) As AddPg

        If (GrpStat And (B0 Or B3)) <> (B0 Or B3) Then
            Return AddPg._nonAdd
        End If

        If NewPage = MaxPage Then
            Return AddPg._endPg
        Else
            Return AddPg._newPg
        End If

    End Function


    ''' <summary>
    ''' Writes the page number (Page+1) and the 13 time labels for a page. Label J shows
    ''' (J+6*Page)*5*長時, so page 1 with 長時 1 reads 30, 35 and so on up to 90.
    ''' </summary>
    Private Sub lblTimeMake(ByVal Page As Short)

        lblGMSv_Text((Page + 1).ToString)
        For J As Integer = 0 To 12
            lblYTanis_Text(CStr((J + (Page * 6)) * 5 * Graph.mHani.長時), J)
        Next

    End Sub

    ''' <summary>
    ''' Reading gives the latest page. Writing moves the view to Value, capped at the latest page,
    ''' and shows that page as the page buttons do. ShowPage is updated before the guard is
    ''' checked.
    ''' </summary>
    Public Property Check() As Short

        Get
            Return NowPage
        End Get
        Set(ByVal Value As Short)

            ShowPage = System.Math.Min(NowPage, Value)
            lblName.Text = CStr(ShowPage)
            ' B5 is set only while ShowPageChange below runs. A write that arrives meanwhile, for
            ' example from an event handled during DoEvents, shows "loi" and leaves the redraw to
            ' the call in progress.
            If (GrpStat And B5) Then
                lblName.Text = "loi"
                Exit Property
            End If
            Application.DoEvents()
            GrpStat = GrpStat Or B5
            ShowPageChange()
            GrpStat = GrpStat And Not B5
        End Set

    End Property

    ''' <summary>
    ''' The getter reports bit B3. Setting either value before Load raises SousaEr. Setting True
    ''' also resets the counters, page labels, page list and grid through Clear; setting False only
    ''' clears B3 and keeps the recorded pages.
    ''' </summary>
    Public Property Start() As Boolean

        Get
            ' True while recording; nValue accepts samples only while this and B0 are set.
            Return (GrpStat And B3) = B3
        End Get
        Set(ByVal Value As Boolean)
            If (GrpStat And B0) = 0 Then
                RaiseEvent PaintError(ERRORNUM.SousaEr)
            Else
                If Value = True Then
                    GrpStat = GrpStat Or B3
                    Clear()
                Else
                    GrpStat = GrpStat And Not B3
                End If
                ' The refresh runs for both True and False once the control is loaded.
                picBox_Refresh()
            End If
        End Set

    End Property

    ''' <summary>
    ''' Before Load this does nothing. Afterwards it sets chkPaint, whose CheckedChanged handler
    ''' wipes the image when unchecked and raises RunStatChg.
    ''' </summary>
    Public WriteOnly Property checkPaint() As Boolean
        Set(ByVal Value As Boolean)

            If (GrpStat And B0) = 0 Then
                Exit Property
            End If
            chkPaint.Checked = Value

        End Set
    End Property

    ''' <summary>
    ''' Wipes the image to the bare grid and shows the result at once, without asking the host to
    ''' redraw.
    ''' </summary>
    Private Sub GamenClr()

        ZikuPaint()
        picBox_Refresh()

    End Sub

    ''' <summary>
    ''' Resets the run to page 0 at count 0, relabels the time axis, rebuilds the page list and
    ''' wipes the image. The counters are zeroed first because lblTimeMake and cmbPgM_ReAdd read
    ''' ShowPage and NowPage.
    ''' </summary>
    Private Sub Clear()

        TimerCt = 0
        NowPage = 0
        ShowPage = 0
        lblTimeMake(CShort(ShowPage))
        cmbPgM_ReAdd()
        ZikuPaint()

    End Sub


    Public Overrides Property Font() As Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal vNewValue As Font)

            MyBase.Font = vNewValue
            FontName = MyBase.Font.Name
            FontSize = MyBase.Font.GetHeight

            ' Margins follow the font height: FontSize 12 gives TW 42, pnuUp 27, pnuDn 38, pnuLeft
            ' 49 and pnuRight 48. They take effect only at the next Load, resize or ZikuReCal;
            ' this setter does not move controls.
            TW = FontSize * 3.5
            YW = FontSize * 2
            txtLeft = 2
            pnuUp = FontSize + 15
            pnuDn = FontSize + 20 + FontSize / 2
            pnuLeft = txtLeft + TW + 5
            pnuRight = FontSize * 4

            ' Before Load the child labels do not exist yet, so only the margins are stored.
            If (GrpStat And B0) = 0 Then
                Exit Property
            End If

            pndUp = CInt(FontSize)
            pndDn = CInt(FontSize)
            pndLeft = CInt(FontSize)
            pndRight = CInt(FontSize)

            lblName.Font = New Font(FontName, FontSize + 6, FontStyle.Bold)

            lblTTaniN.Font = New Font(FontName, FontSize)
            lblYTaniN.Font = New Font(FontName, FontSize)

            ' The loop stops at the first missing label, since lblTTani has one more slot than the
            ' labels Load creates.
            For I As Integer = 0 To lblTTani.Length - 1
                If lblTTani(I) Is Nothing Then Exit For
                lblTTani(I).Font = New Font(FontName, FontSize)
            Next I
            For I As Integer = 0 To lblYTani.Length - 1
                If lblYTani(I) Is Nothing Then Exit For
                lblYTani(I).Font = New Font(FontName, FontSize)
            Next I

        End Set
    End Property

    ''' <summary>
    ''' On disposal the process-wide current drive and directory are switched to the application
    ''' folder. Then every file under its Graph subfolder, subfolders included, is deleted while the
    ''' folders remain. If there is no Graph folder, nothing is deleted.
    ''' </summary>
    Private Sub uctChk_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

        ChDrive(My.Application.Info.DirectoryPath)
        ChDir(My.Application.Info.DirectoryPath)
        If Dir("Graph", FileAttribute.Directory) = "" Then
            Exit Sub
        End If
        Dim DirPath As String
        DirPath = My.Application.Info.DirectoryPath & "\Graph"

        For Each files As String In My.Computer.FileSystem.GetFiles _
            (DirPath, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
            My.Computer.FileSystem.DeleteFile(files)
        Next files

    End Sub

    ''' <summary>
    ''' Builds the whole control tree in code. The order matters: lblName and pnlUp come first, then
    ''' picBox, then picZikuCal, whose corner values position every axis label created after it.
    ''' pnlDn comes last because its height is whatever pnlUp leaves.
    ''' </summary>
    Private Sub uctChk_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.SuspendLayout()

        lblName = New System.Windows.Forms.Label
        With lblName
            .Name = "lblName"
            ' lblName is created with zero size and hidden, so its Height adds nothing to the
            ' panel offsets computed from it.
            .Height = 0
            .Width = 0
            .Font = New Font(FontName, FontSize + 6, FontStyle.Bold)
            .ForeColor = Color.Red
            .Location = New System.Drawing.Point(0, 0)
            .Text = Graph.mText.Name
            .TextAlign = ContentAlignment.MiddleCenter
            .BorderStyle = BorderStyle.None
            .Visible = False
        End With
        Me.Controls.Add(lblName)
        AddHandler lblName.Click, AddressOf lblName_Click

        chkPaint = New System.Windows.Forms.CheckBox
        With chkPaint
            .Name = "chkPaint"
            .Text = My.Resources.uctmsg009
            .Height = 0
            .Width = 0
            .Location = New System.Drawing.Point(0, 0)
            .Font = New Font(FontName, CSng(IIf(FontSize > 10, FontSize, FontSize + 3)))
            .ForeColor = Color.Black
            .Visible = False
        End With
        ' chkPaint sits inside lblName, so it stays hidden with its parent.
        lblName.Controls.Add(chkPaint)
        AddHandler chkPaint.CheckedChanged, AddressOf chkPaint_CheckedChanged

        pnlUp = New Panel
        With pnlUp
            .Name = "pnlUp"
            ' The graph panel takes the whole height except five font heights, which are left for
            ' the lower panel.
            .Height = Me.Height - lblName.Height - FontSize * 5
            .Width = Me.Width
            .AutoScroll = False
            .Location = New System.Drawing.Point(0, lblName.Height + 1)
            .BorderStyle = BorderStyle.None
        End With
        Me.Controls.Add(pnlUp)
        pnlUpZiku()

        picBox = New System.Windows.Forms.PictureBox

        With picBox
            .Name = "picBox"
            .BackColor = Color.White
            .BorderStyle = BorderStyle.None
            .Height = pnlUp.Height - (pnuUp + pnuDn)
            .Width = pnlUp.Width - (pnuLeft + pnuRight)
            ' picBox gets a clone of a blank bitmap and the original is disposed; all drawing goes
            ' into the clone through picBox.Image.
            bMap = New Bitmap(.Width, .Height)
            .Image = bMap.Clone
            .Location = New Point(pnuLeft, pnuUp)
            .Visible = True
        End With
        pnlUp.Controls.Add(picBox)
        bMap.Dispose()
        AddHandler picBox.Paint, AddressOf picBox_Paint
        AddHandler picBox.Click, AddressOf picBox_Click

        picZikuCal()

        lblGMSn = New System.Windows.Forms.Label
        With lblGMSn
            .Name = "lblGMSn"
            .Text = My.Resources.uctmsg004
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleRight
            .Location = New System.Drawing.Point(picX2 - FontSize * 7.8, _
                                                 picY0 - FontSize * 1.4)
        End With
        pnlUp.Controls.Add(lblGMSn)

        lblGMSv = New System.Windows.Forms.Label
        With lblGMSv
            .Name = "lblGMSv"
            .Height = FontSize + 4
            .Width = FontSize * 4
            .AutoSize = False
            .BorderStyle = BorderStyle.Fixed3D
            .BackColor = Color.White
            .Text = Format((ShowPage + 1).ToString, "")
            .TextAlign = ContentAlignment.MiddleRight
            .Location = New System.Drawing.Point(picX2 - FontSize * 4, _
                                                 picY0 - FontSize * 1.4)
        End With
        pnlUp.Controls.Add(lblGMSv)

        lblTTaniN = New Label
        With lblTTaniN
            .Name = "lblTTaniN"
            .AutoSize = True
            .Location = New System.Drawing.Point(picX0, picY0 - FontSize * 1.2)
            .Text = Graph.mText.TTani
            .TextAlign = ContentAlignment.MiddleLeft
        End With
        pnlUp.Controls.Add(lblTTaniN)
        lblYTaniN = New System.Windows.Forms.Label
        With lblYTaniN
            .Name = "lblYTaniN"
            .AutoSize = True
            .Location = New System.Drawing.Point(picX2 + FontSize / 2, picY2 - FontSize)
            .Text = Graph.mText.YTani
            .TextAlign = ContentAlignment.MiddleLeft
        End With
        pnlUp.Controls.Add(lblYTaniN)

        ' There are 22 slots for up to 21 value labels (当分 up to 20); only labels 0..当分 are shown,
        ' evenly spaced down the image.
        lblTTani = New System.Windows.Forms.Label(21) {}
        For J As Short = 0 To 20
            lblTTani(J) = New System.Windows.Forms.Label
            With lblTTani(J)
                .Name = "lblTTani" & Format(J, "00")
                .Height = FontSize + 4
                .Width = TW
                .Location = New System.Drawing.Point(0, 0)
                .TextAlign = ContentAlignment.MiddleRight
                .Visible = False
            End With
            pnlUp.Controls.Add(lblTTani(J))
        Next

        ' Value labels run from 上限 at the top to 下限 at the bottom in linear steps: 上限 100, 下限 0
        ' and 当分 4 give 100, 75, 50, 25 and 0.
        For i As Short = 0 To CShort(Graph.mHani.当分)
            With lblTTani(i)
                .Location = New System.Drawing.Point(txtLeft, _
                                                     picY0 - (FontSize + 4) / 2 + (picY1 - picY0) * i / Graph.mHani.当分)
                If i = 0 Then
                    .Text = Format(Graph.mHani.上限, Header.arrTen(Graph.mHani.小数点))
                ElseIf i = Graph.mHani.当分 Then
                    .Text = Format(Graph.mHani.下限, Header.arrTen(Graph.mHani.小数点))
                Else
                    .Text = Format(Graph.mHani.上限 - ((Graph.mHani.上限 - Graph.mHani.下限) * i / Graph.mHani.当分), Header.arrTen(Graph.mHani.小数点))
                End If
                .Visible = True
            End With
        Next

        Dim fg As Single
        lblYTani = New System.Windows.Forms.Label(13) {}
        ' The 13 time labels sit at twelfths of the image width. Odd labels drop one line lower so
        ' neighbours do not overlap, and fg shifts all but the first label left toward its tick.
        For J As Short = 0 To 12
            If J = 0 Then
                fg = 0
            ElseIf J = 1 Then
                fg = FontSize / 2
            Else
                fg = FontSize
            End If
            lblYTani(J) = New System.Windows.Forms.Label
            With lblYTani(J)
                .Name = "lblYTani" & Format(J, "00")
                .AutoSize = True
                .Location = New System.Drawing.Point(picX1 - fg + (picBox.Width * J / 12), _
                picY1 + FontSize / 2 + (J Mod 2) * (FontSize + 2))
                .TextAlign = ContentAlignment.MiddleLeft
                ' Initial texts are those of page 0: J*5*長時, from 0 up to 60*長時.
                .Text = (J * 5 * Graph.mHani.長時).ToString
                .Visible = True
            End With
            pnlUp.Controls.Add(lblYTani(J))
        Next

        pnlDn = New Panel
        With pnlDn
            .Name = "pnlDn"
            .Height = Me.Height - lblName.Height - pnlUp.Height - 4
            .Width = Me.Width
            .AutoScroll = False
            .Location = New System.Drawing.Point(0, Me.Height - pnlDn.Height)
        End With
        Me.Controls.Add(pnlDn)
        AddHandler pnlDn.Paint, AddressOf pnlDn_Paint

        grbBox1 = New GroupBox
        With grbBox1
            .Name = "grbBox1"
            .Height = pnlDn.Height - FontSize * 1.5
            .Width = pnlDn.Width / 3 + FontSize * 2
            .Location = New Point(FontSize * 5, _
                                  (pnlDn.Height / 2) - (.Height / 1.7))
            .ForeColor = Color.Black
            .Text = My.Resources.uctmsg001
        End With
        pnlDn.Controls.Add(grbBox1)

        cmbPgM = New ComboBox
        With cmbPgM
            .Name = "cmbPgM"
            .Height = FontSize * 1.5
            .Width = grbBox1.Width - FontSize * 2
            .Location = New Point((grbBox1.Width - .Width) / 2, _
                                  (grbBox1.Height - .Height) / 2 + 4)
        End With
        grbBox1.Controls.Add(cmbPgM)
        AddHandler cmbPgM.SelectedIndexChanged, AddressOf cmbPgM_SelectedIndexChanged
        AddHandler cmbPgM.Click, AddressOf cmbPgM_Click
        ' The first page entry reads its end time from lblYTani(12).Text, so the time labels must
        ' exist before this line.
        cmbPgM_AddText(My.Resources.uctmsg004 & Format(1, "") & " (0" & lblYTaniN.Text & " " & _
        My.Resources.uctmsg005 & " " & lblYTani(12).Text & lblYTaniN.Text & ")")
        cmbPgM.SelectedIndex = 0

        grbBox2 = New GroupBox
        With grbBox2
            .Name = "grbBox2"
            .Height = pnlDn.Height - FontSize
            If pnlDn.Width < 360 Then
                .Width = 100
            Else
                .Width = 180
            End If
            .Text = ""
            .Location = New Point(FontSize * 15 + grbBox1.Width, _
                                  (pnlDn.Height / 2) - (.Height / 1.7))
        End With
        pnlDn.Controls.Add(grbBox2)

        Dim k As Short
        ' Five slots hold four buttons: first page, back, next and latest. Each button's TabIndex
        ' equals its index, which the click and mouse handlers read from sender to tell them
        ' apart.
        btnPgM = New System.Windows.Forms.Button(4) {}
        For J As Short = 0 To 3
            btnPgM(J) = New System.Windows.Forms.Button
            With btnPgM(J)
                .Name = "btnPgM" & Format(J, "00")
                .BackColor = Color.White
                .Text = ""
                .TabIndex = J
                .Margin = New System.Windows.Forms.Padding(2)
                .ImageAlign = ContentAlignment.MiddleCenter
                If pnlDn.Width < 360 Then
                    .Height = 22
                    .Width = 22
                    k = 3
                Else
                    .Height = 34
                    .Width = 34
                    k = 8
                End If
                ' Spreads the four buttons across grbBox2 with gap k between them.
                .Location = New Point((grbBox2.Width - k - (.Width * 4)) / 4 + (.Width + k) * J, _
                                    grbBox2.Height / 2 - .Height / 2.5)
                Select Case J
                    Case 0
                        .Image = My.Resources.Pg0s
                    Case 1
                        .Image = My.Resources.Backs
                    Case 2
                        .Image = My.Resources.Nexts
                    Case 3
                        .Image = My.Resources.Nows
                End Select
            End With
            grbBox2.Controls.Add(btnPgM(J))
            AddHandler btnPgM(J).Click, AddressOf btnPgM_Click
            AddHandler btnPgM(J).MouseDown, AddressOf btnPgm_MouseDown
            AddHandler btnPgM(J).MouseUp, AddressOf btnPgm_MouseUp
            AddHandler btnPgM(J).MouseEnter, AddressOf btnPgm_MouseEnter
            AddHandler btnPgM(J).MouseLeave, AddressOf btnPgm_MouseLeave
        Next

        btnShow = New System.Windows.Forms.Button
        With btnShow
            .Name = "btnShow"
            If pnlDn.Width < 360 Then
                .Height = 23
                .Width = 23
            Else
                .Height = 36
                .Width = 36
            End If
            .BackColor = Color.White
            .Text = ""
            .ImageAlign = ContentAlignment.MiddleCenter
            If pnlDn.Width < 360 Then
                .Location = New Point(pnlDn.Width - (.Width + 10), _
                                    (pnlDn.Height / 2) - (.Height / 2))
            Else
                .Location = New Point(pnlDn.Width - (.Width + 30), _
                                    (pnlDn.Height / 2) - (.Height / 2))
            End If
            .Image = My.Resources.Oki
            .Visible = False
        End With
        pnlDn.Controls.Add(btnShow)
        AddHandler btnShow.Click, AddressOf btnShow_Click

        pnlDnZiku()

        Me.ResumeLayout()

        ' B0 is set only now that every child control exists; ZikuReCal, Resize, Font and the
        ' property setters check it before touching those controls.
        GrpStat = GrpStat Or B0
        ZikuPaint()
        Me.Refresh()

        ' The series mask decides whether this control starts checked: with TabIndex 2 and mPMBt
        ' 5, 5 And 4 is non-zero, so it is checked. If it is not checked, the mask is cleared to
        ' 0. A change to Checked fires chkPaint_CheckedChanged, which raises RunStatChg.
        chkPaint.Checked = Graph.mPMBt And (2 ^ Me.TabIndex)
        If chkPaint.Checked = False Then
            Graph.mPMBt = 0
        End If
        lblName.BackColor = IIf(chkPaint.Checked, CType((Graph.mlblColor.ActiveColor), System.Drawing.Color), CType((Graph.mlblColor.UnactiveColor), System.Drawing.Color))

        picBox_Refresh()

    End Sub

    Private Sub pnlUpZiku()

    End Sub

    Private Sub pnlDnZiku()

    End Sub

    ''' <summary>
    ''' Derives the drawing scales from the current picBox bounds and must run after every resize of
    ''' picBox. WScale spreads one page of 長時*3600 samples across the width, and HScale spreads
    ''' 上限-下限 across the height.
    ''' </summary>
    Private Sub picZikuCal()

        picX0 = picBox.Location.X
        picY0 = picBox.Location.Y
        picX1 = picBox.Location.X
        picY1 = picBox.Location.Y + picBox.Height
        picX2 = picBox.Location.X + picBox.Width
        picY2 = picBox.Location.Y + picBox.Height
        Graph.mImage.Width = picBox.Width
        Graph.mImage.Height = picBox.Height
        Graph.mImage.WScale = Graph.mImage.Width / (Graph.mHani.長時 * 3600)
        Graph.mImage.HanGM = Graph.mImage.Width / 2
        Graph.mImage.HScale = Graph.mImage.Height / (Graph.mHani.上限 - Graph.mHani.下限)

    End Sub

    ''' <summary>
    ''' Full relayout after a setting changes. It resizes the panels and picBox, replaces the image
    ''' with a blank bitmap, recomputes the scales, relabels both axes for ShowPage, rebuilds the
    ''' page list and redraws the grid. All earlier drawing is lost, so PaintStart is raised before
    ''' and PaintImg after, letting the host redraw.
    ''' </summary>
    Friend Sub ZikuReCal()

        If (GrpStat And B0) = 0 Then
            Exit Sub
        End If

        RaiseEvent PaintStart(True)

        pnlUp.Height = Me.Height - lblName.Height - FontSize * 5
        pnlUp.Width = Me.Width
        pnlUp.Location = New System.Drawing.Point(0, lblName.Height + 1)
        pnlUpZiku()

        picBox.Height = pnlUp.Height - (pnuUp + pnuDn)
        picBox.Width = pnlUp.Width - (pnuLeft + pnuRight)
        bMap = New Bitmap(picBox.Width, picBox.Height)
        picBox.Image = bMap.Clone
        picBox.Location = New Point(pnuLeft, pnuUp)

        bMap.Dispose()
        picZikuCal()

        lblGMSn.Location = New System.Drawing.Point(picX2 - FontSize * 7.8, _
                                                     picY0 - FontSize * 1.4)

        lblGMSv.Height = FontSize + 4
        lblGMSv.Width = FontSize * 4
        lblGMSv_Text(Format((ShowPage + 1).ToString, ""))
        lblGMSv.Location = New Point(picX2 - FontSize * 4, _
                                      picY0 - FontSize * 1.4)
        lblTTaniN.Location = New System.Drawing.Point(picX0, picY0 - FontSize * 1.2)
        lblTTaniN_Text(Graph.mText.TTani)

        lblYTaniN.Location = New System.Drawing.Point(picX2 + FontSize / 2, picY2 - FontSize)
        lblYTaniN_Text(Graph.mText.YTani)

        ' All 21 value labels are hidden first, since 当分 may have shrunk since the last layout.
        For I As Short = 0 To 20
            lblTTani(I).Visible = False
        Next

        For i As Short = 0 To CShort(Graph.mHani.当分)
            lblTTani(i).Height = FontSize + 4
            lblTTani(i).Width = TW
            lblTTani(i).Location = New System.Drawing.Point(txtLeft, _
                                                     picY0 - (FontSize + 4) / 2 + (picY1 - picY0) * i / Graph.mHani.当分)
            If i = 0 Then
                lblTTanis_Text(Format(Graph.mHani.上限, Header.arrTen(Graph.mHani.小数点)), 0)
            ElseIf i = Graph.mHani.当分 Then
                lblTTanis_Text(Format(Graph.mHani.下限, Header.arrTen(Graph.mHani.小数点)), i)
            Else
                lblTTanis_Text(Format(Graph.mHani.上限 - _
                        ((Graph.mHani.上限 - Graph.mHani.下限) * i / Graph.mHani.当分), Header.arrTen(Graph.mHani.小数点)), i)
            End If

            lblTTani(i).Visible = True
        Next


        Dim fg As Single
        For J As Short = 0 To 12
            If J = 0 Then
                fg = 0
            ElseIf J = 1 Then
                fg = FontSize / 2
            Else
                fg = FontSize
            End If

            lblYTani(J).Location = New System.Drawing.Point(picX1 - fg + (picBox.Width * J / 12), picY1 + FontSize / 2 + (J Mod 2) * (FontSize + 2))
            ' Time labels follow the page on view, using the same formula as lblTimeMake.
            lblYTanis_Text(((J + ShowPage * 6) * 5 * Graph.mHani.長時).ToString, J)

        Next


        pnlDn.Height = Me.Height - lblName.Height - pnlUp.Height - 4
        pnlDn.Width = Me.Width
        pnlDn.Location = New System.Drawing.Point(0, Me.Height - pnlDn.Height)
        pnlDn.Margin = New Padding(0, 0, 0, 0)


        grbBox1.Height = pnlDn.Height - FontSize * 1.5
        grbBox1.Width = pnlDn.Width / 3 + FontSize * 2
        grbBox1.Text = My.Resources.uctmsg001
        grbBox1.Location = New Point(FontSize * 5, _
                                     pnlDn.Height / 2 - grbBox1.Height / 1.7)

        cmbPgM.Height = FontSize * 1.5

        cmbPgM.Width = grbBox1.Width - FontSize * 2
        cmbPgM.Location = New Point((grbBox1.Width - cmbPgM.Width) / 2, _
                                    (grbBox1.Height - 20) / 2 + 4)
        ' cmbPgM_ReAdd sets SelectedIndex, which can itself run ShowPageChange before this
        ' method's own ZikuPaint below.
        cmbPgM_ReAdd()

        grbBox2.Height = pnlDn.Height - FontSize
        If pnlDn.Width < 360 Then
            grbBox2.Width = 100
        Else
            grbBox2.Width = 180
        End If
        grbBox2.Location = New Point(FontSize * 15 + grbBox1.Width, _
        pnlDn.Height / 2 - grbBox2.Height / 1.7)

        Dim k As Short
        If pnlDn.Width < 360 Then
            k = 3
        Else
            k = 6
            k = 8
        End If

        For J As Short = 0 To 3
            If pnlDn.Width < 360 Then
                btnPgM(J).Height = 22
                btnPgM(J).Width = 22
            Else
                btnPgM(J).Height = 34
                btnPgM(J).Width = 34
            End If

            btnPgM(J).Location = New Point((grbBox2.Width - k - (btnPgM(J).Width * 4)) / 4 + (btnPgM(J).Width + k) * J, _
            grbBox2.Height / 2 - btnPgM(J).Height / 2.5)
        Next
        If pnlDn.Width < 360 Then
            btnShow.Height = 23
            btnShow.Width = 23
        Else
            btnShow.Height = 36
            btnShow.Width = 36
        End If
        If pnlDn.Width < 360 Then
            btnShow.Location = New Point(pnlDn.Width - (btnShow.Width + 10), _
                                           pnlDn.Height / 2 - btnShow.Height / 2)
        Else
            btnShow.Location = New Point(pnlDn.Width - (btnShow.Width + 30), _
                                           pnlDn.Height / 2 - btnShow.Height / 2)
        End If
        pnlDnZiku()

        ZikuPaint()

        RaiseEvent PaintImg(ShowPage, NowPage, Me.TabIndex, False)

        picBox_Refresh()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Frames the lower panel's clip rectangle with a 2-pixel border on all four sides.
    ''' </summary>
    Private Sub pnlDn_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        MyBase.OnPaint(e)

        Dim LWidth As Short = 2
        ControlPaint.DrawBorder(e.Graphics, e.ClipRectangle, _
                                Color.AntiqueWhite, LWidth, ButtonBorderStyle.Solid, _
                                Color.AntiqueWhite, LWidth, ButtonBorderStyle.Solid, _
                                Color.AntiqueWhite, LWidth, ButtonBorderStyle.Solid, _
                                Color.AntiqueWhite, LWidth, ButtonBorderStyle.Solid)

    End Sub

    ''' <summary>
    ''' Clicking the name label or the graph reports this control's TabIndex through uctClick.
    ''' </summary>
    Private Sub lblName_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        RaiseEvent uctClick(Me.TabIndex)
    End Sub

    Private Sub lblName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lblName_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Unchecking wipes the image to the grid. The label background shows the state, and RunStatChg
    ''' tells the host.
    ''' </summary>
    Private Sub chkPaint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If chkPaint.Checked = False Then
            GamenClr()
        End If
        lblName.BackColor = IIf(chkPaint.Checked, CType((Graph.mlblColor.ActiveColor), System.Drawing.Color), CType((Graph.mlblColor.UnactiveColor), System.Drawing.Color))
        RaiseEvent RunStatChg(chkPaint.Checked, Me.TabIndex)
    End Sub

    ''' <summary>
    ''' The first and last entries map to page 0 and NowPage and only refresh when already there.
    ''' Any other entry becomes ShowPage directly and always redraws through ShowPageChange.
    ''' </summary>
    Private Sub cmbPgM_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Select Case cmbPgM.SelectedIndex
            Case 0
                If ShowPage = 0 Then
                    Me.Refresh()
                    Exit Sub
                Else
                    ShowPage = 0
                End If
            Case cmbPgM.Items.Count - 1
                If ShowPage = NowPage Then
                    Me.Refresh()
                    Exit Sub
                Else
                    ShowPage = NowPage
                End If
            Case Else
                ShowPage = cmbPgM.SelectedIndex
                Me.Refresh()
        End Select
        ShowPageChange()
    End Sub

    Private Sub cmbPgM_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Button TabIndex 0 to 3 means first, back, next and latest. Back and next clamp to
    ''' 0..NowPage, and a press that leaves ShowPage unchanged only refreshes. Example: on page 0,
    ''' back keeps page 0 and nothing is redrawn.
    ''' </summary>
    Private Sub btnPgM_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim OldPage As Integer
        Dim wKey As Double

        OldPage = ShowPage

        wKey = Val(sender.tabindex)
        Select Case wKey
            Case 0
                If ShowPage = 0 Then
                    Me.Refresh()
                    Exit Sub
                Else
                    ShowPage = 0
                End If
            Case 1
                ShowPage = Math.Max(0, ShowPage - 1)
                If ShowPage = OldPage Then
                    Me.Refresh()
                    Exit Sub
                End If

            Case 2
                ShowPage = Math.Min(NowPage, ShowPage + 1)
                If ShowPage = OldPage Then
                    Me.Refresh()
                    Exit Sub
                End If

            Case 3
                If ShowPage = NowPage Then
                    Me.Refresh()
                    Exit Sub
                Else
                    ShowPage = NowPage
                End If
        End Select


        ShowPageChange()
    End Sub

    ''' <summary>
    ''' The Static flag persists between clicks, so clicks alternate between SizeChange True and
    ''' False, and the button image is swapped to match.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Static chk As Boolean
        chk = Not chk
        If chk Then
            btnShow.Image = My.Resources.Smalls
            RaiseEvent SizeChange(True, Me.TabIndex)
        Else
            btnShow.Image = My.Resources.Oki
            RaiseEvent SizeChange(False, Me.TabIndex)
        End If

    End Sub

    ''' <summary>
    ''' Wipes the image to white and draws the grid, erasing any plotted lines. Its callers raise
    ''' PaintImg afterwards with the page on view. If another paint holds ObjBlock for 50 ms, this
    ''' call draws nothing.
    ''' </summary>
    Private Sub ZikuPaint()

        If Threading.Monitor.TryEnter(ObjBlock, 50) = False Then Exit Sub
        Dim g1 As Graphics = Graphics.FromImage(picBox_Image())

        g1.SmoothingMode = Graph.mPen.SmoothingMode
        Try
            g1.Clear(Color.White)
            Dim pY As Single
            Dim pX As Single

            ' Draws 当分 horizontal lines at equal steps, matching the value labels, then vertical
            ' lines at twelfths of the width, matching the time labels.
            For I As Short = 1 To CShort(Graph.mHani.当分)
                pY = (Graph.mImage.Height * I / Graph.mHani.当分)
                g1.DrawLine(Pens.Silver, 0, pY, Graph.mImage.Width, pY)
            Next
            For I As Short = 1 To 13
                pX = (Graph.mImage.Width * I) / 12
                g1.DrawLine(Pens.Silver, pX, 0, pX, Graph.mImage.Height)
            Next

        Finally
            g1.Dispose()
            Threading.Monitor.Exit(ObjBlock)

        End Try

    End Sub

    Private Sub picBox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub picBox_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        RaiseEvent uctClick(Me.TabIndex)
    End Sub

    ''' <summary>
    ''' Mouse up and mouse enter show the second image set for the button under the pointer.
    ''' </summary>
    Private Sub btnPgm_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim wKey As Double

        wKey = Val(sender.tabindex)
        Select Case wKey
            Case 0
                btnPgM(0).Image = My.Resources.Pg0M
            Case 1
                btnPgM(1).Image = My.Resources.Back
            Case 2
                btnPgM(2).Image = My.Resources.Nbtn
            Case 3
                btnPgM(3).Image = My.Resources.NowM
        End Select
    End Sub

    ''' <summary>
    ''' Mouse down and mouse leave restore the images that Load assigns first.
    ''' </summary>
    Private Sub btnPgm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim wKey As Double

        wKey = Val(sender.tabindex)
        Select Case wKey
            Case 0
                btnPgM(0).Image = My.Resources.Pg0s
            Case 1
                btnPgM(1).Image = My.Resources.Backs
            Case 2
                btnPgM(2).Image = My.Resources.Nexts
            Case 3
                btnPgM(3).Image = My.Resources.Nows
        End Select
    End Sub

    Private Sub btnPgm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim wKey As Double

        wKey = Val(sender.tabindex)
        Select Case wKey
            Case 0
                btnPgM(0).Image = My.Resources.Pg0M
            Case 1
                btnPgM(1).Image = My.Resources.Back
            Case 2
                btnPgM(2).Image = My.Resources.Nbtn
            Case 3
                btnPgM(3).Image = My.Resources.NowM
        End Select
    End Sub

    Private Sub btnPgm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim wKey As Double

        wKey = Val(sender.tabindex)
        Select Case wKey
            Case 0
                btnPgM(0).Image = My.Resources.Pg0s
            Case 1
                btnPgM(1).Image = My.Resources.Backs
            Case 2
                btnPgM(2).Image = My.Resources.Nexts
            Case 3
                btnPgM(3).Image = My.Resources.Nows
        End Select

    End Sub

    ''' <summary>
    ''' Switches the view to ShowPage. The time axis is relabelled first because the page entry text
    ''' is built from the new labels; then the image is wiped and PaintImg asks the host to draw the
    ''' page.
    ''' </summary>
    Private Sub ShowPageChange()

        lblTimeMake(CShort(ShowPage))
        cmbPgM_Text(My.Resources.uctmsg004 & (ShowPage + 1).ToString & " (" & _
                    lblYTani(0).Text & lblYTaniN.Text & " " & _
                    My.Resources.uctmsg005 & " " & _
                    lblYTani(12).Text & lblYTaniN.Text & ")")
        ZikuPaint()
        RaiseEvent PaintImg(ShowPage, NowPage, Me.TabIndex, False)
    End Sub

    ''' <summary>
    ''' Relays out the control after a size change once it is loaded, with a minimum of 250 by 250.
    ''' Setting Width or Height here raises Resize again, and that nested call lays out with the
    ''' corrected size.
    ''' </summary>
    Private Sub uct1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        If (GrpStat And B0) = 0 Then
            Exit Sub
        End If

        If Me.Width < 250 Then Me.Width = 250

        If Me.Height < 250 Then Me.Height = 250

        pnlUp.Height = Me.Height - lblName.Height - FontSize * 5
        pnlUp.Width = Me.Width
        pnlUp.Location = New System.Drawing.Point(0, lblName.Height + 1)
        pnlDn.Height = Me.Height - lblName.Height - pnlUp.Height - 4
        pnlDn.Width = Me.Width
        pnlDn.Location = New System.Drawing.Point(0, Me.Height - pnlDn.Height)

        ' A new blank bitmap replaces the image, so the page is redrawn through ShowPageChange at
        ' the end.
        picBox.Height = pnlUp.Height - (pnuUp + pnuDn)
        picBox.Width = pnlUp.Width - (pnuLeft + pnuRight)
        bMap = New Bitmap(picBox.Width, picBox.Height)
        picBox.Image = bMap.Clone
        picBox.Location = New Point(pnuLeft, pnuUp)
        bMap.Dispose()

        picZikuCal()

        lblGMSn.Location = New System.Drawing.Point(picX2 - FontSize * 7.8, _
                                                      picY0 - FontSize * 1.4)

        lblGMSv.Height = FontSize + 4
        lblGMSv.Width = FontSize * 4
        lblGMSv.Location = New System.Drawing.Point(picX2 - FontSize * 4, _
                                                      picY0 - FontSize * 1.4)

        lblTTaniN.Location = New System.Drawing.Point(picX0, picY0 - FontSize * 1.2)
        lblYTaniN.Location = New System.Drawing.Point(picX2 + (FontSize + 4) / 2, picY2 - FontSize)

        ' Unlike ZikuReCal, this pass only moves and resizes the labels; their texts and
        ' visibility stay as they were.
        For J As Short = 0 To lblTTani.Length - 1
            If lblTTani(J) Is Nothing Then Exit For
            lblTTani(J).Height = FontSize + 4
            lblTTani(J).Width = FontSize * 4

            lblTTani(J).Location = New System.Drawing.Point(txtLeft, _
                                                        picY0 - FontSize / 2 + (picY1 - picY0) * J / Graph.mHani.当分)

        Next

        Dim fg As Single
        For J As Short = 0 To 12
            If J = 0 Then
                fg = 0
            ElseIf J = 1 Then
                fg = FontSize / 2
            Else
                fg = FontSize
            End If
            lblYTani(J).Location = New System.Drawing.Point(picX1 - fg + (picBox.Width * J / 12), picY1 + FontSize / 2 + (J Mod 2) * (FontSize + 2))
        Next

        grbBox1.Height = pnlDn.Height - FontSize * 1.5
        grbBox1.Width = pnlDn.Width / 3 + FontSize * 2
        grbBox1.Location = New Point(FontSize * 5, _
                                     pnlDn.Height / 2 - grbBox1.Height / 1.7)

        cmbPgM.Height = FontSize * 1.5
        cmbPgM.Width = grbBox1.Width - FontSize * 2
        cmbPgM.Location = New Point((grbBox1.Width - cmbPgM.Width) / 2, _
                                    (grbBox1.Height - 20) / 2 + 4)

        grbBox2.Height = pnlDn.Height - FontSize
        If pnlDn.Width < 360 Then
            grbBox2.Width = 100
        Else
            grbBox2.Width = 180
        End If
        grbBox2.Location = New Point(FontSize * 15 + grbBox1.Width, _
                                     pnlDn.Height / 2 - grbBox2.Height / 1.7)

        Dim k As Integer
        For J As Short = 0 To 3
            If pnlDn.Width < 360 Then

                btnPgM(J).Height = 22
                btnPgM(J).Width = 22
                k = 3
            Else
                btnPgM(J).Height = 34
                btnPgM(J).Width = 34
                k = 8
            End If
            btnPgM(J).Location = New Point((grbBox2.Width - k - (btnPgM(J).Width * 4)) / 4 + (btnPgM(J).Width + k) * J, _
                                grbBox2.Height / 2 - btnPgM(J).Height / 2.5)

        Next

        ' The show button takes the page buttons' size, 22 or 34 pixels depending on the panel
        ' width.
        btnShow.Height = btnPgM(0).Height
        btnShow.Width = btnPgM(0).Width

        If pnlDn.Width < 360 Then
            btnShow.Location = New Point(pnlDn.Width - (btnShow.Width + 10), _
                                           pnlDn.Height / 2 - btnShow.Height / 2)
        Else
            btnShow.Location = New Point(pnlDn.Width - (btnShow.Width + 30), _
                                           pnlDn.Height / 2 - btnShow.Height / 2)
        End If

        ' Relabels, wipes the image and raises PaintImg, so the host redraws the page on the new
        ' bitmap.
        ShowPageChange()
        picBox_Refresh()

    End Sub
End Class
