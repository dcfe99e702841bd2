' Holds the main window's designer-declared controls and two menu actions: printing a picture of
' the window and showing the program's version. Printing runs in a fixed order: Menu_Print_Click
' calls PrintDoc, which captures the screen into prtGamen and hooks both print handlers to a new
' document. The print dialog then fills that document's printer settings, and Print raises
' prtDoc_BeginPrint once and prtDoc_PrintPage once per sheet. The shared fields prtGamen,
' _pageNumber, _copyNumber and _copyCount carry state between these steps, so the capture must
' come before any page is drawn.
Option Strict On
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents fields let methods with a Handles clause, such as Menu_Print_Click and
    ''' Menu_Version_Click, be hooked to a control's events whenever a control is assigned to the
    ''' field.
    ''' </summary>
    Friend WithEvents Menu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Menu_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Upload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Down As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Load As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Online As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Set As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Comm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Block As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Help1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Help2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Version As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Menu_Trace As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch the form's
    ''' controls directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer_Log As System.Windows.Forms.Timer
    Friend WithEvents Timer_Chart As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Menu_Logging As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents CH1Para1 As System.Windows.Forms.TabPage
    Friend WithEvents CH1Para3 As System.Windows.Forms.TabPage
    Friend WithEvents CH2Para1 As System.Windows.Forms.TabPage
    Friend WithEvents CH2Para2 As System.Windows.Forms.TabPage
    Friend WithEvents CH1Para2 As System.Windows.Forms.TabPage
    Friend WithEvents TabOther As System.Windows.Forms.TabPage
    Friend WithEvents Menu_Change As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_AllData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBlockShow As System.Windows.Forms.Button
    Friend WithEvents GrbMainCH2 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_ALM24_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_ALM23_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_ALM22_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_SDOWN2_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_SUP2_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT22_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT21_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT22_name As System.Windows.Forms.Label
    Friend WithEvents CkbDiffCH2 As System.Windows.Forms.CheckBox
    Friend WithEvents LblCH2_PV2_name As System.Windows.Forms.Label
    Friend WithEvents LblCH2_PV2_value As System.Windows.Forms.Label
    Friend WithEvents LblCH2_PV_value As System.Windows.Forms.Label
    Friend WithEvents LblCH2_SV_value As System.Windows.Forms.Label
    Friend WithEvents Lbl_ALM21_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT22_value As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT21_value As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT22_tani As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT21_name As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT21_tani As System.Windows.Forms.Label
    Friend WithEvents Lbl_DOWN2_lamp As System.Windows.Forms.Label
    Friend WithEvents LblCH2_PV_name As System.Windows.Forms.Label
    Friend WithEvents Lbl_UP2_lamp As System.Windows.Forms.Label
    Friend WithEvents LblPV2Tani As System.Windows.Forms.Label
    Friend WithEvents LblCH2SV1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_LOOP2_lamp As System.Windows.Forms.Label
    Friend WithEvents LblCH2_AT_lamp As System.Windows.Forms.Label
    Friend WithEvents GrbMainCH1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_ALM14_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_ALM13_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_ALM12_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_SDOWN1_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_SUP1_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT11_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT12_name As System.Windows.Forms.Label
    Friend WithEvents CkbDiffCH1 As System.Windows.Forms.CheckBox
    Friend WithEvents LblCH1_PV2_name As System.Windows.Forms.Label
    Friend WithEvents LblCH1_PV2_value As System.Windows.Forms.Label
    Friend WithEvents LblCH1_PV_value As System.Windows.Forms.Label
    Friend WithEvents LblCH1_SV_value As System.Windows.Forms.Label
    Friend WithEvents Lbl_ALM11_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT12_lamp As System.Windows.Forms.Label
    Friend WithEvents LblCH1_AT_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT12_value As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT11_value As System.Windows.Forms.Label
    Friend WithEvents LblPV1Tani As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT12_tani As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT11_name As System.Windows.Forms.Label
    Friend WithEvents Lbl_UP1_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_DOWN1_lamp As System.Windows.Forms.Label
    Friend WithEvents Lbl_CT11_tani As System.Windows.Forms.Label
    Friend WithEvents Lbl_LOOP1_lamp As System.Windows.Forms.Label
    Friend WithEvents LblCH1_PV_name As System.Windows.Forms.Label
    Friend WithEvents LblCH1SV1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV2_value As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV1_value As System.Windows.Forms.Label
    Friend WithEvents Lbl_prgBar1_100 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PrgBar1_50 As System.Windows.Forms.Label
    Friend WithEvents Lbl_prgBar1_0 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV1_name As System.Windows.Forms.Label
    Friend WithEvents Lbl_prgBar2_100 As System.Windows.Forms.Label
    Friend WithEvents Lbl_PrgBar2_50 As System.Windows.Forms.Label
    Friend WithEvents Lbl_prgBar2_0 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV2_name As System.Windows.Forms.Label
    Friend WithEvents lblOut2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_MV2_tani As System.Windows.Forms.Label
    Friend WithEvents pgrMV2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_STANDBY As System.Windows.Forms.Label
    Friend WithEvents Lbl_ONLINE As System.Windows.Forms.Label
    Friend WithEvents Cmd_ONLINE As System.Windows.Forms.Button
    Friend WithEvents Lbl_MV1_tani As System.Windows.Forms.Label
    Friend WithEvents lblOut1 As System.Windows.Forms.Label
    Friend WithEvents pgrMV1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CH2Para3 As System.Windows.Forms.TabPage
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents HeadSpace As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusZyoutai As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusError As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusGraph As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusLogging As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SpaceLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_statusCom As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_statusAdr As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_statusSpeed As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_statusParity As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_statusProtocol As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents grbKyousai As System.Windows.Forms.GroupBox
    Friend WithEvents grbGamen As System.Windows.Forms.GroupBox
    Friend WithEvents grbLog As System.Windows.Forms.GroupBox
    Friend WithEvents CmdLogging As System.Windows.Forms.Button
    Friend WithEvents CmdTrace As System.Windows.Forms.Button
    Friend WithEvents chkAllStop As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllStart As System.Windows.Forms.CheckBox
    Friend WithEvents lblLSAdr As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grbHikaku As System.Windows.Forms.GroupBox
    Friend WithEvents chkPaint4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaint3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaint2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaint1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaint0 As System.Windows.Forms.CheckBox
    Friend WithEvents lblPaintT0 As System.Windows.Forms.Label
    Friend WithEvents lblPaintV0 As System.Windows.Forms.Label
    Friend WithEvents lblPaintT4 As System.Windows.Forms.Label
    Friend WithEvents lblPaintV4 As System.Windows.Forms.Label
    Friend WithEvents lblPaintT3 As System.Windows.Forms.Label
    Friend WithEvents lblPaintV3 As System.Windows.Forms.Label
    Friend WithEvents lblPaintT2 As System.Windows.Forms.Label
    Friend WithEvents lblPaintV2 As System.Windows.Forms.Label
    Friend WithEvents lblPaintT1 As System.Windows.Forms.Label
    Friend WithEvents lblPaintV1 As System.Windows.Forms.Label
    Friend WithEvents grbLogTime As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_T3 As System.Windows.Forms.Label
    Friend WithEvents Cmd_Time As System.Windows.Forms.Button
    Friend WithEvents lblTimer As System.Windows.Forms.Label
    Friend WithEvents lblPaintT5 As System.Windows.Forms.Label
    Friend WithEvents lblPaintV5 As System.Windows.Forms.Label
    Friend WithEvents chkPaint5 As System.Windows.Forms.CheckBox
    Friend WithEvents btnPaint5 As System.Windows.Forms.Button
    Friend WithEvents btnPaint4 As System.Windows.Forms.Button
    Friend WithEvents btnPaint3 As System.Windows.Forms.Button
    Friend WithEvents btnPaint2 As System.Windows.Forms.Button
    Friend WithEvents btnPaint1 As System.Windows.Forms.Button
    Friend WithEvents btnPaint0 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblGrpCyouziT As System.Windows.Forms.Label
    Friend WithEvents lblGrpSlT As System.Windows.Forms.Label
    Friend WithEvents lblGrpShT As System.Windows.Forms.Label
    Friend WithEvents cmdFulltime As System.Windows.Forms.Button
    Friend WithEvents lblGrpCyouziV As System.Windows.Forms.Label
    Friend WithEvents CmdDiv As System.Windows.Forms.Button
    Friend WithEvents CmdSl As System.Windows.Forms.Button
    Friend WithEvents CmdSh As System.Windows.Forms.Button
    Friend WithEvents lblGrpDivV As System.Windows.Forms.Label
    Friend WithEvents lblGrpSlV As System.Windows.Forms.Label
    Friend WithEvents lblGrpShV As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents lblErrMsg As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbSyosuten As System.Windows.Forms.ComboBox
    Friend WithEvents cmdGrpTani As System.Windows.Forms.Button
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a pool thread, where controls must not be touched;
    ''' ProgressChanged and RunWorkerCompleted return to the UI thread when the worker is started
    ''' from it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents StatusTrace As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTraceErr As System.Windows.Forms.Label
    Friend WithEvents lblGrpTani As System.Windows.Forms.Label
    Friend WithEvents uct As TORVANIX.uctChk

    ''' <summary>
    ''' These arrays start as Nothing until assigned. Being Friend, any code in the assembly can
    ''' fill or read them, so their lengths and order are whatever that code sets.
    ''' </summary>
    Friend BtnSets() As Button
    Friend Lbls() As Label
    Friend LblTs() As Label

    Private _tabPageManager As TabPageManager

    ''' <summary>
    ''' A Const is fixed at compile time, so changing it changes every place that uses it.
    ''' </summary>
    Private Const ychart_ As Short = 15    'chartのY軸の範囲

    '印刷--------------------------------------------

    Private prtGamen As Image

    ''' <summary>
    ''' Sets the pages per copy. At 1, every prtDoc_PrintPage call finishes a copy. For example,
    ''' with 3 copies requested, the three calls set _copyNumber to 1, 2 and 3, and HasMorePages
    ''' comes out True, True, then False, giving three sheets.
    ''' </summary>
    Private Const MAX_PAGE_COUNT As Integer = 1
    ''' <summary>
    ''' Counts the pages drawn in the copy now printing. prtDoc_PrintPage sets it back to 0 at the
    ''' end of each copy.
    ''' </summary>
    Private _pageNumber As Integer
    ''' <summary>
    ''' Counts the finished copies. It is compared with _copyCount to decide whether the job goes
    ''' on.
    ''' </summary>
    Private _copyNumber As Integer

    ''' <summary>
    ''' Prints the window as it is now, one page a copy, on the printer and with the copies chosen
    ''' in the print dialog. The job is printed without the print dialog's status window, which
    ''' would stay open, hidden, after it and keep the program running.
    ''' </summary>
    Private Sub Menu_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_Print.Click
        ' The screen is captured here, before the dialog opens, so the print dialog itself never
        ' appears in the picture.
        Dim doc As PrintDocument = PrintDoc()
        ' Passing the document to the dialog makes the chosen printer and copy count land in
        ' doc.PrinterSettings. Using disposes the dialog even on the early Exit Sub, while doc
        ' stays usable after it.
        Using dlg As New PrintDialog With {.Document = doc}
            ' On cancel, nothing is printed; the captured image stays in prtGamen until the next
            ' capture replaces it.
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        End Using
        ' This must be set before Print, because Print uses whichever controller the document
        ' holds at that moment.
        doc.PrintController = New StandardPrintController()
        ' Print returns only after prtDoc_BeginPrint and every prtDoc_PrintPage call have run on
        ' this thread, that is, once HasMorePages is False.
        doc.Print()
    End Sub

    ''' <summary>
    ''' Captures the window as it shows on screen, repainted first so that no closed menu stays on
    ''' it, into prtGamen and gives the document that prints it.
    ''' </summary>
    Friend Function PrintDoc() As PrintDocument
        ' Refresh repaints this form at once. DoEvents then processes queued messages so other
        ' windows that were under a closed menu also repaint before the copy. Other event
        ' handlers, such as timer ticks, can run during DoEvents.
        Me.Refresh()
        Application.DoEvents()
        ' Width and Height are the whole window, border and title bar included, so the picture
        ' matches what the user sees.
        prtGamen = New Bitmap(Me.Width, Me.Height)
        Using g As Graphics = Graphics.FromImage(prtGamen)
            ' CopyFromScreen works in screen coordinates, which is what Location gives for a
            ' top-level form. It copies whatever is visible in that rectangle, so a window
            ' overlapping the form also appears in the picture.
            g.CopyFromScreen(Me.Location, Point.Empty, Me.Size)
        End Using
        Dim doc As New PrintDocument()
        ' This name is what the print queue shows for the job.
        doc.DocumentName = Me.Text
        ' The handlers are added to a fresh document on each call, so they never pile up across
        ' print jobs.
        AddHandler doc.BeginPrint, AddressOf prtDoc_BeginPrint
        AddHandler doc.PrintPage, AddressOf prtDoc_PrintPage
        Return doc
    End Function

    ''' <summary>The copies the print dialog asked for, which prtDoc_PrintPage draws.</summary>
    Private _copyCount As Integer

    ''' <summary>
    ''' Each print job counts its pages and copies from the start. The copies are drawn page by
    ''' page, so the printer is sent one copy of the job.
    ''' </summary>
    Private Sub prtDoc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        ' BeginPrint is raised once per Print, before the first page, so each job starts from zero
        ' even after an earlier job or a cancelled one.
        _pageNumber = 0
        _copyNumber = 0
        ' The sender is the document that raised the event. Its settings are the ones the print
        ' dialog filled in.
        Dim settings As PrinterSettings = CType(sender, PrintDocument).PrinterSettings
        ' The requested count is read before it is overwritten on the next line. Reversing the two
        ' lines would always give 1 copy.
        _copyCount = settings.Copies
        ' With the printer told to make one copy, the copies come only from the HasMorePages loop
        ' in prtDoc_PrintPage, rather than the driver also repeating each page.
        settings.Copies = 1
    End Sub

    ''' <summary>
    ''' Draws the captured window scaled to fit the page's margins; after MAX_PAGE_COUNT pages a
    ''' copy is done, and the job ends with the copies the print dialog asked for.
    ''' </summary>
    Private Sub prtDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Each / on Integers gives a Double, and the smaller of the two ratios keeps the aspect
        ' ratio while fitting both sides. For example, with margins of 650 by 900 and an image of
        ' 1000 by 700, the ratios are 0.65 and about 1.29, so the scale is 0.65 and the image is
        ' drawn 650 by 455. A small capture gets a ratio above 1 and is enlarged.
        Dim scale As Single = Math.Min(CSng(e.MarginBounds.Width / prtGamen.Width), CSng(e.MarginBounds.Height / prtGamen.Height))
        ' The image is anchored at the top-left of the margins, and any spare space is left at the
        ' right or bottom.
        e.Graphics.DrawImage(prtGamen, e.MarginBounds.Left, e.MarginBounds.Top, prtGamen.Width * scale, prtGamen.Height * scale)
        _pageNumber += 1
        ' While the current copy still has pages left, another page of the same copy follows.
        If _pageNumber < MAX_PAGE_COUNT Then
            e.HasMorePages = True
            Exit Sub
        End If
        ' Once a copy is complete, the page counter resets for the next copy and the finished copy
        ' is counted. The job goes on only while fewer copies than _copyCount are done.
        _pageNumber = 0
        _copyNumber += 1
        e.HasMorePages = _copyNumber < _copyCount
    End Sub

    ''' <summary>The program's name and version.</summary>
    Private Sub Menu_Version_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_Version.Click
        ' The message shows the title, a line break, the msg403 resource text and then the
        ' version. The same msg403 resource is also used as the caption. Version.ToString gives
        ' all four parts: major.minor.build.revision.
        MsgBox(My.Application.Info.Title & vbCrLf & My.Resources.msg403 & " " & My.Application.Info.Version.ToString(), MsgBoxStyle.Information, My.Resources.msg403)
    End Sub

End Class
