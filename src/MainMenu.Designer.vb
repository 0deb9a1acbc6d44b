Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainMenu))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelTitle = New System.Windows.Forms.Panel()
        Me.Buttonclose = New System.Windows.Forms.Button()
        Me.PanelParent = New System.Windows.Forms.Panel()
        Me.LicP3 = New System.Windows.Forms.Panel()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.appLic2 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.licensekey = New System.Windows.Forms.TextBox()
        Me.License = New System.Windows.Forms.DataGridView()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LicP1 = New System.Windows.Forms.Panel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.EndCPU = New System.Windows.Forms.Panel()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.EndStart = New System.Windows.Forms.Panel()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.EndTune = New System.Windows.Forms.Panel()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.MsgTune = New System.Windows.Forms.Label()
        Me.LicP2 = New System.Windows.Forms.Panel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.UPS = New System.Windows.Forms.TextBox()
        Me.authLic = New System.Windows.Forms.Button()
        Me.UID2 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.KEY = New System.Windows.Forms.TextBox()
        Me.UID1 = New System.Windows.Forms.TextBox()
        Me.appLic1 = New System.Windows.Forms.Button()
        Me.InstPower = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.InstUAC = New System.Windows.Forms.Panel()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.InstPrinter = New System.Windows.Forms.Panel()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.InstIME = New System.Windows.Forms.Panel()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemTune = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemStartup = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemUninstall = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemCPU = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemWindows = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSecure = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemProtect = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemPurchase = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemRollback = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemLicence2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemPCInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrowserProtectBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Study = New System.Windows.Forms.Panel()
        Me.StudyImage = New System.Windows.Forms.Panel()
        Me.PanelStudy = New System.Windows.Forms.Panel()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.StudyTitle = New System.Windows.Forms.Label()
        Me.GroupStudy2 = New System.Windows.Forms.GroupBox()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.GroupStudy1 = New System.Windows.Forms.GroupBox()
        Me.ButtonStudy = New System.Windows.Forms.Button()
        Me.LabelStudy2 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.FuncTab = New System.Windows.Forms.TabControl()
        Me.Func00 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Navi02 = New System.Windows.Forms.Button()
        Me.DisLic = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Dis7 = New System.Windows.Forms.Label()
        Me.Dis6 = New System.Windows.Forms.Label()
        Me.Dis5 = New System.Windows.Forms.Label()
        Me.Dis4 = New System.Windows.Forms.Label()
        Me.Dis3 = New System.Windows.Forms.Label()
        Me.Dis2 = New System.Windows.Forms.Label()
        Me.Dis1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.LabelMenu10 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.LabelMenu09 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.LabelMenu08 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.LabelMenu07 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.LabelMenu06 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.LabelMenu05 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.LabelMenu04 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.LabelMenu03 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.LabelMenu02 = New System.Windows.Forms.Label()
        Me.LabelMenu01 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Navi03 = New System.Windows.Forms.Button()
        Me.Navi01 = New System.Windows.Forms.Button()
        Me.LabelMenu13 = New System.Windows.Forms.Label()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Func01 = New System.Windows.Forms.TabPage()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupUpdate = New System.Windows.Forms.GroupBox()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckWinVersion = New System.Windows.Forms.ComboBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.CheckWinUpdate = New System.Windows.Forms.ComboBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.CheckAdobeFlash = New System.Windows.Forms.ComboBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.CheckAdobeReader = New System.Windows.Forms.ComboBox()
        Me.CheckJava = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBrowser = New System.Windows.Forms.GroupBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.CheckGCAddon = New System.Windows.Forms.CheckBox()
        Me.CheckGCCookie = New System.Windows.Forms.CheckBox()
        Me.CheckGCTemp = New System.Windows.Forms.CheckBox()
        Me.CheckGCHist = New System.Windows.Forms.CheckBox()
        Me.CheckFFAddon = New System.Windows.Forms.CheckBox()
        Me.CheckFFCookie = New System.Windows.Forms.CheckBox()
        Me.CheckFFTemp = New System.Windows.Forms.CheckBox()
        Me.CheckFFHist = New System.Windows.Forms.CheckBox()
        Me.CheckIEAddon = New System.Windows.Forms.CheckBox()
        Me.CheckIECookie = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CheckIETemp = New System.Windows.Forms.CheckBox()
        Me.CheckIEHist = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupModule = New System.Windows.Forms.GroupBox()
        Me.CheckAdobe = New System.Windows.Forms.CheckBox()
        Me.CheckMonitor = New System.Windows.Forms.CheckBox()
        Me.CheckOffice = New System.Windows.Forms.CheckBox()
        Me.CheckTune = New System.Windows.Forms.CheckBox()
        Me.GroupService = New System.Windows.Forms.GroupBox()
        Me.CheckWebClient = New System.Windows.Forms.CheckBox()
        Me.CheckWinDef = New System.Windows.Forms.CheckBox()
        Me.CheckWinSearch = New System.Windows.Forms.CheckBox()
        Me.CheckIP = New System.Windows.Forms.CheckBox()
        Me.CheckHomeP = New System.Windows.Forms.CheckBox()
        Me.CheckHomeL = New System.Windows.Forms.CheckBox()
        Me.CheckPeer3 = New System.Windows.Forms.CheckBox()
        Me.CheckPeer2 = New System.Windows.Forms.CheckBox()
        Me.CheckPeer1 = New System.Windows.Forms.CheckBox()
        Me.CheckWMP = New System.Windows.Forms.CheckBox()
        Me.CheckReal = New System.Windows.Forms.CheckBox()
        Me.CheckQuick = New System.Windows.Forms.CheckBox()
        Me.CheckiTune = New System.Windows.Forms.CheckBox()
        Me.GroupClean = New System.Windows.Forms.GroupBox()
        Me.CheckOptDrive = New System.Windows.Forms.CheckBox()
        Me.CheckPrinter = New System.Windows.Forms.CheckBox()
        Me.CheckFile = New System.Windows.Forms.CheckBox()
        Me.CheckReg = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.doTune = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Func02 = New System.Windows.Forms.TabPage()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.doStartup = New System.Windows.Forms.Button()
        Me.StartUpList = New System.Windows.Forms.DataGridView()
        Me.enable = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Recommend = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.iconImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.StartupName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IfDisabled = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Info = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.exepath = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.comp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.inRegistry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fullPath = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Current = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Func03 = New System.Windows.Forms.TabPage()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.UninstallBtn = New System.Windows.Forms.Button()
        Me.ReloadBtn = New System.Windows.Forms.Button()
        Me.Installed = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Func04 = New System.Windows.Forms.TabPage()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.doCPU = New System.Windows.Forms.Button()
        Me.ProcessList = New System.Windows.Forms.DataGridView()
        Me.Priority = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ProcessName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.indexExe = New System.Windows.Forms.Button()
        Me.reLoad = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Func05 = New System.Windows.Forms.TabPage()
        Me.PanelIME = New System.Windows.Forms.Panel()
        Me.doWinIME = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.WinIME = New System.Windows.Forms.Button()
        Me.PanelPrinter = New System.Windows.Forms.Panel()
        Me.doWinPrinter = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.WinNow = New System.Windows.Forms.Label()
        Me.WinPrinter = New System.Windows.Forms.Button()
        Me.PanelPower = New System.Windows.Forms.Panel()
        Me.doWinPower = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.WinPower = New System.Windows.Forms.Button()
        Me.PanelUAC = New System.Windows.Forms.Panel()
        Me.WinUAC = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.doWinUAC = New System.Windows.Forms.Button()
        Me.debugV78 = New System.Windows.Forms.Button()
        Me.debugXP = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.WinDesc = New System.Windows.Forms.Label()
        Me.Func06 = New System.Windows.Forms.TabPage()
        Me.ButtonSecTrendMicro = New System.Windows.Forms.Button()
        Me.ButtonSecNorton = New System.Windows.Forms.Button()
        Me.ButtonSecNorman = New System.Windows.Forms.Button()
        Me.ButtonSecMSE = New System.Windows.Forms.Button()
        Me.ButtonSecMcAfee = New System.Windows.Forms.Button()
        Me.ButtonSecESET = New System.Windows.Forms.Button()
        Me.ButtonSecBit = New System.Windows.Forms.Button()
        Me.ButtonSecAvira = New System.Windows.Forms.Button()
        Me.ButtonSecAVG = New System.Windows.Forms.Button()
        Me.ButtonSecAvast = New System.Windows.Forms.Button()
        Me.ButtonSecAgnitum = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.LinkOneCare = New System.Windows.Forms.LinkLabel()
        Me.LinkAntivir = New System.Windows.Forms.LinkLabel()
        Me.LinkESET = New System.Windows.Forms.LinkLabel()
        Me.LinkAgnitum = New System.Windows.Forms.LinkLabel()
        Me.LinkAVG = New System.Windows.Forms.LinkLabel()
        Me.LinkAvast = New System.Windows.Forms.LinkLabel()
        Me.LinkNorman = New System.Windows.Forms.LinkLabel()
        Me.LinkBitDefender = New System.Windows.Forms.LinkLabel()
        Me.LinkTrendMicro = New System.Windows.Forms.LinkLabel()
        Me.LinkMcAfee = New System.Windows.Forms.LinkLabel()
        Me.LinkNorton = New System.Windows.Forms.LinkLabel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Func07 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.restDay2 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.InfoProtectState = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.InfoProtectDate = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.InfoProtectDay = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.InfoProtectKey = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.InfoTuneState = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.InfoTuneKey = New System.Windows.Forms.Label()
        Me.InfoTuneDate = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.InfoTuneDay = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.LabelParent = New System.Windows.Forms.Label()
        Me.restDay = New System.Windows.Forms.Label()
        Me.Mail = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.UID = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.InfoMAC = New System.Windows.Forms.Label()
        Me.Func08 = New System.Windows.Forms.TabPage()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RestoreHistory = New System.Windows.Forms.ComboBox()
        Me.Rest = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Func09 = New System.Windows.Forms.TabPage()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.doUpdate = New System.Windows.Forms.Button()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Func10 = New System.Windows.Forms.TabPage()
        Me.ReportBrowser = New System.Windows.Forms.WebBrowser()
        Me.Func11 = New System.Windows.Forms.TabPage()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Version = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Func12 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DiskCheck = New System.Windows.Forms.Button()
        Me.DiskList = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.con = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Note = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.ParentID = New System.Windows.Forms.Label()
        Me.EXP = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.UserID = New System.Windows.Forms.Label()
        Me.LicKey = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.MACAddress = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.CPUName = New System.Windows.Forms.Label()
        Me.OSName = New System.Windows.Forms.Label()
        Me.SystemName = New System.Windows.Forms.Label()
        Me.MemorySize = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.doRemove = New System.Windows.Forms.Button()
        Me.TabPageBP = New System.Windows.Forms.TabPage()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.CheckModule3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckModule2IE = New System.Windows.Forms.CheckBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.CheckModule2FF = New System.Windows.Forms.CheckBox()
        Me.CheckModule2GC = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.TabPagePurchase = New System.Windows.Forms.TabPage()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.LeftPanel = New System.Windows.Forms.Panel()
        Me.Menu13 = New System.Windows.Forms.Button()
        Me.Menu10 = New System.Windows.Forms.Button()
        Me.Menu09 = New System.Windows.Forms.Button()
        Me.Menu08 = New System.Windows.Forms.Button()
        Me.Menu07 = New System.Windows.Forms.Button()
        Me.Menu06 = New System.Windows.Forms.Button()
        Me.Menu05 = New System.Windows.Forms.Button()
        Me.Menu04 = New System.Windows.Forms.Button()
        Me.Menu03 = New System.Windows.Forms.Button()
        Me.Menu02 = New System.Windows.Forms.Button()
        Me.Menu01 = New System.Windows.Forms.Button()
        Me.Menu00 = New System.Windows.Forms.Button()
        Me.Mask1 = New System.Windows.Forms.Panel()
        Me.Help = New System.Windows.Forms.Button()
        Me.SubTitle = New System.Windows.Forms.Label()
        Me.SubIcon = New System.Windows.Forms.Button()
        Me.Mask2 = New System.Windows.Forms.Panel()
        Me.Mask4 = New System.Windows.Forms.Panel()
        Me.Mask3 = New System.Windows.Forms.Panel()
        Me.PanelTitle.SuspendLayout()
        Me.PanelParent.SuspendLayout()
        Me.LicP3.SuspendLayout()
        CType(Me.License, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LicP1.SuspendLayout()
        Me.EndCPU.SuspendLayout()
        Me.EndStart.SuspendLayout()
        Me.EndTune.SuspendLayout()
        Me.LicP2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.InstPower.SuspendLayout()
        Me.InstUAC.SuspendLayout()
        Me.InstPrinter.SuspendLayout()
        Me.InstIME.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.Study.SuspendLayout()
        Me.PanelStudy.SuspendLayout()
        Me.GroupStudy2.SuspendLayout()
        Me.GroupStudy1.SuspendLayout()
        Me.FuncTab.SuspendLayout()
        Me.Func00.SuspendLayout()
        Me.Func01.SuspendLayout()
        Me.GroupUpdate.SuspendLayout()
        Me.GroupBrowser.SuspendLayout()
        Me.GroupModule.SuspendLayout()
        Me.GroupService.SuspendLayout()
        Me.GroupClean.SuspendLayout()
        Me.Func02.SuspendLayout()
        CType(Me.StartUpList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Func03.SuspendLayout()
        CType(Me.Installed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Func04.SuspendLayout()
        CType(Me.ProcessList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Func05.SuspendLayout()
        Me.PanelIME.SuspendLayout()
        Me.PanelPrinter.SuspendLayout()
        Me.PanelPower.SuspendLayout()
        Me.PanelUAC.SuspendLayout()
        Me.Func06.SuspendLayout()
        Me.Func07.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Func08.SuspendLayout()
        Me.Func09.SuspendLayout()
        Me.Func10.SuspendLayout()
        Me.Func11.SuspendLayout()
        Me.Func12.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPageBP.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPagePurchase.SuspendLayout()
        Me.LeftPanel.SuspendLayout()
        Me.Mask1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTitle
        '
        Me.PanelTitle.BackgroundImage = My.Resources.Resources.ボタンなし中
        Me.PanelTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelTitle.Controls.Add(Me.Buttonclose)
        Me.PanelTitle.Location = New System.Drawing.Point(-4, -3)
        Me.PanelTitle.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(736, 50)
        Me.PanelTitle.TabIndex = 182
        '
        'Buttonclose
        '
        Me.Buttonclose.BackColor = System.Drawing.Color.Transparent
        Me.Buttonclose.BackgroundImage = CType(resources.GetObject("Buttonclose.BackgroundImage"), System.Drawing.Image)
        Me.Buttonclose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Buttonclose.FlatAppearance.BorderSize = 0
        Me.Buttonclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttonclose.Location = New System.Drawing.Point(708, 8)
        Me.Buttonclose.Name = "Buttonclose"
        Me.Buttonclose.Size = New System.Drawing.Size(20, 20)
        Me.Buttonclose.TabIndex = 184
        Me.Buttonclose.UseVisualStyleBackColor = False
        '
        'PanelParent
        '
        Me.PanelParent.BackgroundImage = My.Resources.Resources.backskin
        Me.PanelParent.Controls.Add(Me.LicP3)
        Me.PanelParent.Controls.Add(Me.LicP1)
        Me.PanelParent.Controls.Add(Me.EndCPU)
        Me.PanelParent.Controls.Add(Me.EndStart)
        Me.PanelParent.Controls.Add(Me.EndTune)
        Me.PanelParent.Controls.Add(Me.LicP2)
        Me.PanelParent.Controls.Add(Me.InstPower)
        Me.PanelParent.Controls.Add(Me.InstUAC)
        Me.PanelParent.Controls.Add(Me.InstPrinter)
        Me.PanelParent.Controls.Add(Me.InstIME)
        Me.PanelParent.Controls.Add(Me.MenuStrip)
        Me.PanelParent.Controls.Add(Me.Study)
        Me.PanelParent.Controls.Add(Me.FuncTab)
        Me.PanelParent.Controls.Add(Me.LeftPanel)
        Me.PanelParent.Controls.Add(Me.Mask1)
        Me.PanelParent.Controls.Add(Me.Mask2)
        Me.PanelParent.Controls.Add(Me.Mask4)
        Me.PanelParent.Controls.Add(Me.Mask3)
        Me.PanelParent.Location = New System.Drawing.Point(-3, 47)
        Me.PanelParent.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelParent.Name = "PanelParent"
        Me.PanelParent.Size = New System.Drawing.Size(1488, 956)
        Me.PanelParent.TabIndex = 181
        '
        'LicP3
        '
        Me.LicP3.BackColor = System.Drawing.Color.White
        Me.LicP3.Controls.Add(Me.Button54)
        Me.LicP3.Controls.Add(Me.Button27)
        Me.LicP3.Controls.Add(Me.Label111)
        Me.LicP3.Controls.Add(Me.appLic2)
        Me.LicP3.Controls.Add(Me.Label16)
        Me.LicP3.Controls.Add(Me.licensekey)
        Me.LicP3.Controls.Add(Me.License)
        Me.LicP3.Location = New System.Drawing.Point(475, 652)
        Me.LicP3.Name = "LicP3"
        Me.LicP3.Size = New System.Drawing.Size(287, 205)
        Me.LicP3.TabIndex = 180
        Me.LicP3.Visible = False
        '
        'Button54
        '
        Me.Button54.BackgroundImage = My.Resources.Resources.diagnosisSW
        Me.Button54.FlatAppearance.BorderSize = 0
        Me.Button54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button54.ForeColor = System.Drawing.Color.White
        Me.Button54.Location = New System.Drawing.Point(6, 4)
        Me.Button54.Margin = New System.Windows.Forms.Padding(0)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(28, 28)
        Me.Button54.TabIndex = 265
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.BackgroundImage = My.Resources.Resources.speedupSW
        Me.Button27.FlatAppearance.BorderSize = 0
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.ForeColor = System.Drawing.Color.White
        Me.Button27.Location = New System.Drawing.Point(512, 391)
        Me.Button27.Margin = New System.Windows.Forms.Padding(0)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(28, 28)
        Me.Button27.TabIndex = 250
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label111.Location = New System.Drawing.Point(36, 8)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(400, 23)
        Me.Label111.TabIndex = 264
        Me.Label111.Text = "適用するライセンスキーの欄をクリックで選択して下さい"
        '
        'appLic2
        '
        Me.appLic2.BackColor = System.Drawing.Color.DarkGray
        Me.appLic2.Location = New System.Drawing.Point(543, 391)
        Me.appLic2.Name = "appLic2"
        Me.appLic2.Size = New System.Drawing.Size(118, 30)
        Me.appLic2.TabIndex = 249
        Me.appLic2.Text = "決定"
        Me.appLic2.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(204, 397)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(140, 18)
        Me.Label16.TabIndex = 248
        Me.Label16.Text = "使用するライセンスキー"
        '
        'licensekey
        '
        Me.licensekey.Location = New System.Drawing.Point(350, 394)
        Me.licensekey.Name = "licensekey"
        Me.licensekey.Size = New System.Drawing.Size(137, 25)
        Me.licensekey.TabIndex = 247
        '
        'License
        '
        Me.License.AllowUserToAddRows = False
        Me.License.AllowUserToDeleteRows = False
        Me.License.AllowUserToResizeRows = False
        Me.License.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.License.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.License.BackgroundColor = System.Drawing.Color.White
        Me.License.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.License.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.Column8, Me.Column9})
        Me.License.Location = New System.Drawing.Point(0, 39)
        Me.License.Margin = New System.Windows.Forms.Padding(2)
        Me.License.Name = "License"
        Me.License.RowHeadersVisible = False
        Me.License.RowTemplate.Height = 24
        Me.License.Size = New System.Drawing.Size(664, 347)
        Me.License.TabIndex = 1
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewCheckBoxColumn1.HeaderText = ""
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "種類"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "ライセンスキー"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "状態"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "開始"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "終了"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn8.HeaderText = "残日数"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'Column8
        '
        Me.Column8.HeaderText = "説明"
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        Me.Column9.HeaderText = "PCの用途"
        Me.Column9.Name = "Column9"
        Me.Column9.Visible = False
        '
        'LicP1
        '
        Me.LicP1.BackColor = System.Drawing.Color.White
        Me.LicP1.Controls.Add(Me.WebBrowser1)
        Me.LicP1.Location = New System.Drawing.Point(323, 653)
        Me.LicP1.Name = "LicP1"
        Me.LicP1.Size = New System.Drawing.Size(69, 45)
        Me.LicP1.TabIndex = 177
        Me.LicP1.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(69, 45)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'EndCPU
        '
        Me.EndCPU.BackColor = System.Drawing.Color.White
        Me.EndCPU.Controls.Add(Me.Button39)
        Me.EndCPU.Controls.Add(Me.Label79)
        Me.EndCPU.Controls.Add(Me.Label80)
        Me.EndCPU.Controls.Add(Me.Button40)
        Me.EndCPU.Controls.Add(Me.Label81)
        Me.EndCPU.Location = New System.Drawing.Point(59, 616)
        Me.EndCPU.Name = "EndCPU"
        Me.EndCPU.Size = New System.Drawing.Size(665, 36)
        Me.EndCPU.TabIndex = 176
        Me.EndCPU.Visible = False
        '
        'Button39
        '
        Me.Button39.BackgroundImage = My.Resources.Resources.winSW
        Me.Button39.FlatAppearance.BorderSize = 0
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button39.Location = New System.Drawing.Point(632, 4)
        Me.Button39.Margin = New System.Windows.Forms.Padding(0)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(28, 28)
        Me.Button39.TabIndex = 54
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(484, 9)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(61, 20)
        Me.Label79.TabIndex = 171
        Me.Label79.Text = "もう一度"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(585, 9)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(48, 20)
        Me.Label80.TabIndex = 170
        Me.Label80.Text = "続いて"
        '
        'Button40
        '
        Me.Button40.BackgroundImage = My.Resources.Resources.cpuSW
        Me.Button40.FlatAppearance.BorderSize = 0
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button40.Location = New System.Drawing.Point(548, 4)
        Me.Button40.Margin = New System.Windows.Forms.Padding(0)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(28, 28)
        Me.Button40.TabIndex = 54
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Red
        Me.Label81.Location = New System.Drawing.Point(6, 9)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(252, 23)
        Me.Label81.TabIndex = 161
        Me.Label81.Text = "CPU優先度の設定が完了しました。"
        '
        'EndStart
        '
        Me.EndStart.BackColor = System.Drawing.Color.White
        Me.EndStart.Controls.Add(Me.Button38)
        Me.EndStart.Controls.Add(Me.Label76)
        Me.EndStart.Controls.Add(Me.Label77)
        Me.EndStart.Controls.Add(Me.Button35)
        Me.EndStart.Controls.Add(Me.Label78)
        Me.EndStart.Location = New System.Drawing.Point(59, 581)
        Me.EndStart.Name = "EndStart"
        Me.EndStart.Size = New System.Drawing.Size(665, 36)
        Me.EndStart.TabIndex = 175
        Me.EndStart.Visible = False
        '
        'Button38
        '
        Me.Button38.BackgroundImage = My.Resources.Resources.uninstallSW
        Me.Button38.FlatAppearance.BorderSize = 0
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button38.Location = New System.Drawing.Point(632, 4)
        Me.Button38.Margin = New System.Windows.Forms.Padding(0)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(28, 28)
        Me.Button38.TabIndex = 54
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.Location = New System.Drawing.Point(484, 9)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(61, 20)
        Me.Label76.TabIndex = 171
        Me.Label76.Text = "もう一度"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(585, 9)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(48, 20)
        Me.Label77.TabIndex = 170
        Me.Label77.Text = "続いて"
        '
        'Button35
        '
        Me.Button35.BackgroundImage = My.Resources.Resources.startupSW
        Me.Button35.FlatAppearance.BorderSize = 0
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Location = New System.Drawing.Point(548, 4)
        Me.Button35.Margin = New System.Windows.Forms.Padding(0)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(28, 28)
        Me.Button35.TabIndex = 54
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Red
        Me.Label78.Location = New System.Drawing.Point(6, 9)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(482, 23)
        Me.Label78.TabIndex = 161
        Me.Label78.Text = "スタートアップ設定が完了しました。次回OS起動時から適用されます"
        '
        'EndTune
        '
        Me.EndTune.BackColor = System.Drawing.Color.White
        Me.EndTune.Controls.Add(Me.Label75)
        Me.EndTune.Controls.Add(Me.Label74)
        Me.EndTune.Controls.Add(Me.Button32)
        Me.EndTune.Controls.Add(Me.Panel15)
        Me.EndTune.Controls.Add(Me.MsgTune)
        Me.EndTune.Location = New System.Drawing.Point(59, 546)
        Me.EndTune.Name = "EndTune"
        Me.EndTune.Size = New System.Drawing.Size(665, 36)
        Me.EndTune.TabIndex = 174
        Me.EndTune.Visible = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(484, 9)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(61, 20)
        Me.Label75.TabIndex = 171
        Me.Label75.Text = "もう一度"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label74.Location = New System.Drawing.Point(585, 9)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(48, 20)
        Me.Label74.TabIndex = 170
        Me.Label74.Text = "続いて"
        '
        'Button32
        '
        Me.Button32.BackgroundImage = My.Resources.Resources.startupSW
        Me.Button32.FlatAppearance.BorderSize = 0
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Location = New System.Drawing.Point(632, 4)
        Me.Button32.Margin = New System.Windows.Forms.Padding(0)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(28, 28)
        Me.Button32.TabIndex = 54
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BackgroundImage = My.Resources.Resources.tuneSW
        Me.Panel15.Location = New System.Drawing.Point(548, 5)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(28, 28)
        Me.Panel15.TabIndex = 54
        '
        'MsgTune
        '
        Me.MsgTune.AutoSize = True
        Me.MsgTune.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MsgTune.ForeColor = System.Drawing.Color.Red
        Me.MsgTune.Location = New System.Drawing.Point(6, 9)
        Me.MsgTune.Name = "MsgTune"
        Me.MsgTune.Size = New System.Drawing.Size(452, 23)
        Me.MsgTune.TabIndex = 161
        Me.MsgTune.Text = "最適化が完了しました。一部の修正はOS再起動後に適用されます"
        '
        'LicP2
        '
        Me.LicP2.BackColor = System.Drawing.Color.White
        Me.LicP2.Controls.Add(Me.GroupBox7)
        Me.LicP2.Controls.Add(Me.Label110)
        Me.LicP2.Controls.Add(Me.Label109)
        Me.LicP2.Controls.Add(Me.Button53)
        Me.LicP2.Controls.Add(Me.Label108)
        Me.LicP2.Controls.Add(Me.GroupBox6)
        Me.LicP2.Location = New System.Drawing.Point(741, 69)
        Me.LicP2.Name = "LicP2"
        Me.LicP2.Size = New System.Drawing.Size(552, 393)
        Me.LicP2.TabIndex = 178
        Me.LicP2.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label41)
        Me.GroupBox7.Controls.Add(Me.UPS)
        Me.GroupBox7.Controls.Add(Me.authLic)
        Me.GroupBox7.Controls.Add(Me.UID2)
        Me.GroupBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupBox7.Location = New System.Drawing.Point(330, 158)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(333, 268)
        Me.GroupBox7.TabIndex = 259
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "②ユーザーIDとログインPassで認証"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(40, 90)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 18)
        Me.Label17.TabIndex = 257
        Me.Label17.Text = "ユーザーID"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(41, 133)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(68, 18)
        Me.Label41.TabIndex = 251
        Me.Label41.Text = "パスワード"
        '
        'UPS
        '
        Me.UPS.Location = New System.Drawing.Point(115, 128)
        Me.UPS.Name = "UPS"
        Me.UPS.Size = New System.Drawing.Size(137, 25)
        Me.UPS.TabIndex = 250
        '
        'authLic
        '
        Me.authLic.BackColor = System.Drawing.Color.DarkGray
        Me.authLic.Location = New System.Drawing.Point(168, 181)
        Me.authLic.Name = "authLic"
        Me.authLic.Size = New System.Drawing.Size(84, 25)
        Me.authLic.TabIndex = 248
        Me.authLic.Text = "認証"
        Me.authLic.UseVisualStyleBackColor = False
        '
        'UID2
        '
        Me.UID2.Location = New System.Drawing.Point(115, 86)
        Me.UID2.Name = "UID2"
        Me.UID2.Size = New System.Drawing.Size(137, 25)
        Me.UID2.TabIndex = 247
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label110.Location = New System.Drawing.Point(34, 99)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(569, 23)
        Me.Label110.TabIndex = 263
        Me.Label110.Text = "②ユーザIDとログインPassで認証をし、所持しているライセンスキーの中から選択"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(34, 58)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(282, 23)
        Me.Label109.TabIndex = 262
        Me.Label109.Text = "①ユーザIDとライセンスキーを直接入力"
        '
        'Button53
        '
        Me.Button53.BackgroundImage = My.Resources.Resources.diagnosisSW
        Me.Button53.FlatAppearance.BorderSize = 0
        Me.Button53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button53.ForeColor = System.Drawing.Color.White
        Me.Button53.Location = New System.Drawing.Point(9, 3)
        Me.Button53.Margin = New System.Windows.Forms.Padding(0)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(28, 28)
        Me.Button53.TabIndex = 261
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label108.Location = New System.Drawing.Point(39, 7)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(439, 23)
        Me.Label108.TabIndex = 260
        Me.Label108.Text = "使用するライセンスを指定します。指定方法は次の2種類です。"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label107)
        Me.GroupBox6.Controls.Add(Me.KEY)
        Me.GroupBox6.Controls.Add(Me.UID1)
        Me.GroupBox6.Controls.Add(Me.appLic1)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 156)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(321, 270)
        Me.GroupBox6.TabIndex = 258
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "①ユーザーIDとライセンスキーを入力"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(29, 137)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(92, 18)
        Me.Label42.TabIndex = 256
        Me.Label42.Text = "ライセンスキー"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(29, 95)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(70, 18)
        Me.Label107.TabIndex = 254
        Me.Label107.Text = "ユーザーID"
        '
        'KEY
        '
        Me.KEY.Location = New System.Drawing.Point(124, 133)
        Me.KEY.Name = "KEY"
        Me.KEY.Size = New System.Drawing.Size(137, 25)
        Me.KEY.TabIndex = 255
        '
        'UID1
        '
        Me.UID1.Location = New System.Drawing.Point(124, 91)
        Me.UID1.Name = "UID1"
        Me.UID1.Size = New System.Drawing.Size(137, 25)
        Me.UID1.TabIndex = 252
        Me.InitializeGuidesMenuAndStartPage()
        Me.InitializeStartAndTunePages()
        Me.InitializeStartupToWindowsPages()
        Me.InitializeSecureToInfoPages()
        Me.InitializeProtectPagesAndSideMenu()
    End Sub
End Class
