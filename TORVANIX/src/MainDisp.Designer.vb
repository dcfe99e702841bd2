Partial Public Class MainDisp
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainDisp))
        Me.Menu1 = New System.Windows.Forms.MenuStrip()
        Me.Menu_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Upload = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Down = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Load = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_AllData = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Online = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Trace = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Logging = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Set = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Comm = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Change = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Block = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Help1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Help2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Version = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GrbMainCH1 = New System.Windows.Forms.GroupBox()
        Me.Lbl_ALM14_lamp = New System.Windows.Forms.Label()
        Me.Lbl_ALM13_lamp = New System.Windows.Forms.Label()
        Me.Lbl_ALM12_lamp = New System.Windows.Forms.Label()
        Me.Lbl_SDOWN1_lamp = New System.Windows.Forms.Label()
        Me.Lbl_SUP1_lamp = New System.Windows.Forms.Label()
        Me.Lbl_CT11_lamp = New System.Windows.Forms.Label()
        Me.Lbl_CT12_name = New System.Windows.Forms.Label()
        Me.CkbDiffCH1 = New System.Windows.Forms.CheckBox()
        Me.LblCH1_PV2_name = New System.Windows.Forms.Label()
        Me.LblCH1_PV2_value = New System.Windows.Forms.Label()
        Me.LblCH1_PV_value = New System.Windows.Forms.Label()
        Me.LblCH1_SV_value = New System.Windows.Forms.Label()
        Me.Lbl_ALM11_lamp = New System.Windows.Forms.Label()
        Me.Lbl_CT12_lamp = New System.Windows.Forms.Label()
        Me.LblCH1_AT_lamp = New System.Windows.Forms.Label()
        Me.Lbl_CT12_value = New System.Windows.Forms.Label()
        Me.Lbl_CT11_value = New System.Windows.Forms.Label()
        Me.LblPV1Tani = New System.Windows.Forms.Label()
        Me.Lbl_CT12_tani = New System.Windows.Forms.Label()
        Me.Lbl_CT11_name = New System.Windows.Forms.Label()
        Me.Lbl_UP1_lamp = New System.Windows.Forms.Label()
        Me.Lbl_DOWN1_lamp = New System.Windows.Forms.Label()
        Me.Lbl_CT11_tani = New System.Windows.Forms.Label()
        Me.Lbl_LOOP1_lamp = New System.Windows.Forms.Label()
        Me.LblCH1_PV_name = New System.Windows.Forms.Label()
        Me.LblCH1SV1 = New System.Windows.Forms.Label()
        Me.cmdBlockShow = New System.Windows.Forms.Button()
        Me.GrbMainCH2 = New System.Windows.Forms.GroupBox()
        Me.Lbl_ALM24_lamp = New System.Windows.Forms.Label()
        Me.Lbl_ALM23_lamp = New System.Windows.Forms.Label()
        Me.Lbl_ALM22_lamp = New System.Windows.Forms.Label()
        Me.Lbl_SDOWN2_lamp = New System.Windows.Forms.Label()
        Me.Lbl_SUP2_lamp = New System.Windows.Forms.Label()
        Me.Lbl_CT22_lamp = New System.Windows.Forms.Label()
        Me.Lbl_CT21_lamp = New System.Windows.Forms.Label()
        Me.Lbl_CT22_name = New System.Windows.Forms.Label()
        Me.CkbDiffCH2 = New System.Windows.Forms.CheckBox()
        Me.LblCH2_PV2_name = New System.Windows.Forms.Label()
        Me.LblCH2_PV2_value = New System.Windows.Forms.Label()
        Me.LblCH2_PV_value = New System.Windows.Forms.Label()
        Me.LblCH2_SV_value = New System.Windows.Forms.Label()
        Me.Lbl_ALM21_lamp = New System.Windows.Forms.Label()
        Me.Lbl_CT22_value = New System.Windows.Forms.Label()
        Me.Lbl_CT21_value = New System.Windows.Forms.Label()
        Me.Lbl_CT22_tani = New System.Windows.Forms.Label()
        Me.Lbl_CT21_name = New System.Windows.Forms.Label()
        Me.Lbl_CT21_tani = New System.Windows.Forms.Label()
        Me.Lbl_DOWN2_lamp = New System.Windows.Forms.Label()
        Me.LblCH2_PV_name = New System.Windows.Forms.Label()
        Me.Lbl_UP2_lamp = New System.Windows.Forms.Label()
        Me.LblPV2Tani = New System.Windows.Forms.Label()
        Me.LblCH2SV1 = New System.Windows.Forms.Label()
        Me.Lbl_LOOP2_lamp = New System.Windows.Forms.Label()
        Me.LblCH2_AT_lamp = New System.Windows.Forms.Label()
        Me.Lbl_MV2_value = New System.Windows.Forms.Label()
        Me.Lbl_MV1_value = New System.Windows.Forms.Label()
        Me.Lbl_prgBar1_100 = New System.Windows.Forms.Label()
        Me.Lbl_PrgBar1_50 = New System.Windows.Forms.Label()
        Me.Lbl_prgBar1_0 = New System.Windows.Forms.Label()
        Me.Lbl_MV1_name = New System.Windows.Forms.Label()
        Me.Lbl_prgBar2_100 = New System.Windows.Forms.Label()
        Me.Lbl_PrgBar2_50 = New System.Windows.Forms.Label()
        Me.Lbl_prgBar2_0 = New System.Windows.Forms.Label()
        Me.Lbl_MV2_name = New System.Windows.Forms.Label()
        Me.lblOut2 = New System.Windows.Forms.Label()
        Me.Lbl_MV2_tani = New System.Windows.Forms.Label()
        Me.pgrMV2 = New System.Windows.Forms.ProgressBar()
        Me.Lbl_STANDBY = New System.Windows.Forms.Label()
        Me.Lbl_ONLINE = New System.Windows.Forms.Label()
        Me.Cmd_ONLINE = New System.Windows.Forms.Button()
        Me.Lbl_MV1_tani = New System.Windows.Forms.Label()
        Me.lblOut1 = New System.Windows.Forms.Label()
        Me.pgrMV1 = New System.Windows.Forms.ProgressBar()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.CH1Para1 = New System.Windows.Forms.TabPage()
        Me.CH1Para2 = New System.Windows.Forms.TabPage()
        Me.CH1Para3 = New System.Windows.Forms.TabPage()
        Me.CH2Para1 = New System.Windows.Forms.TabPage()
        Me.CH2Para2 = New System.Windows.Forms.TabPage()
        Me.CH2Para3 = New System.Windows.Forms.TabPage()
        Me.TabOther = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grbLogTime = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Lbl_T3 = New System.Windows.Forms.Label()
        Me.Cmd_Time = New System.Windows.Forms.Button()
        Me.lblTimer = New System.Windows.Forms.Label()
        Me.grbLog = New System.Windows.Forms.GroupBox()
        Me.CmdLogging = New System.Windows.Forms.Button()
        Me.CmdTrace = New System.Windows.Forms.Button()
        Me.chkAllStop = New System.Windows.Forms.CheckBox()
        Me.chkAllStart = New System.Windows.Forms.CheckBox()
        Me.lblLSAdr = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grbKyousai = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblGrpTani = New System.Windows.Forms.Label()
        Me.cmdGrpTani = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbSyosuten = New System.Windows.Forms.ComboBox()
        Me.lblGrpCyouziT = New System.Windows.Forms.Label()
        Me.lblGrpSlT = New System.Windows.Forms.Label()
        Me.lblGrpShT = New System.Windows.Forms.Label()
        Me.cmdFulltime = New System.Windows.Forms.Button()
        Me.lblGrpCyouziV = New System.Windows.Forms.Label()
        Me.CmdDiv = New System.Windows.Forms.Button()
        Me.CmdSl = New System.Windows.Forms.Button()
        Me.CmdSh = New System.Windows.Forms.Button()
        Me.lblGrpDivV = New System.Windows.Forms.Label()
        Me.lblGrpSlV = New System.Windows.Forms.Label()
        Me.lblGrpShV = New System.Windows.Forms.Label()
        Me.grbHikaku = New System.Windows.Forms.GroupBox()
        Me.btnPaint5 = New System.Windows.Forms.Button()
        Me.btnPaint4 = New System.Windows.Forms.Button()
        Me.btnPaint3 = New System.Windows.Forms.Button()
        Me.btnPaint2 = New System.Windows.Forms.Button()
        Me.btnPaint1 = New System.Windows.Forms.Button()
        Me.btnPaint0 = New System.Windows.Forms.Button()
        Me.lblPaintT5 = New System.Windows.Forms.Label()
        Me.lblPaintV5 = New System.Windows.Forms.Label()
        Me.chkPaint5 = New System.Windows.Forms.CheckBox()
        Me.lblPaintT4 = New System.Windows.Forms.Label()
        Me.lblPaintV4 = New System.Windows.Forms.Label()
        Me.lblPaintT3 = New System.Windows.Forms.Label()
        Me.lblPaintV3 = New System.Windows.Forms.Label()
        Me.lblPaintT2 = New System.Windows.Forms.Label()
        Me.lblPaintV2 = New System.Windows.Forms.Label()
        Me.lblPaintT1 = New System.Windows.Forms.Label()
        Me.lblPaintV1 = New System.Windows.Forms.Label()
        Me.lblPaintT0 = New System.Windows.Forms.Label()
        Me.lblPaintV0 = New System.Windows.Forms.Label()
        Me.chkPaint4 = New System.Windows.Forms.CheckBox()
        Me.chkPaint3 = New System.Windows.Forms.CheckBox()
        Me.chkPaint2 = New System.Windows.Forms.CheckBox()
        Me.chkPaint1 = New System.Windows.Forms.CheckBox()
        Me.chkPaint0 = New System.Windows.Forms.CheckBox()
        Me.grbGamen = New System.Windows.Forms.GroupBox()
        Me.lblTraceErr = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.HeadSpace = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusZyoutai = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusError = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusGraph = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLogging = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusTrace = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SpaceLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_statusCom = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_statusAdr = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_statusSpeed = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_statusParity = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_statusProtocol = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblErrMsg = New System.Windows.Forms.Label()
        Me.Timer_Log = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Chart = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Menu1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GrbMainCH1.SuspendLayout()
        Me.GrbMainCH2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.grbLogTime.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grbLog.SuspendLayout()
        Me.grbKyousai.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grbHikaku.SuspendLayout()
        Me.grbGamen.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Menu1
        '
        Me.Menu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_File, Me.Menu_Online, Me.Menu_Set, Me.Menu_Help1})
        resources.ApplyResources(Me.Menu1, "Menu1")
        Me.Menu1.Name = "Menu1"
        Me.HelpProvider1.SetShowHelp(Me.Menu1, CType(resources.GetObject("Menu1.ShowHelp"), Boolean))
        '
        'Menu_File
        '
        Me.Menu_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Upload, Me.Menu_Down, Me.ToolStripSeparator1, Me.Menu_Save, Me.Menu_Load, Me.ToolStripSeparator2, Me.Menu_AllData, Me.Menu_Export, Me.Menu_Print, Me.ToolStripSeparator3, Me.Menu_Exit})
        Me.Menu_File.Name = "Menu_File"
        resources.ApplyResources(Me.Menu_File, "Menu_File")
        '
        'Menu_Upload
        '
        Me.Menu_Upload.Name = "Menu_Upload"
        resources.ApplyResources(Me.Menu_Upload, "Menu_Upload")
        '
        'Menu_Down
        '
        Me.Menu_Down.Name = "Menu_Down"
        resources.ApplyResources(Me.Menu_Down, "Menu_Down")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'Menu_Save
        '
        Me.Menu_Save.Name = "Menu_Save"
        resources.ApplyResources(Me.Menu_Save, "Menu_Save")
        '
        'Menu_Load
        '
        Me.Menu_Load.Name = "Menu_Load"
        resources.ApplyResources(Me.Menu_Load, "Menu_Load")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'Menu_AllData
        '
        Me.Menu_AllData.Name = "Menu_AllData"
        resources.ApplyResources(Me.Menu_AllData, "Menu_AllData")
        '
        'Menu_Export
        '
        Me.Menu_Export.Name = "Menu_Export"
        resources.ApplyResources(Me.Menu_Export, "Menu_Export")
        '
        'Menu_Print
        '
        Me.Menu_Print.Name = "Menu_Print"
        resources.ApplyResources(Me.Menu_Print, "Menu_Print")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'Menu_Exit
        '
        Me.Menu_Exit.Name = "Menu_Exit"
        resources.ApplyResources(Me.Menu_Exit, "Menu_Exit")
        '
        'Menu_Online
        '
        Me.Menu_Online.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Trace, Me.Menu_Logging})
        Me.Menu_Online.Name = "Menu_Online"
        resources.ApplyResources(Me.Menu_Online, "Menu_Online")
        '
        'Menu_Trace
        '
        Me.Menu_Trace.Name = "Menu_Trace"
        resources.ApplyResources(Me.Menu_Trace, "Menu_Trace")
        '
        'Menu_Logging
        '
        Me.Menu_Logging.Name = "Menu_Logging"
        resources.ApplyResources(Me.Menu_Logging, "Menu_Logging")
        '
        'Menu_Set
        '
        Me.Menu_Set.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Comm, Me.Menu_Change, Me.ToolStripSeparator4, Me.Menu_Block})
        Me.Menu_Set.Name = "Menu_Set"
        resources.ApplyResources(Me.Menu_Set, "Menu_Set")
        '
        'Menu_Comm
        '
        Me.Menu_Comm.Name = "Menu_Comm"
        resources.ApplyResources(Me.Menu_Comm, "Menu_Comm")
        '
        'Menu_Change
        '
        Me.Menu_Change.Name = "Menu_Change"
        resources.ApplyResources(Me.Menu_Change, "Menu_Change")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'Menu_Block
        '
        Me.Menu_Block.Name = "Menu_Block"
        resources.ApplyResources(Me.Menu_Block, "Menu_Block")
        '
        'Menu_Help1
        '
        Me.Menu_Help1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Help2, Me.ToolStripSeparator5, Me.Menu_Version})
        Me.Menu_Help1.Name = "Menu_Help1"
        resources.ApplyResources(Me.Menu_Help1, "Menu_Help1")
        '
        'Menu_Help2
        '
        Me.Menu_Help2.Name = "Menu_Help2"
        resources.ApplyResources(Me.Menu_Help2, "Menu_Help2")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'Menu_Version
        '
        Me.Menu_Version.Name = "Menu_Version"
        resources.ApplyResources(Me.Menu_Version, "Menu_Version")
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.TabControl1, CType(resources.GetObject("TabControl1.ShowHelp"), Boolean))
        Me.TabControl1.Tag = My.Resources.Resources.uctmsg008
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.HelpProvider1.SetShowHelp(Me.TabPage1, CType(resources.GetObject("TabPage1.ShowHelp"), Boolean))
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GrbMainCH1)
        Me.GroupBox1.Controls.Add(Me.cmdBlockShow)
        Me.GroupBox1.Controls.Add(Me.GrbMainCH2)
        Me.GroupBox1.Controls.Add(Me.Lbl_MV2_value)
        Me.GroupBox1.Controls.Add(Me.Lbl_MV1_value)
        Me.GroupBox1.Controls.Add(Me.Lbl_prgBar1_100)
        Me.GroupBox1.Controls.Add(Me.Lbl_PrgBar1_50)
        Me.GroupBox1.Controls.Add(Me.Lbl_prgBar1_0)
        Me.GroupBox1.Controls.Add(Me.Lbl_MV1_name)
        Me.GroupBox1.Controls.Add(Me.Lbl_prgBar2_100)
        Me.GroupBox1.Controls.Add(Me.Lbl_PrgBar2_50)
        Me.GroupBox1.Controls.Add(Me.Lbl_prgBar2_0)
        Me.GroupBox1.Controls.Add(Me.Lbl_MV2_name)
        Me.GroupBox1.Controls.Add(Me.lblOut2)
        Me.GroupBox1.Controls.Add(Me.Lbl_MV2_tani)
        Me.GroupBox1.Controls.Add(Me.pgrMV2)
        Me.GroupBox1.Controls.Add(Me.Lbl_STANDBY)
        Me.GroupBox1.Controls.Add(Me.Lbl_ONLINE)
        Me.GroupBox1.Controls.Add(Me.Cmd_ONLINE)
        Me.GroupBox1.Controls.Add(Me.Lbl_MV1_tani)
        Me.GroupBox1.Controls.Add(Me.lblOut1)
        Me.GroupBox1.Controls.Add(Me.pgrMV1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox1, CType(resources.GetObject("GroupBox1.ShowHelp"), Boolean))
        Me.GroupBox1.TabStop = False
        '
        'GrbMainCH1
        '
        Me.GrbMainCH1.Controls.Add(Me.Lbl_ALM14_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_ALM13_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_ALM12_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_SDOWN1_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_SUP1_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_CT11_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_CT12_name)
        Me.GrbMainCH1.Controls.Add(Me.CkbDiffCH1)
        Me.GrbMainCH1.Controls.Add(Me.LblCH1_PV2_name)
        Me.GrbMainCH1.Controls.Add(Me.LblCH1_PV2_value)
        Me.GrbMainCH1.Controls.Add(Me.LblCH1_PV_value)
        Me.GrbMainCH1.Controls.Add(Me.LblCH1_SV_value)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_ALM11_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_CT12_lamp)
        Me.GrbMainCH1.Controls.Add(Me.LblCH1_AT_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_CT12_value)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_CT11_value)
        Me.GrbMainCH1.Controls.Add(Me.LblPV1Tani)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_CT12_tani)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_CT11_name)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_UP1_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_DOWN1_lamp)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_CT11_tani)
        Me.GrbMainCH1.Controls.Add(Me.Lbl_LOOP1_lamp)
        Me.GrbMainCH1.Controls.Add(Me.LblCH1_PV_name)
        Me.GrbMainCH1.Controls.Add(Me.LblCH1SV1)
        resources.ApplyResources(Me.GrbMainCH1, "GrbMainCH1")
        Me.GrbMainCH1.Name = "GrbMainCH1"
        Me.HelpProvider1.SetShowHelp(Me.GrbMainCH1, CType(resources.GetObject("GrbMainCH1.ShowHelp"), Boolean))
        Me.GrbMainCH1.TabStop = False
        '
        'Lbl_ALM14_lamp
        '
        Me.Lbl_ALM14_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_ALM14_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_ALM14_lamp, "Lbl_ALM14_lamp")
        Me.Lbl_ALM14_lamp.Name = "Lbl_ALM14_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_ALM14_lamp, CType(resources.GetObject("Lbl_ALM14_lamp.ShowHelp"), Boolean))
        '
        'Lbl_ALM13_lamp
        '
        Me.Lbl_ALM13_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_ALM13_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_ALM13_lamp, "Lbl_ALM13_lamp")
        Me.Lbl_ALM13_lamp.Name = "Lbl_ALM13_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_ALM13_lamp, CType(resources.GetObject("Lbl_ALM13_lamp.ShowHelp"), Boolean))
        '
        'Lbl_ALM12_lamp
        '
        Me.Lbl_ALM12_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_ALM12_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_ALM12_lamp, "Lbl_ALM12_lamp")
        Me.Lbl_ALM12_lamp.Name = "Lbl_ALM12_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_ALM12_lamp, CType(resources.GetObject("Lbl_ALM12_lamp.ShowHelp"), Boolean))
        '
        'Lbl_SDOWN1_lamp
        '
        Me.Lbl_SDOWN1_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_SDOWN1_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_SDOWN1_lamp, "Lbl_SDOWN1_lamp")
        Me.Lbl_SDOWN1_lamp.Name = "Lbl_SDOWN1_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_SDOWN1_lamp, CType(resources.GetObject("Lbl_SDOWN1_lamp.ShowHelp"), Boolean))
        '
        'Lbl_SUP1_lamp
        '
        Me.Lbl_SUP1_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_SUP1_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_SUP1_lamp, "Lbl_SUP1_lamp")
        Me.Lbl_SUP1_lamp.Name = "Lbl_SUP1_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_SUP1_lamp, CType(resources.GetObject("Lbl_SUP1_lamp.ShowHelp"), Boolean))
        '
        'Lbl_CT11_lamp
        '
        Me.Lbl_CT11_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_CT11_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_CT11_lamp, "Lbl_CT11_lamp")
        Me.Lbl_CT11_lamp.Name = "Lbl_CT11_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT11_lamp, CType(resources.GetObject("Lbl_CT11_lamp.ShowHelp"), Boolean))
        '
        'Lbl_CT12_name
        '
        resources.ApplyResources(Me.Lbl_CT12_name, "Lbl_CT12_name")
        Me.Lbl_CT12_name.Name = "Lbl_CT12_name"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT12_name, CType(resources.GetObject("Lbl_CT12_name.ShowHelp"), Boolean))
        '
        'CkbDiffCH1
        '
        resources.ApplyResources(Me.CkbDiffCH1, "CkbDiffCH1")
        Me.CkbDiffCH1.Name = "CkbDiffCH1"
        Me.HelpProvider1.SetShowHelp(Me.CkbDiffCH1, CType(resources.GetObject("CkbDiffCH1.ShowHelp"), Boolean))
        Me.CkbDiffCH1.UseVisualStyleBackColor = True
        '
        'LblCH1_PV2_name
        '
        resources.ApplyResources(Me.LblCH1_PV2_name, "LblCH1_PV2_name")
        Me.LblCH1_PV2_name.ForeColor = System.Drawing.Color.Chocolate
        Me.LblCH1_PV2_name.Name = "LblCH1_PV2_name"
        Me.HelpProvider1.SetShowHelp(Me.LblCH1_PV2_name, CType(resources.GetObject("LblCH1_PV2_name.ShowHelp"), Boolean))
        '
        'LblCH1_PV2_value
        '
        Me.LblCH1_PV2_value.BackColor = System.Drawing.Color.White
        Me.LblCH1_PV2_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblCH1_PV2_value, "LblCH1_PV2_value")
        Me.LblCH1_PV2_value.ForeColor = System.Drawing.Color.Sienna
        Me.LblCH1_PV2_value.Name = "LblCH1_PV2_value"
        Me.HelpProvider1.SetShowHelp(Me.LblCH1_PV2_value, CType(resources.GetObject("LblCH1_PV2_value.ShowHelp"), Boolean))
        '
        'LblCH1_PV_value
        '
        Me.LblCH1_PV_value.BackColor = System.Drawing.Color.White
        Me.LblCH1_PV_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblCH1_PV_value, "LblCH1_PV_value")
        Me.LblCH1_PV_value.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.LblCH1_PV_value.Name = "LblCH1_PV_value"
        Me.HelpProvider1.SetShowHelp(Me.LblCH1_PV_value, CType(resources.GetObject("LblCH1_PV_value.ShowHelp"), Boolean))
        '
        'LblCH1_SV_value
        '
        Me.LblCH1_SV_value.BackColor = System.Drawing.Color.White
        Me.LblCH1_SV_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblCH1_SV_value, "LblCH1_SV_value")
        Me.LblCH1_SV_value.ForeColor = System.Drawing.Color.Green
        Me.LblCH1_SV_value.Name = "LblCH1_SV_value"
        Me.HelpProvider1.SetShowHelp(Me.LblCH1_SV_value, CType(resources.GetObject("LblCH1_SV_value.ShowHelp"), Boolean))
        '
        'Lbl_ALM11_lamp
        '
        Me.Lbl_ALM11_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_ALM11_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_ALM11_lamp, "Lbl_ALM11_lamp")
        Me.Lbl_ALM11_lamp.Name = "Lbl_ALM11_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_ALM11_lamp, CType(resources.GetObject("Lbl_ALM11_lamp.ShowHelp"), Boolean))
        '
        'Lbl_CT12_lamp
        '
        Me.Lbl_CT12_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_CT12_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_CT12_lamp, "Lbl_CT12_lamp")
        Me.Lbl_CT12_lamp.Name = "Lbl_CT12_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT12_lamp, CType(resources.GetObject("Lbl_CT12_lamp.ShowHelp"), Boolean))
        '
        'LblCH1_AT_lamp
        '
        Me.LblCH1_AT_lamp.BackColor = System.Drawing.Color.White
        Me.LblCH1_AT_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblCH1_AT_lamp, "LblCH1_AT_lamp")
        Me.LblCH1_AT_lamp.Name = "LblCH1_AT_lamp"
        Me.HelpProvider1.SetShowHelp(Me.LblCH1_AT_lamp, CType(resources.GetObject("LblCH1_AT_lamp.ShowHelp"), Boolean))
        '
        'Lbl_CT12_value
        '
        Me.Lbl_CT12_value.BackColor = System.Drawing.Color.White
        Me.Lbl_CT12_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_CT12_value, "Lbl_CT12_value")
        Me.Lbl_CT12_value.Name = "Lbl_CT12_value"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT12_value, CType(resources.GetObject("Lbl_CT12_value.ShowHelp"), Boolean))
        '
        'Lbl_CT11_value
        '
        Me.Lbl_CT11_value.BackColor = System.Drawing.Color.White
        Me.Lbl_CT11_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_CT11_value, "Lbl_CT11_value")
        Me.Lbl_CT11_value.Name = "Lbl_CT11_value"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT11_value, CType(resources.GetObject("Lbl_CT11_value.ShowHelp"), Boolean))
        '
        'LblPV1Tani
        '
        resources.ApplyResources(Me.LblPV1Tani, "LblPV1Tani")
        Me.LblPV1Tani.Name = "LblPV1Tani"
        Me.HelpProvider1.SetShowHelp(Me.LblPV1Tani, CType(resources.GetObject("LblPV1Tani.ShowHelp"), Boolean))
        '
        'Lbl_CT12_tani
        '
        resources.ApplyResources(Me.Lbl_CT12_tani, "Lbl_CT12_tani")
        Me.Lbl_CT12_tani.Name = "Lbl_CT12_tani"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT12_tani, CType(resources.GetObject("Lbl_CT12_tani.ShowHelp"), Boolean))
        '
        'Lbl_CT11_name
        '
        resources.ApplyResources(Me.Lbl_CT11_name, "Lbl_CT11_name")
        Me.Lbl_CT11_name.Name = "Lbl_CT11_name"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT11_name, CType(resources.GetObject("Lbl_CT11_name.ShowHelp"), Boolean))
        '
        'Lbl_UP1_lamp
        '
        Me.Lbl_UP1_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_UP1_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_UP1_lamp, "Lbl_UP1_lamp")
        Me.Lbl_UP1_lamp.Name = "Lbl_UP1_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_UP1_lamp, CType(resources.GetObject("Lbl_UP1_lamp.ShowHelp"), Boolean))
        '
        'Lbl_DOWN1_lamp
        '
        Me.Lbl_DOWN1_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_DOWN1_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_DOWN1_lamp, "Lbl_DOWN1_lamp")
        Me.Lbl_DOWN1_lamp.Name = "Lbl_DOWN1_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_DOWN1_lamp, CType(resources.GetObject("Lbl_DOWN1_lamp.ShowHelp"), Boolean))
        '
        'Lbl_CT11_tani
        '
        resources.ApplyResources(Me.Lbl_CT11_tani, "Lbl_CT11_tani")
        Me.Lbl_CT11_tani.Name = "Lbl_CT11_tani"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT11_tani, CType(resources.GetObject("Lbl_CT11_tani.ShowHelp"), Boolean))
        '
        'Lbl_LOOP1_lamp
        '
        Me.Lbl_LOOP1_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_LOOP1_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_LOOP1_lamp, "Lbl_LOOP1_lamp")
        Me.Lbl_LOOP1_lamp.Name = "Lbl_LOOP1_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_LOOP1_lamp, CType(resources.GetObject("Lbl_LOOP1_lamp.ShowHelp"), Boolean))
        '
        'LblCH1_PV_name
        '
        resources.ApplyResources(Me.LblCH1_PV_name, "LblCH1_PV_name")
        Me.LblCH1_PV_name.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.LblCH1_PV_name.Name = "LblCH1_PV_name"
        Me.HelpProvider1.SetShowHelp(Me.LblCH1_PV_name, CType(resources.GetObject("LblCH1_PV_name.ShowHelp"), Boolean))
        '
        'LblCH1SV1
        '
        resources.ApplyResources(Me.LblCH1SV1, "LblCH1SV1")
        Me.LblCH1SV1.ForeColor = System.Drawing.Color.Green
        Me.LblCH1SV1.Name = "LblCH1SV1"
        Me.HelpProvider1.SetShowHelp(Me.LblCH1SV1, CType(resources.GetObject("LblCH1SV1.ShowHelp"), Boolean))
        '
        'cmdBlockShow
        '
        Me.cmdBlockShow.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.cmdBlockShow, "cmdBlockShow")
        Me.cmdBlockShow.Name = "cmdBlockShow"
        Me.HelpProvider1.SetShowHelp(Me.cmdBlockShow, CType(resources.GetObject("cmdBlockShow.ShowHelp"), Boolean))
        Me.cmdBlockShow.UseVisualStyleBackColor = False
        '
        'GrbMainCH2
        '
        Me.GrbMainCH2.Controls.Add(Me.Lbl_ALM24_lamp)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_ALM23_lamp)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_ALM22_lamp)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_SDOWN2_lamp)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_SUP2_lamp)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_CT22_lamp)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_CT21_lamp)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_CT22_name)
        Me.GrbMainCH2.Controls.Add(Me.CkbDiffCH2)
        Me.GrbMainCH2.Controls.Add(Me.LblCH2_PV2_name)
        Me.GrbMainCH2.Controls.Add(Me.LblCH2_PV2_value)
        Me.GrbMainCH2.Controls.Add(Me.LblCH2_PV_value)
        Me.GrbMainCH2.Controls.Add(Me.LblCH2_SV_value)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_ALM21_lamp)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_CT22_value)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_CT21_value)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_CT22_tani)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_CT21_name)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_CT21_tani)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_DOWN2_lamp)
        Me.GrbMainCH2.Controls.Add(Me.LblCH2_PV_name)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_UP2_lamp)
        Me.GrbMainCH2.Controls.Add(Me.LblPV2Tani)
        Me.GrbMainCH2.Controls.Add(Me.LblCH2SV1)
        Me.GrbMainCH2.Controls.Add(Me.Lbl_LOOP2_lamp)
        Me.GrbMainCH2.Controls.Add(Me.LblCH2_AT_lamp)
        resources.ApplyResources(Me.GrbMainCH2, "GrbMainCH2")
        Me.GrbMainCH2.Name = "GrbMainCH2"
        Me.HelpProvider1.SetShowHelp(Me.GrbMainCH2, CType(resources.GetObject("GrbMainCH2.ShowHelp"), Boolean))
        Me.GrbMainCH2.TabStop = False
        '
        'Lbl_ALM24_lamp
        '
        Me.Lbl_ALM24_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_ALM24_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_ALM24_lamp, "Lbl_ALM24_lamp")
        Me.Lbl_ALM24_lamp.Name = "Lbl_ALM24_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_ALM24_lamp, CType(resources.GetObject("Lbl_ALM24_lamp.ShowHelp"), Boolean))
        '
        'Lbl_ALM23_lamp
        '
        Me.Lbl_ALM23_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_ALM23_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_ALM23_lamp, "Lbl_ALM23_lamp")
        Me.Lbl_ALM23_lamp.Name = "Lbl_ALM23_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_ALM23_lamp, CType(resources.GetObject("Lbl_ALM23_lamp.ShowHelp"), Boolean))
        '
        'Lbl_ALM22_lamp
        '
        Me.Lbl_ALM22_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_ALM22_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_ALM22_lamp, "Lbl_ALM22_lamp")
        Me.Lbl_ALM22_lamp.Name = "Lbl_ALM22_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_ALM22_lamp, CType(resources.GetObject("Lbl_ALM22_lamp.ShowHelp"), Boolean))
        '
        'Lbl_SDOWN2_lamp
        '
        Me.Lbl_SDOWN2_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_SDOWN2_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_SDOWN2_lamp, "Lbl_SDOWN2_lamp")
        Me.Lbl_SDOWN2_lamp.Name = "Lbl_SDOWN2_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_SDOWN2_lamp, CType(resources.GetObject("Lbl_SDOWN2_lamp.ShowHelp"), Boolean))
        '
        'Lbl_SUP2_lamp
        '
        Me.Lbl_SUP2_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_SUP2_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_SUP2_lamp, "Lbl_SUP2_lamp")
        Me.Lbl_SUP2_lamp.Name = "Lbl_SUP2_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_SUP2_lamp, CType(resources.GetObject("Lbl_SUP2_lamp.ShowHelp"), Boolean))
        '
        'Lbl_CT22_lamp
        '
        Me.Lbl_CT22_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_CT22_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_CT22_lamp, "Lbl_CT22_lamp")
        Me.Lbl_CT22_lamp.Name = "Lbl_CT22_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT22_lamp, CType(resources.GetObject("Lbl_CT22_lamp.ShowHelp"), Boolean))
        '
        'Lbl_CT21_lamp
        '
        Me.Lbl_CT21_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_CT21_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_CT21_lamp, "Lbl_CT21_lamp")
        Me.Lbl_CT21_lamp.Name = "Lbl_CT21_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT21_lamp, CType(resources.GetObject("Lbl_CT21_lamp.ShowHelp"), Boolean))
        '
        'Lbl_CT22_name
        '
        resources.ApplyResources(Me.Lbl_CT22_name, "Lbl_CT22_name")
        Me.Lbl_CT22_name.Name = "Lbl_CT22_name"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT22_name, CType(resources.GetObject("Lbl_CT22_name.ShowHelp"), Boolean))
        '
        'CkbDiffCH2
        '
        resources.ApplyResources(Me.CkbDiffCH2, "CkbDiffCH2")
        Me.CkbDiffCH2.Name = "CkbDiffCH2"
        Me.HelpProvider1.SetShowHelp(Me.CkbDiffCH2, CType(resources.GetObject("CkbDiffCH2.ShowHelp"), Boolean))
        Me.CkbDiffCH2.UseVisualStyleBackColor = True
        '
        'LblCH2_PV2_name
        '
        resources.ApplyResources(Me.LblCH2_PV2_name, "LblCH2_PV2_name")
        Me.LblCH2_PV2_name.ForeColor = System.Drawing.Color.Chocolate
        Me.LblCH2_PV2_name.Name = "LblCH2_PV2_name"
        Me.HelpProvider1.SetShowHelp(Me.LblCH2_PV2_name, CType(resources.GetObject("LblCH2_PV2_name.ShowHelp"), Boolean))
        '
        'LblCH2_PV2_value
        '
        Me.LblCH2_PV2_value.BackColor = System.Drawing.Color.White
        Me.LblCH2_PV2_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblCH2_PV2_value, "LblCH2_PV2_value")
        Me.LblCH2_PV2_value.ForeColor = System.Drawing.Color.Sienna
        Me.LblCH2_PV2_value.Name = "LblCH2_PV2_value"
        Me.HelpProvider1.SetShowHelp(Me.LblCH2_PV2_value, CType(resources.GetObject("LblCH2_PV2_value.ShowHelp"), Boolean))
        '
        'LblCH2_PV_value
        '
        Me.LblCH2_PV_value.BackColor = System.Drawing.Color.White
        Me.LblCH2_PV_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblCH2_PV_value, "LblCH2_PV_value")
        Me.LblCH2_PV_value.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.LblCH2_PV_value.Name = "LblCH2_PV_value"
        Me.HelpProvider1.SetShowHelp(Me.LblCH2_PV_value, CType(resources.GetObject("LblCH2_PV_value.ShowHelp"), Boolean))
        '
        'LblCH2_SV_value
        '
        Me.LblCH2_SV_value.BackColor = System.Drawing.Color.White
        Me.LblCH2_SV_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblCH2_SV_value, "LblCH2_SV_value")
        Me.LblCH2_SV_value.ForeColor = System.Drawing.Color.Green
        Me.LblCH2_SV_value.Name = "LblCH2_SV_value"
        Me.HelpProvider1.SetShowHelp(Me.LblCH2_SV_value, CType(resources.GetObject("LblCH2_SV_value.ShowHelp"), Boolean))
        '
        'Lbl_ALM21_lamp
        '
        Me.Lbl_ALM21_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_ALM21_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_ALM21_lamp, "Lbl_ALM21_lamp")
        Me.Lbl_ALM21_lamp.Name = "Lbl_ALM21_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_ALM21_lamp, CType(resources.GetObject("Lbl_ALM21_lamp.ShowHelp"), Boolean))
        '
        'Lbl_CT22_value
        '
        Me.Lbl_CT22_value.BackColor = System.Drawing.Color.White
        Me.Lbl_CT22_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_CT22_value, "Lbl_CT22_value")
        Me.Lbl_CT22_value.Name = "Lbl_CT22_value"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT22_value, CType(resources.GetObject("Lbl_CT22_value.ShowHelp"), Boolean))
        '
        'Lbl_CT21_value
        '
        Me.Lbl_CT21_value.BackColor = System.Drawing.Color.White
        Me.Lbl_CT21_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_CT21_value, "Lbl_CT21_value")
        Me.Lbl_CT21_value.Name = "Lbl_CT21_value"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT21_value, CType(resources.GetObject("Lbl_CT21_value.ShowHelp"), Boolean))
        '
        'Lbl_CT22_tani
        '
        resources.ApplyResources(Me.Lbl_CT22_tani, "Lbl_CT22_tani")
        Me.Lbl_CT22_tani.Name = "Lbl_CT22_tani"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT22_tani, CType(resources.GetObject("Lbl_CT22_tani.ShowHelp"), Boolean))
        '
        'Lbl_CT21_name
        '
        resources.ApplyResources(Me.Lbl_CT21_name, "Lbl_CT21_name")
        Me.Lbl_CT21_name.Name = "Lbl_CT21_name"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT21_name, CType(resources.GetObject("Lbl_CT21_name.ShowHelp"), Boolean))
        '
        'Lbl_CT21_tani
        '
        resources.ApplyResources(Me.Lbl_CT21_tani, "Lbl_CT21_tani")
        Me.Lbl_CT21_tani.Name = "Lbl_CT21_tani"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_CT21_tani, CType(resources.GetObject("Lbl_CT21_tani.ShowHelp"), Boolean))
        '
        'Lbl_DOWN2_lamp
        '
        Me.Lbl_DOWN2_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_DOWN2_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_DOWN2_lamp, "Lbl_DOWN2_lamp")
        Me.Lbl_DOWN2_lamp.Name = "Lbl_DOWN2_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_DOWN2_lamp, CType(resources.GetObject("Lbl_DOWN2_lamp.ShowHelp"), Boolean))
        '
        'LblCH2_PV_name
        '
        resources.ApplyResources(Me.LblCH2_PV_name, "LblCH2_PV_name")
        Me.LblCH2_PV_name.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.LblCH2_PV_name.Name = "LblCH2_PV_name"
        Me.HelpProvider1.SetShowHelp(Me.LblCH2_PV_name, CType(resources.GetObject("LblCH2_PV_name.ShowHelp"), Boolean))
        '
        'Lbl_UP2_lamp
        '
        Me.Lbl_UP2_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_UP2_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_UP2_lamp, "Lbl_UP2_lamp")
        Me.Lbl_UP2_lamp.Name = "Lbl_UP2_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_UP2_lamp, CType(resources.GetObject("Lbl_UP2_lamp.ShowHelp"), Boolean))
        '
        'LblPV2Tani
        '
        resources.ApplyResources(Me.LblPV2Tani, "LblPV2Tani")
        Me.LblPV2Tani.Name = "LblPV2Tani"
        Me.HelpProvider1.SetShowHelp(Me.LblPV2Tani, CType(resources.GetObject("LblPV2Tani.ShowHelp"), Boolean))
        '
        'LblCH2SV1
        '
        resources.ApplyResources(Me.LblCH2SV1, "LblCH2SV1")
        Me.LblCH2SV1.ForeColor = System.Drawing.Color.Green
        Me.LblCH2SV1.Name = "LblCH2SV1"
        Me.HelpProvider1.SetShowHelp(Me.LblCH2SV1, CType(resources.GetObject("LblCH2SV1.ShowHelp"), Boolean))
        '
        'Lbl_LOOP2_lamp
        '
        Me.Lbl_LOOP2_lamp.BackColor = System.Drawing.Color.White
        Me.Lbl_LOOP2_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_LOOP2_lamp, "Lbl_LOOP2_lamp")
        Me.Lbl_LOOP2_lamp.Name = "Lbl_LOOP2_lamp"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_LOOP2_lamp, CType(resources.GetObject("Lbl_LOOP2_lamp.ShowHelp"), Boolean))
        '
        'LblCH2_AT_lamp
        '
        Me.LblCH2_AT_lamp.BackColor = System.Drawing.Color.White
        Me.LblCH2_AT_lamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LblCH2_AT_lamp, "LblCH2_AT_lamp")
        Me.LblCH2_AT_lamp.Name = "LblCH2_AT_lamp"
        Me.HelpProvider1.SetShowHelp(Me.LblCH2_AT_lamp, CType(resources.GetObject("LblCH2_AT_lamp.ShowHelp"), Boolean))
        '
        'Lbl_MV2_value
        '
        Me.Lbl_MV2_value.BackColor = System.Drawing.Color.White
        Me.Lbl_MV2_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_MV2_value, "Lbl_MV2_value")
        Me.Lbl_MV2_value.ForeColor = System.Drawing.Color.Black
        Me.Lbl_MV2_value.Name = "Lbl_MV2_value"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_MV2_value, CType(resources.GetObject("Lbl_MV2_value.ShowHelp"), Boolean))
        '
        'Lbl_MV1_value
        '
        Me.Lbl_MV1_value.BackColor = System.Drawing.Color.White
        Me.Lbl_MV1_value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_MV1_value, "Lbl_MV1_value")
        Me.Lbl_MV1_value.ForeColor = System.Drawing.Color.Black
        Me.Lbl_MV1_value.Name = "Lbl_MV1_value"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_MV1_value, CType(resources.GetObject("Lbl_MV1_value.ShowHelp"), Boolean))
        '
        'Lbl_prgBar1_100
        '
        resources.ApplyResources(Me.Lbl_prgBar1_100, "Lbl_prgBar1_100")
        Me.Lbl_prgBar1_100.Name = "Lbl_prgBar1_100"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_prgBar1_100, CType(resources.GetObject("Lbl_prgBar1_100.ShowHelp"), Boolean))
        '
        'Lbl_PrgBar1_50
        '
        resources.ApplyResources(Me.Lbl_PrgBar1_50, "Lbl_PrgBar1_50")
        Me.Lbl_PrgBar1_50.Name = "Lbl_PrgBar1_50"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_PrgBar1_50, CType(resources.GetObject("Lbl_PrgBar1_50.ShowHelp"), Boolean))
        '
        'Lbl_prgBar1_0
        '
        resources.ApplyResources(Me.Lbl_prgBar1_0, "Lbl_prgBar1_0")
        Me.Lbl_prgBar1_0.Name = "Lbl_prgBar1_0"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_prgBar1_0, CType(resources.GetObject("Lbl_prgBar1_0.ShowHelp"), Boolean))
        '
        'Lbl_MV1_name
        '
        resources.ApplyResources(Me.Lbl_MV1_name, "Lbl_MV1_name")
        Me.Lbl_MV1_name.ForeColor = System.Drawing.Color.Black
        Me.Lbl_MV1_name.Name = "Lbl_MV1_name"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_MV1_name, CType(resources.GetObject("Lbl_MV1_name.ShowHelp"), Boolean))
        '
        'Lbl_prgBar2_100
        '
        resources.ApplyResources(Me.Lbl_prgBar2_100, "Lbl_prgBar2_100")
        Me.Lbl_prgBar2_100.Name = "Lbl_prgBar2_100"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_prgBar2_100, CType(resources.GetObject("Lbl_prgBar2_100.ShowHelp"), Boolean))
        '
        'Lbl_PrgBar2_50
        '
        resources.ApplyResources(Me.Lbl_PrgBar2_50, "Lbl_PrgBar2_50")
        Me.Lbl_PrgBar2_50.Name = "Lbl_PrgBar2_50"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_PrgBar2_50, CType(resources.GetObject("Lbl_PrgBar2_50.ShowHelp"), Boolean))
        '
        'Lbl_prgBar2_0
        '
        resources.ApplyResources(Me.Lbl_prgBar2_0, "Lbl_prgBar2_0")
        Me.Lbl_prgBar2_0.Name = "Lbl_prgBar2_0"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_prgBar2_0, CType(resources.GetObject("Lbl_prgBar2_0.ShowHelp"), Boolean))
        '
        'Lbl_MV2_name
        '
        resources.ApplyResources(Me.Lbl_MV2_name, "Lbl_MV2_name")
        Me.Lbl_MV2_name.Name = "Lbl_MV2_name"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_MV2_name, CType(resources.GetObject("Lbl_MV2_name.ShowHelp"), Boolean))
        '
        'lblOut2
        '
        Me.lblOut2.BackColor = System.Drawing.Color.White
        Me.lblOut2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblOut2, "lblOut2")
        Me.lblOut2.Name = "lblOut2"
        Me.HelpProvider1.SetShowHelp(Me.lblOut2, CType(resources.GetObject("lblOut2.ShowHelp"), Boolean))
        '
        'Lbl_MV2_tani
        '
        resources.ApplyResources(Me.Lbl_MV2_tani, "Lbl_MV2_tani")
        Me.Lbl_MV2_tani.Name = "Lbl_MV2_tani"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_MV2_tani, CType(resources.GetObject("Lbl_MV2_tani.ShowHelp"), Boolean))
        '
        'pgrMV2
        '
        Me.pgrMV2.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.pgrMV2, "pgrMV2")
        Me.pgrMV2.Maximum = 110
        Me.pgrMV2.Name = "pgrMV2"
        Me.HelpProvider1.SetShowHelp(Me.pgrMV2, CType(resources.GetObject("pgrMV2.ShowHelp"), Boolean))
        '
        'Lbl_STANDBY
        '
        Me.Lbl_STANDBY.BackColor = System.Drawing.Color.White
        Me.Lbl_STANDBY.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_STANDBY, "Lbl_STANDBY")
        Me.Lbl_STANDBY.Name = "Lbl_STANDBY"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_STANDBY, CType(resources.GetObject("Lbl_STANDBY.ShowHelp"), Boolean))
        '
        'Lbl_ONLINE
        '
        Me.Lbl_ONLINE.BackColor = System.Drawing.Color.White
        Me.Lbl_ONLINE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Lbl_ONLINE, "Lbl_ONLINE")
        Me.Lbl_ONLINE.Name = "Lbl_ONLINE"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_ONLINE, CType(resources.GetObject("Lbl_ONLINE.ShowHelp"), Boolean))
        '
        'Cmd_ONLINE
        '
        Me.Cmd_ONLINE.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Cmd_ONLINE, "Cmd_ONLINE")
        Me.Cmd_ONLINE.Name = "Cmd_ONLINE"
        Me.HelpProvider1.SetShowHelp(Me.Cmd_ONLINE, CType(resources.GetObject("Cmd_ONLINE.ShowHelp"), Boolean))
        Me.Cmd_ONLINE.UseVisualStyleBackColor = False
        '
        'Lbl_MV1_tani
        '
        resources.ApplyResources(Me.Lbl_MV1_tani, "Lbl_MV1_tani")
        Me.Lbl_MV1_tani.Name = "Lbl_MV1_tani"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_MV1_tani, CType(resources.GetObject("Lbl_MV1_tani.ShowHelp"), Boolean))
        '
        'lblOut1
        '
        Me.lblOut1.BackColor = System.Drawing.Color.White
        Me.lblOut1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblOut1, "lblOut1")
        Me.lblOut1.Name = "lblOut1"
        Me.HelpProvider1.SetShowHelp(Me.lblOut1, CType(resources.GetObject("lblOut1.ShowHelp"), Boolean))
        '
        'pgrMV1
        '
        Me.pgrMV1.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.pgrMV1, "pgrMV1")
        Me.pgrMV1.Maximum = 110
        Me.pgrMV1.Name = "pgrMV1"
        Me.HelpProvider1.SetShowHelp(Me.pgrMV1, CType(resources.GetObject("pgrMV1.ShowHelp"), Boolean))
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.CH1Para1)
        Me.TabControl2.Controls.Add(Me.CH1Para2)
        Me.TabControl2.Controls.Add(Me.CH1Para3)
        Me.TabControl2.Controls.Add(Me.CH2Para1)
        Me.TabControl2.Controls.Add(Me.CH2Para2)
        Me.TabControl2.Controls.Add(Me.CH2Para3)
        Me.TabControl2.Controls.Add(Me.TabOther)
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.TabControl2, CType(resources.GetObject("TabControl2.ShowHelp"), Boolean))
        '
        'CH1Para1
        '
        Me.CH1Para1.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.CH1Para1, "CH1Para1")
        Me.CH1Para1.Name = "CH1Para1"
        Me.HelpProvider1.SetShowHelp(Me.CH1Para1, CType(resources.GetObject("CH1Para1.ShowHelp"), Boolean))
        '
        'CH1Para2
        '
        Me.CH1Para2.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.CH1Para2, "CH1Para2")
        Me.CH1Para2.Name = "CH1Para2"
        Me.HelpProvider1.SetShowHelp(Me.CH1Para2, CType(resources.GetObject("CH1Para2.ShowHelp"), Boolean))
        '
        'CH1Para3
        '
        Me.CH1Para3.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.CH1Para3, "CH1Para3")
        Me.CH1Para3.Name = "CH1Para3"
        Me.HelpProvider1.SetShowHelp(Me.CH1Para3, CType(resources.GetObject("CH1Para3.ShowHelp"), Boolean))
        '
        'CH2Para1
        '
        Me.CH2Para1.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.CH2Para1, "CH2Para1")
        Me.CH2Para1.Name = "CH2Para1"
        Me.HelpProvider1.SetShowHelp(Me.CH2Para1, CType(resources.GetObject("CH2Para1.ShowHelp"), Boolean))
        '
        'CH2Para2
        '
        Me.CH2Para2.BackColor = System.Drawing.SystemColors.ButtonFace
        resources.ApplyResources(Me.CH2Para2, "CH2Para2")
        Me.CH2Para2.Name = "CH2Para2"
        Me.HelpProvider1.SetShowHelp(Me.CH2Para2, CType(resources.GetObject("CH2Para2.ShowHelp"), Boolean))
        '
        'CH2Para3
        '
        resources.ApplyResources(Me.CH2Para3, "CH2Para3")
        Me.CH2Para3.Name = "CH2Para3"
        Me.HelpProvider1.SetShowHelp(Me.CH2Para3, CType(resources.GetObject("CH2Para3.ShowHelp"), Boolean))
        '
        'TabOther
        '
        resources.ApplyResources(Me.TabOther, "TabOther")
        Me.TabOther.Name = "TabOther"
        Me.HelpProvider1.SetShowHelp(Me.TabOther, CType(resources.GetObject("TabOther.ShowHelp"), Boolean))
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TabPage3.Controls.Add(Me.grbLogTime)
        Me.TabPage3.Controls.Add(Me.grbLog)
        Me.TabPage3.Controls.Add(Me.grbKyousai)
        Me.TabPage3.Controls.Add(Me.grbGamen)
        Me.TabPage3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.HelpProvider1.SetShowHelp(Me.TabPage3, CType(resources.GetObject("TabPage3.ShowHelp"), Boolean))
        '
        'grbLogTime
        '
        Me.grbLogTime.Controls.Add(Me.GroupBox3)
        Me.grbLogTime.Controls.Add(Me.Lbl_T3)
        Me.grbLogTime.Controls.Add(Me.Cmd_Time)
        Me.grbLogTime.Controls.Add(Me.lblTimer)
        resources.ApplyResources(Me.grbLogTime, "grbLogTime")
        Me.grbLogTime.Name = "grbLogTime"
        Me.HelpProvider1.SetShowHelp(Me.grbLogTime, CType(resources.GetObject("grbLogTime.ShowHelp"), Boolean))
        Me.grbLogTime.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Controls.Add(Me.CheckBox7)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox3, CType(resources.GetObject("GroupBox3.ShowHelp"), Boolean))
        Me.GroupBox3.TabStop = False
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Name = "CheckBox2"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox2, CType(resources.GetObject("CheckBox2.ShowHelp"), Boolean))
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox1, CType(resources.GetObject("CheckBox1.ShowHelp"), Boolean))
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Name = "CheckBox4"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox4, CType(resources.GetObject("CheckBox4.ShowHelp"), Boolean))
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Name = "CheckBox5"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox5, CType(resources.GetObject("CheckBox5.ShowHelp"), Boolean))
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.Name = "CheckBox6"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox6, CType(resources.GetObject("CheckBox6.ShowHelp"), Boolean))
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.Name = "CheckBox7"
        Me.HelpProvider1.SetShowHelp(Me.CheckBox7, CType(resources.GetObject("CheckBox7.ShowHelp"), Boolean))
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Lbl_T3
        '
        resources.ApplyResources(Me.Lbl_T3, "Lbl_T3")
        Me.Lbl_T3.Name = "Lbl_T3"
        Me.HelpProvider1.SetShowHelp(Me.Lbl_T3, CType(resources.GetObject("Lbl_T3.ShowHelp"), Boolean))
        '
        'Cmd_Time
        '
        Me.Cmd_Time.BackColor = System.Drawing.Color.Aquamarine
        Me.Cmd_Time.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Cmd_Time, "Cmd_Time")
        Me.Cmd_Time.Name = "Cmd_Time"
        Me.HelpProvider1.SetShowHelp(Me.Cmd_Time, CType(resources.GetObject("Cmd_Time.ShowHelp"), Boolean))
        Me.Cmd_Time.Tag = "4"
        Me.Cmd_Time.UseVisualStyleBackColor = False
        '
        'lblTimer
        '
        Me.lblTimer.BackColor = System.Drawing.Color.White
        Me.lblTimer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTimer, "lblTimer")
        Me.lblTimer.Name = "lblTimer"
        Me.HelpProvider1.SetShowHelp(Me.lblTimer, CType(resources.GetObject("lblTimer.ShowHelp"), Boolean))
        '
        'grbLog
        '
        Me.grbLog.Controls.Add(Me.CmdLogging)
        Me.grbLog.Controls.Add(Me.CmdTrace)
        Me.grbLog.Controls.Add(Me.chkAllStop)
        Me.grbLog.Controls.Add(Me.chkAllStart)
        Me.grbLog.Controls.Add(Me.lblLSAdr)
        Me.grbLog.Controls.Add(Me.Label6)
        resources.ApplyResources(Me.grbLog, "grbLog")
        Me.grbLog.Name = "grbLog"
        Me.HelpProvider1.SetShowHelp(Me.grbLog, CType(resources.GetObject("grbLog.ShowHelp"), Boolean))
        Me.grbLog.TabStop = False
        '
        'CmdLogging
        '
        resources.ApplyResources(Me.CmdLogging, "CmdLogging")
        Me.CmdLogging.Name = "CmdLogging"
        Me.HelpProvider1.SetShowHelp(Me.CmdLogging, CType(resources.GetObject("CmdLogging.ShowHelp"), Boolean))
        Me.CmdLogging.UseVisualStyleBackColor = True
        '
        'CmdTrace
        '
        resources.ApplyResources(Me.CmdTrace, "CmdTrace")
        Me.CmdTrace.Name = "CmdTrace"
        Me.HelpProvider1.SetShowHelp(Me.CmdTrace, CType(resources.GetObject("CmdTrace.ShowHelp"), Boolean))
        Me.CmdTrace.UseVisualStyleBackColor = True
        '
        'chkAllStop
        '
        resources.ApplyResources(Me.chkAllStop, "chkAllStop")
        Me.chkAllStop.Name = "chkAllStop"
        Me.HelpProvider1.SetShowHelp(Me.chkAllStop, CType(resources.GetObject("chkAllStop.ShowHelp"), Boolean))
        Me.chkAllStop.UseVisualStyleBackColor = True
        '
        'chkAllStart
        '
        resources.ApplyResources(Me.chkAllStart, "chkAllStart")
        Me.chkAllStart.Name = "chkAllStart"
        Me.HelpProvider1.SetShowHelp(Me.chkAllStart, CType(resources.GetObject("chkAllStart.ShowHelp"), Boolean))
        Me.chkAllStart.UseVisualStyleBackColor = True
        '
        'lblLSAdr
        '
        Me.lblLSAdr.BackColor = System.Drawing.Color.White
        Me.lblLSAdr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblLSAdr, "lblLSAdr")
        Me.lblLSAdr.Name = "lblLSAdr"
        Me.HelpProvider1.SetShowHelp(Me.lblLSAdr, CType(resources.GetObject("lblLSAdr.ShowHelp"), Boolean))
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        Me.HelpProvider1.SetShowHelp(Me.Label6, CType(resources.GetObject("Label6.ShowHelp"), Boolean))
        '
        'grbKyousai
        '
        Me.grbKyousai.Controls.Add(Me.GroupBox2)
        Me.grbKyousai.Controls.Add(Me.grbHikaku)
        resources.ApplyResources(Me.grbKyousai, "grbKyousai")
        Me.grbKyousai.Name = "grbKyousai"
        Me.HelpProvider1.SetShowHelp(Me.grbKyousai, CType(resources.GetObject("grbKyousai.ShowHelp"), Boolean))
        Me.grbKyousai.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblGrpTani)
        Me.GroupBox2.Controls.Add(Me.cmdGrpTani)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cmbSyosuten)
        Me.GroupBox2.Controls.Add(Me.lblGrpCyouziT)
        Me.GroupBox2.Controls.Add(Me.lblGrpSlT)
        Me.GroupBox2.Controls.Add(Me.lblGrpShT)
        Me.GroupBox2.Controls.Add(Me.cmdFulltime)
        Me.GroupBox2.Controls.Add(Me.lblGrpCyouziV)
        Me.GroupBox2.Controls.Add(Me.CmdDiv)
        Me.GroupBox2.Controls.Add(Me.CmdSl)
        Me.GroupBox2.Controls.Add(Me.CmdSh)
        Me.GroupBox2.Controls.Add(Me.lblGrpDivV)
        Me.GroupBox2.Controls.Add(Me.lblGrpSlV)
        Me.GroupBox2.Controls.Add(Me.lblGrpShV)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox2, CType(resources.GetObject("GroupBox2.ShowHelp"), Boolean))
        Me.GroupBox2.TabStop = False
        '
        'lblGrpTani
        '
        Me.lblGrpTani.BackColor = System.Drawing.Color.White
        Me.lblGrpTani.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblGrpTani, "lblGrpTani")
        Me.lblGrpTani.Name = "lblGrpTani"
        Me.HelpProvider1.SetShowHelp(Me.lblGrpTani, CType(resources.GetObject("lblGrpTani.ShowHelp"), Boolean))
        '
        'cmdGrpTani
        '
        Me.cmdGrpTani.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.cmdGrpTani, "cmdGrpTani")
        Me.cmdGrpTani.Name = "cmdGrpTani"
        Me.HelpProvider1.SetShowHelp(Me.cmdGrpTani, CType(resources.GetObject("cmdGrpTani.ShowHelp"), Boolean))
        Me.cmdGrpTani.Tag = "3"
        Me.cmdGrpTani.UseVisualStyleBackColor = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.HelpProvider1.SetShowHelp(Me.Label2, CType(resources.GetObject("Label2.ShowHelp"), Boolean))
        '
        'cmbSyosuten
        '
        resources.ApplyResources(Me.cmbSyosuten, "cmbSyosuten")
        Me.cmbSyosuten.FormattingEnabled = True
        Me.cmbSyosuten.Name = "cmbSyosuten"
        Me.HelpProvider1.SetShowHelp(Me.cmbSyosuten, CType(resources.GetObject("cmbSyosuten.ShowHelp"), Boolean))
        '
        'lblGrpCyouziT
        '
        resources.ApplyResources(Me.lblGrpCyouziT, "lblGrpCyouziT")
        Me.lblGrpCyouziT.Name = "lblGrpCyouziT"
        Me.HelpProvider1.SetShowHelp(Me.lblGrpCyouziT, CType(resources.GetObject("lblGrpCyouziT.ShowHelp"), Boolean))
        '
        'lblGrpSlT
        '
        resources.ApplyResources(Me.lblGrpSlT, "lblGrpSlT")
        Me.lblGrpSlT.Name = "lblGrpSlT"
        Me.HelpProvider1.SetShowHelp(Me.lblGrpSlT, CType(resources.GetObject("lblGrpSlT.ShowHelp"), Boolean))
        '
        'lblGrpShT
        '
        resources.ApplyResources(Me.lblGrpShT, "lblGrpShT")
        Me.lblGrpShT.Name = "lblGrpShT"
        Me.HelpProvider1.SetShowHelp(Me.lblGrpShT, CType(resources.GetObject("lblGrpShT.ShowHelp"), Boolean))
        '
        'cmdFulltime
        '
        Me.cmdFulltime.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.cmdFulltime, "cmdFulltime")
        Me.cmdFulltime.Name = "cmdFulltime"
        Me.HelpProvider1.SetShowHelp(Me.cmdFulltime, CType(resources.GetObject("cmdFulltime.ShowHelp"), Boolean))
        Me.cmdFulltime.Tag = "1"
        Me.cmdFulltime.UseVisualStyleBackColor = False
        '
        'lblGrpCyouziV
        '
        Me.lblGrpCyouziV.BackColor = System.Drawing.Color.White
        Me.lblGrpCyouziV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblGrpCyouziV, "lblGrpCyouziV")
        Me.lblGrpCyouziV.Name = "lblGrpCyouziV"
        Me.HelpProvider1.SetShowHelp(Me.lblGrpCyouziV, CType(resources.GetObject("lblGrpCyouziV.ShowHelp"), Boolean))
        '
        'CmdDiv
        '
        Me.CmdDiv.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.CmdDiv, "CmdDiv")
        Me.CmdDiv.Name = "CmdDiv"
        Me.HelpProvider1.SetShowHelp(Me.CmdDiv, CType(resources.GetObject("CmdDiv.ShowHelp"), Boolean))
        Me.CmdDiv.Tag = "3"
        Me.CmdDiv.UseVisualStyleBackColor = False
        '
        'CmdSl
        '
        Me.CmdSl.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.CmdSl, "CmdSl")
        Me.CmdSl.Name = "CmdSl"
        Me.HelpProvider1.SetShowHelp(Me.CmdSl, CType(resources.GetObject("CmdSl.ShowHelp"), Boolean))
        Me.CmdSl.Tag = "2"
        Me.CmdSl.UseVisualStyleBackColor = False
        '
        'CmdSh
        '
        Me.CmdSh.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.CmdSh, "CmdSh")
        Me.CmdSh.Name = "CmdSh"
        Me.HelpProvider1.SetShowHelp(Me.CmdSh, CType(resources.GetObject("CmdSh.ShowHelp"), Boolean))
        Me.CmdSh.Tag = "1"
        Me.CmdSh.UseVisualStyleBackColor = False
        '
        'lblGrpDivV
        '
        Me.lblGrpDivV.BackColor = System.Drawing.Color.White
        Me.lblGrpDivV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblGrpDivV, "lblGrpDivV")
        Me.lblGrpDivV.Name = "lblGrpDivV"
        Me.HelpProvider1.SetShowHelp(Me.lblGrpDivV, CType(resources.GetObject("lblGrpDivV.ShowHelp"), Boolean))
        '
        'lblGrpSlV
        '
        Me.lblGrpSlV.BackColor = System.Drawing.Color.White
        Me.lblGrpSlV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblGrpSlV, "lblGrpSlV")
        Me.lblGrpSlV.Name = "lblGrpSlV"
        Me.HelpProvider1.SetShowHelp(Me.lblGrpSlV, CType(resources.GetObject("lblGrpSlV.ShowHelp"), Boolean))
        '
        'lblGrpShV
        '
        Me.lblGrpShV.BackColor = System.Drawing.Color.White
        Me.lblGrpShV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblGrpShV, "lblGrpShV")
        Me.lblGrpShV.Name = "lblGrpShV"
        Me.HelpProvider1.SetShowHelp(Me.lblGrpShV, CType(resources.GetObject("lblGrpShV.ShowHelp"), Boolean))
        '
        'grbHikaku
        '
        Me.grbHikaku.Controls.Add(Me.btnPaint5)
        Me.grbHikaku.Controls.Add(Me.btnPaint4)
        Me.grbHikaku.Controls.Add(Me.btnPaint3)
        Me.grbHikaku.Controls.Add(Me.btnPaint2)
        Me.grbHikaku.Controls.Add(Me.btnPaint1)
        Me.grbHikaku.Controls.Add(Me.btnPaint0)
        Me.grbHikaku.Controls.Add(Me.lblPaintT5)
        Me.grbHikaku.Controls.Add(Me.lblPaintV5)
        Me.grbHikaku.Controls.Add(Me.chkPaint5)
        Me.grbHikaku.Controls.Add(Me.lblPaintT4)
        Me.grbHikaku.Controls.Add(Me.lblPaintV4)
        Me.grbHikaku.Controls.Add(Me.lblPaintT3)
        Me.grbHikaku.Controls.Add(Me.lblPaintV3)
        Me.grbHikaku.Controls.Add(Me.lblPaintT2)
        Me.grbHikaku.Controls.Add(Me.lblPaintV2)
        Me.grbHikaku.Controls.Add(Me.lblPaintT1)
        Me.grbHikaku.Controls.Add(Me.lblPaintV1)
        Me.grbHikaku.Controls.Add(Me.lblPaintT0)
        Me.grbHikaku.Controls.Add(Me.lblPaintV0)
        Me.grbHikaku.Controls.Add(Me.chkPaint4)
        Me.grbHikaku.Controls.Add(Me.chkPaint3)
        Me.grbHikaku.Controls.Add(Me.chkPaint2)
        Me.grbHikaku.Controls.Add(Me.chkPaint1)
        Me.grbHikaku.Controls.Add(Me.chkPaint0)
        resources.ApplyResources(Me.grbHikaku, "grbHikaku")
        Me.grbHikaku.Name = "grbHikaku"
        Me.HelpProvider1.SetShowHelp(Me.grbHikaku, CType(resources.GetObject("grbHikaku.ShowHelp"), Boolean))
        Me.grbHikaku.TabStop = False
        '
        'btnPaint5
        '
        Me.btnPaint5.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.btnPaint5, "btnPaint5")
        Me.btnPaint5.Name = "btnPaint5"
        Me.HelpProvider1.SetShowHelp(Me.btnPaint5, CType(resources.GetObject("btnPaint5.ShowHelp"), Boolean))
        Me.btnPaint5.UseVisualStyleBackColor = False
        '
        'btnPaint4
        '
        Me.btnPaint4.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.btnPaint4, "btnPaint4")
        Me.btnPaint4.Name = "btnPaint4"
        Me.HelpProvider1.SetShowHelp(Me.btnPaint4, CType(resources.GetObject("btnPaint4.ShowHelp"), Boolean))
        Me.btnPaint4.UseVisualStyleBackColor = False
        '
        'btnPaint3
        '
        Me.btnPaint3.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.btnPaint3, "btnPaint3")
        Me.btnPaint3.Name = "btnPaint3"
        Me.HelpProvider1.SetShowHelp(Me.btnPaint3, CType(resources.GetObject("btnPaint3.ShowHelp"), Boolean))
        Me.btnPaint3.UseVisualStyleBackColor = False
        '
        'btnPaint2
        '
        Me.btnPaint2.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.btnPaint2, "btnPaint2")
        Me.btnPaint2.Name = "btnPaint2"
        Me.HelpProvider1.SetShowHelp(Me.btnPaint2, CType(resources.GetObject("btnPaint2.ShowHelp"), Boolean))
        Me.btnPaint2.UseVisualStyleBackColor = False
        '
        'btnPaint1
        '
        Me.btnPaint1.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.btnPaint1, "btnPaint1")
        Me.btnPaint1.Name = "btnPaint1"
        Me.HelpProvider1.SetShowHelp(Me.btnPaint1, CType(resources.GetObject("btnPaint1.ShowHelp"), Boolean))
        Me.btnPaint1.UseVisualStyleBackColor = False
        '
        'btnPaint0
        '
        Me.btnPaint0.BackColor = System.Drawing.Color.Aquamarine
        resources.ApplyResources(Me.btnPaint0, "btnPaint0")
        Me.btnPaint0.Name = "btnPaint0"
        Me.HelpProvider1.SetShowHelp(Me.btnPaint0, CType(resources.GetObject("btnPaint0.ShowHelp"), Boolean))
        Me.btnPaint0.UseVisualStyleBackColor = False
        '
        'lblPaintT5
        '
        resources.ApplyResources(Me.lblPaintT5, "lblPaintT5")
        Me.lblPaintT5.Name = "lblPaintT5"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintT5, CType(resources.GetObject("lblPaintT5.ShowHelp"), Boolean))
        '
        'lblPaintV5
        '
        Me.lblPaintV5.BackColor = System.Drawing.Color.White
        Me.lblPaintV5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPaintV5, "lblPaintV5")
        Me.lblPaintV5.Name = "lblPaintV5"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintV5, CType(resources.GetObject("lblPaintV5.ShowHelp"), Boolean))
        '
        'chkPaint5
        '
        resources.ApplyResources(Me.chkPaint5, "chkPaint5")
        Me.chkPaint5.Name = "chkPaint5"
        Me.HelpProvider1.SetShowHelp(Me.chkPaint5, CType(resources.GetObject("chkPaint5.ShowHelp"), Boolean))
        Me.chkPaint5.UseVisualStyleBackColor = True
        '
        'lblPaintT4
        '
        resources.ApplyResources(Me.lblPaintT4, "lblPaintT4")
        Me.lblPaintT4.Name = "lblPaintT4"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintT4, CType(resources.GetObject("lblPaintT4.ShowHelp"), Boolean))
        '
        'lblPaintV4
        '
        Me.lblPaintV4.BackColor = System.Drawing.Color.White
        Me.lblPaintV4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPaintV4, "lblPaintV4")
        Me.lblPaintV4.Name = "lblPaintV4"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintV4, CType(resources.GetObject("lblPaintV4.ShowHelp"), Boolean))
        '
        'lblPaintT3
        '
        resources.ApplyResources(Me.lblPaintT3, "lblPaintT3")
        Me.lblPaintT3.Name = "lblPaintT3"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintT3, CType(resources.GetObject("lblPaintT3.ShowHelp"), Boolean))
        '
        'lblPaintV3
        '
        Me.lblPaintV3.BackColor = System.Drawing.Color.White
        Me.lblPaintV3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPaintV3, "lblPaintV3")
        Me.lblPaintV3.Name = "lblPaintV3"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintV3, CType(resources.GetObject("lblPaintV3.ShowHelp"), Boolean))
        '
        'lblPaintT2
        '
        resources.ApplyResources(Me.lblPaintT2, "lblPaintT2")
        Me.lblPaintT2.Name = "lblPaintT2"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintT2, CType(resources.GetObject("lblPaintT2.ShowHelp"), Boolean))
        '
        'lblPaintV2
        '
        Me.lblPaintV2.BackColor = System.Drawing.Color.White
        Me.lblPaintV2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPaintV2, "lblPaintV2")
        Me.lblPaintV2.Name = "lblPaintV2"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintV2, CType(resources.GetObject("lblPaintV2.ShowHelp"), Boolean))
        '
        'lblPaintT1
        '
        resources.ApplyResources(Me.lblPaintT1, "lblPaintT1")
        Me.lblPaintT1.Name = "lblPaintT1"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintT1, CType(resources.GetObject("lblPaintT1.ShowHelp"), Boolean))
        '
        'lblPaintV1
        '
        Me.lblPaintV1.BackColor = System.Drawing.Color.White
        Me.lblPaintV1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPaintV1, "lblPaintV1")
        Me.lblPaintV1.Name = "lblPaintV1"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintV1, CType(resources.GetObject("lblPaintV1.ShowHelp"), Boolean))
        '
        'lblPaintT0
        '
        resources.ApplyResources(Me.lblPaintT0, "lblPaintT0")
        Me.lblPaintT0.Name = "lblPaintT0"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintT0, CType(resources.GetObject("lblPaintT0.ShowHelp"), Boolean))
        '
        'lblPaintV0
        '
        Me.lblPaintV0.BackColor = System.Drawing.Color.White
        Me.lblPaintV0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblPaintV0, "lblPaintV0")
        Me.lblPaintV0.Name = "lblPaintV0"
        Me.HelpProvider1.SetShowHelp(Me.lblPaintV0, CType(resources.GetObject("lblPaintV0.ShowHelp"), Boolean))
        '
        'chkPaint4
        '
        resources.ApplyResources(Me.chkPaint4, "chkPaint4")
        Me.chkPaint4.Name = "chkPaint4"
        Me.HelpProvider1.SetShowHelp(Me.chkPaint4, CType(resources.GetObject("chkPaint4.ShowHelp"), Boolean))
        Me.chkPaint4.UseVisualStyleBackColor = True
        '
        'chkPaint3
        '
        resources.ApplyResources(Me.chkPaint3, "chkPaint3")
        Me.chkPaint3.Name = "chkPaint3"
        Me.HelpProvider1.SetShowHelp(Me.chkPaint3, CType(resources.GetObject("chkPaint3.ShowHelp"), Boolean))
        Me.chkPaint3.UseVisualStyleBackColor = True
        '
        'chkPaint2
        '
        resources.ApplyResources(Me.chkPaint2, "chkPaint2")
        Me.chkPaint2.Name = "chkPaint2"
        Me.HelpProvider1.SetShowHelp(Me.chkPaint2, CType(resources.GetObject("chkPaint2.ShowHelp"), Boolean))
        Me.chkPaint2.UseVisualStyleBackColor = True
        '
        'chkPaint1
        '
        resources.ApplyResources(Me.chkPaint1, "chkPaint1")
        Me.chkPaint1.Name = "chkPaint1"
        Me.HelpProvider1.SetShowHelp(Me.chkPaint1, CType(resources.GetObject("chkPaint1.ShowHelp"), Boolean))
        Me.chkPaint1.UseVisualStyleBackColor = True
        '
        'chkPaint0
        '
        resources.ApplyResources(Me.chkPaint0, "chkPaint0")
        Me.chkPaint0.Name = "chkPaint0"
        Me.HelpProvider1.SetShowHelp(Me.chkPaint0, CType(resources.GetObject("chkPaint0.ShowHelp"), Boolean))
        Me.chkPaint0.UseVisualStyleBackColor = True
        '
        'grbGamen
        '
        Me.grbGamen.Controls.Add(Me.lblTraceErr)
        resources.ApplyResources(Me.grbGamen, "grbGamen")
        Me.grbGamen.Name = "grbGamen"
        Me.HelpProvider1.SetShowHelp(Me.grbGamen, CType(resources.GetObject("grbGamen.ShowHelp"), Boolean))
        Me.grbGamen.TabStop = False
        '
        'lblTraceErr
        '
        Me.lblTraceErr.BackColor = System.Drawing.Color.Khaki
        Me.lblTraceErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblTraceErr, "lblTraceErr")
        Me.lblTraceErr.Name = "lblTraceErr"
        Me.HelpProvider1.SetShowHelp(Me.lblTraceErr, CType(resources.GetObject("lblTraceErr.ShowHelp"), Boolean))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.HelpProvider1.SetShowHelp(Me.Label1, CType(resources.GetObject("Label1.ShowHelp"), Boolean))
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.HelpProvider1.SetShowHelp(Me.Label3, CType(resources.GetObject("Label3.ShowHelp"), Boolean))
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        Me.HelpProvider1.SetShowHelp(Me.Label24, CType(resources.GetObject("Label24.ShowHelp"), Boolean))
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        Me.HelpProvider1.SetShowHelp(Me.Label25, CType(resources.GetObject("Label25.ShowHelp"), Boolean))
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        Me.HelpProvider1.SetShowHelp(Me.Label26, CType(resources.GetObject("Label26.ShowHelp"), Boolean))
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        Me.HelpProvider1.SetShowHelp(Me.Label27, CType(resources.GetObject("Label27.ShowHelp"), Boolean))
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        Me.HelpProvider1.SetShowHelp(Me.Label28, CType(resources.GetObject("Label28.ShowHelp"), Boolean))
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        Me.HelpProvider1.SetShowHelp(Me.Label29, CType(resources.GetObject("Label29.ShowHelp"), Boolean))
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        Me.HelpProvider1.SetShowHelp(Me.Label30, CType(resources.GetObject("Label30.ShowHelp"), Boolean))
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        Me.HelpProvider1.SetShowHelp(Me.Label31, CType(resources.GetObject("Label31.ShowHelp"), Boolean))
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        Me.HelpProvider1.SetShowHelp(Me.Label32, CType(resources.GetObject("Label32.ShowHelp"), Boolean))
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.HelpProvider1.SetShowHelp(Me.Button1, CType(resources.GetObject("Button1.ShowHelp"), Boolean))
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        Me.HelpProvider1.SetShowHelp(Me.Label33, CType(resources.GetObject("Label33.ShowHelp"), Boolean))
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        Me.HelpProvider1.SetShowHelp(Me.Label34, CType(resources.GetObject("Label34.ShowHelp"), Boolean))
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.White
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        Me.HelpProvider1.SetShowHelp(Me.Label35, CType(resources.GetObject("Label35.ShowHelp"), Boolean))
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        Me.HelpProvider1.SetShowHelp(Me.Label36, CType(resources.GetObject("Label36.ShowHelp"), Boolean))
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        Me.HelpProvider1.SetShowHelp(Me.Label37, CType(resources.GetObject("Label37.ShowHelp"), Boolean))
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        Me.HelpProvider1.SetShowHelp(Me.Label38, CType(resources.GetObject("Label38.ShowHelp"), Boolean))
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.White
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        Me.HelpProvider1.SetShowHelp(Me.Label39, CType(resources.GetObject("Label39.ShowHelp"), Boolean))
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        Me.HelpProvider1.SetShowHelp(Me.Label40, CType(resources.GetObject("Label40.ShowHelp"), Boolean))
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.White
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        Me.HelpProvider1.SetShowHelp(Me.Label41, CType(resources.GetObject("Label41.ShowHelp"), Boolean))
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.White
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        Me.HelpProvider1.SetShowHelp(Me.Label42, CType(resources.GetObject("Label42.ShowHelp"), Boolean))
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.White
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        Me.HelpProvider1.SetShowHelp(Me.Label43, CType(resources.GetObject("Label43.ShowHelp"), Boolean))
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        Me.HelpProvider1.SetShowHelp(Me.Label44, CType(resources.GetObject("Label44.ShowHelp"), Boolean))
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.White
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        Me.HelpProvider1.SetShowHelp(Me.Label45, CType(resources.GetObject("Label45.ShowHelp"), Boolean))
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        Me.HelpProvider1.SetShowHelp(Me.Label46, CType(resources.GetObject("Label46.ShowHelp"), Boolean))
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.White
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        Me.HelpProvider1.SetShowHelp(Me.Label47, CType(resources.GetObject("Label47.ShowHelp"), Boolean))
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.White
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        Me.HelpProvider1.SetShowHelp(Me.Label48, CType(resources.GetObject("Label48.ShowHelp"), Boolean))
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.White
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        Me.HelpProvider1.SetShowHelp(Me.Label49, CType(resources.GetObject("Label49.ShowHelp"), Boolean))
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.White
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        Me.HelpProvider1.SetShowHelp(Me.Label50, CType(resources.GetObject("Label50.ShowHelp"), Boolean))
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.White
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        Me.HelpProvider1.SetShowHelp(Me.Label51, CType(resources.GetObject("Label51.ShowHelp"), Boolean))
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.White
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        Me.HelpProvider1.SetShowHelp(Me.Label52, CType(resources.GetObject("Label52.ShowHelp"), Boolean))
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.HelpProvider1.SetShowHelp(Me.Button2, CType(resources.GetObject("Button2.ShowHelp"), Boolean))
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.HelpProvider1.SetShowHelp(Me.Button3, CType(resources.GetObject("Button3.ShowHelp"), Boolean))
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.HelpProvider1.SetShowHelp(Me.Button4, CType(resources.GetObject("Button4.ShowHelp"), Boolean))
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.HelpProvider1.SetShowHelp(Me.Button5, CType(resources.GetObject("Button5.ShowHelp"), Boolean))
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.HelpProvider1.SetShowHelp(Me.Button6, CType(resources.GetObject("Button6.ShowHelp"), Boolean))
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.HelpProvider1.SetShowHelp(Me.Button7, CType(resources.GetObject("Button7.ShowHelp"), Boolean))
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.Name = "Button8"
        Me.HelpProvider1.SetShowHelp(Me.Button8, CType(resources.GetObject("Button8.ShowHelp"), Boolean))
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button9, "Button9")
        Me.Button9.Name = "Button9"
        Me.HelpProvider1.SetShowHelp(Me.Button9, CType(resources.GetObject("Button9.ShowHelp"), Boolean))
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button10, "Button10")
        Me.Button10.Name = "Button10"
        Me.HelpProvider1.SetShowHelp(Me.Button10, CType(resources.GetObject("Button10.ShowHelp"), Boolean))
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button11, "Button11")
        Me.Button11.Name = "Button11"
        Me.HelpProvider1.SetShowHelp(Me.Button11, CType(resources.GetObject("Button11.ShowHelp"), Boolean))
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button12, "Button12")
        Me.Button12.Name = "Button12"
        Me.HelpProvider1.SetShowHelp(Me.Button12, CType(resources.GetObject("Button12.ShowHelp"), Boolean))
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button13, "Button13")
        Me.Button13.Name = "Button13"
        Me.HelpProvider1.SetShowHelp(Me.Button13, CType(resources.GetObject("Button13.ShowHelp"), Boolean))
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button14, "Button14")
        Me.Button14.Name = "Button14"
        Me.HelpProvider1.SetShowHelp(Me.Button14, CType(resources.GetObject("Button14.ShowHelp"), Boolean))
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button15, "Button15")
        Me.Button15.Name = "Button15"
        Me.HelpProvider1.SetShowHelp(Me.Button15, CType(resources.GetObject("Button15.ShowHelp"), Boolean))
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button16, "Button16")
        Me.Button16.Name = "Button16"
        Me.HelpProvider1.SetShowHelp(Me.Button16, CType(resources.GetObject("Button16.ShowHelp"), Boolean))
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button17, "Button17")
        Me.Button17.Name = "Button17"
        Me.HelpProvider1.SetShowHelp(Me.Button17, CType(resources.GetObject("Button17.ShowHelp"), Boolean))
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button18, "Button18")
        Me.Button18.Name = "Button18"
        Me.HelpProvider1.SetShowHelp(Me.Button18, CType(resources.GetObject("Button18.ShowHelp"), Boolean))
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button19, "Button19")
        Me.Button19.Name = "Button19"
        Me.HelpProvider1.SetShowHelp(Me.Button19, CType(resources.GetObject("Button19.ShowHelp"), Boolean))
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Button20, "Button20")
        Me.Button20.Name = "Button20"
        Me.HelpProvider1.SetShowHelp(Me.Button20, CType(resources.GetObject("Button20.ShowHelp"), Boolean))
        Me.Button20.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "StatusBar", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HeadSpace, Me.StatusZyoutai, Me.StatusError, Me.StatusGraph, Me.StatusLogging, Me.StatusTrace, Me.SpaceLabel1, Me.lbl_statusCom, Me.lbl_statusAdr, Me.lbl_statusSpeed, Me.lbl_statusParity, Me.lbl_statusProtocol})
        Me.StatusStrip1.Location = My.MySettings.Default.StatusBar
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.HelpProvider1.SetShowHelp(Me.StatusStrip1, CType(resources.GetObject("StatusStrip1.ShowHelp"), Boolean))
        Me.StatusStrip1.SizingGrip = False
        '
        'HeadSpace
        '
        Me.HeadSpace.ForeColor = System.Drawing.Color.Black
        Me.HeadSpace.Name = "HeadSpace"
        resources.ApplyResources(Me.HeadSpace, "HeadSpace")
        '
        'StatusZyoutai
        '
        resources.ApplyResources(Me.StatusZyoutai, "StatusZyoutai")
        Me.StatusZyoutai.BackColor = System.Drawing.Color.PaleGreen
        Me.StatusZyoutai.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.StatusZyoutai.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StatusZyoutai.Name = "StatusZyoutai"
        Me.StatusZyoutai.VisitedLinkColor = System.Drawing.Color.Fuchsia
        '
        'StatusError
        '
        Me.StatusError.BackColor = System.Drawing.Color.Red
        Me.StatusError.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StatusError.Name = "StatusError"
        resources.ApplyResources(Me.StatusError, "StatusError")
        '
        'StatusGraph
        '
        Me.StatusGraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StatusGraph.Name = "StatusGraph"
        resources.ApplyResources(Me.StatusGraph, "StatusGraph")
        '
        'StatusLogging
        '
        Me.StatusLogging.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StatusLogging.Name = "StatusLogging"
        resources.ApplyResources(Me.StatusLogging, "StatusLogging")
        '
        'StatusTrace
        '
        Me.StatusTrace.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusTrace.Name = "StatusTrace"
        resources.ApplyResources(Me.StatusTrace, "StatusTrace")
        '
        'SpaceLabel1
        '
        Me.SpaceLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.SpaceLabel1.Name = "SpaceLabel1"
        resources.ApplyResources(Me.SpaceLabel1, "SpaceLabel1")
        Me.SpaceLabel1.Spring = True
        '
        'lbl_statusCom
        '
        resources.ApplyResources(Me.lbl_statusCom, "lbl_statusCom")
        Me.lbl_statusCom.BackColor = System.Drawing.Color.PaleGreen
        Me.lbl_statusCom.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbl_statusCom.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.lbl_statusCom.Name = "lbl_statusCom"
        '
        'lbl_statusAdr
        '
        resources.ApplyResources(Me.lbl_statusAdr, "lbl_statusAdr")
        Me.lbl_statusAdr.BackColor = System.Drawing.Color.PaleGreen
        Me.lbl_statusAdr.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbl_statusAdr.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.lbl_statusAdr.Name = "lbl_statusAdr"
        '
        'lbl_statusSpeed
        '
        resources.ApplyResources(Me.lbl_statusSpeed, "lbl_statusSpeed")
        Me.lbl_statusSpeed.BackColor = System.Drawing.Color.PaleGreen
        Me.lbl_statusSpeed.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbl_statusSpeed.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.lbl_statusSpeed.Name = "lbl_statusSpeed"
        '
        'lbl_statusParity
        '
        resources.ApplyResources(Me.lbl_statusParity, "lbl_statusParity")
        Me.lbl_statusParity.BackColor = System.Drawing.Color.PaleGreen
        Me.lbl_statusParity.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbl_statusParity.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.lbl_statusParity.Name = "lbl_statusParity"
        '
        'lbl_statusProtocol
        '
        resources.ApplyResources(Me.lbl_statusProtocol, "lbl_statusProtocol")
        Me.lbl_statusProtocol.BackColor = System.Drawing.Color.PaleGreen
        Me.lbl_statusProtocol.BorderSides = CType((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.lbl_statusProtocol.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.lbl_statusProtocol.Name = "lbl_statusProtocol"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.HelpProvider1.SetShowHelp(Me.TableLayoutPanel1, CType(resources.GetObject("TableLayoutPanel1.ShowHelp"), Boolean))
        '
        'lblErrMsg
        '
        Me.lblErrMsg.BackColor = System.Drawing.Color.Khaki
        Me.lblErrMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblErrMsg, "lblErrMsg")
        Me.lblErrMsg.Name = "lblErrMsg"
        Me.HelpProvider1.SetShowHelp(Me.lblErrMsg, CType(resources.GetObject("lblErrMsg.ShowHelp"), Boolean))
        '
        'Timer_Log
        '
        Me.Timer_Log.Interval = 150
        '
        'Timer_Chart
        '
        Me.Timer_Chart.Interval = 200
        '
        'MainDisp
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Menu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.Menu1
        Me.MaximizeBox = False
        Me.Name = "MainDisp"
        Me.HelpProvider1.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.Menu1.ResumeLayout(False)
        Me.Menu1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrbMainCH1.ResumeLayout(False)
        Me.GrbMainCH1.PerformLayout()
        Me.GrbMainCH2.ResumeLayout(False)
        Me.GrbMainCH2.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.grbLogTime.ResumeLayout(False)
        Me.grbLogTime.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grbLog.ResumeLayout(False)
        Me.grbLog.PerformLayout()
        Me.grbKyousai.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grbHikaku.ResumeLayout(False)
        Me.grbHikaku.PerformLayout()
        Me.grbGamen.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
