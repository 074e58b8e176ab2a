Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Asquared", "", "★", "★", "★", "★", "★", "★", "★", "Remove"}, 0)
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"ClamWin", "", "★", "★", "☆", "☆", "★", "★", "☆", "Remove"}, 1)
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Trend Micro", "", "★", "★", "☆", "☆", "★", "★", "★", "Remove"}, 2)
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"VIPRE", "", "★", "★", "☆", "☆", "★", "★", "★", "Remove"}, 3)
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Sophos", "", "★", "★", "☆", "☆", "★", "★", "☆", "Remove"}, 4)
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Panda", "", "★", "☆", "☆", "★", "★", "★", "★", "Clean"}, 5)
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"AviraAntivir", "", "★", "☆", "☆", "★", "★", "★", "★", "Clean"}, 6)
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Vba32", "", "★", "☆", "☆", "★", "★", "★", "★", "Clean"}, 7)
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"VirusBuster", "", "★", "★", "☆", "☆", "★", "★", "★", "Clean"}, 8)
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Spybot S&D", "", "★", "☆", "☆", "★", "☆", "☆", "★", "Clean"}, 9)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"AVG", "", "★", "★", "★", "★", "★", "★", "★", "★"}, 10)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Microsoft Security Essentials v2", "", "★", "★", "★", "★", "★", "★", "★", "★"}, 11)
        Me.imgIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.imgReg = New System.Windows.Forms.ImageList(Me.components)
        Me.ttMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblTools = New System.Windows.Forms.Label()
        Me.lblReports = New System.Windows.Forms.Label()
        Me.lblScan = New System.Windows.Forms.Label()
        Me.picHelp = New System.Windows.Forms.PictureBox()
        Me.picAbout = New System.Windows.Forms.PictureBox()
        Me.picHome = New System.Windows.Forms.PictureBox()
        Me.picTools = New System.Windows.Forms.PictureBox()
        Me.picUpdate = New System.Windows.Forms.PictureBox()
        Me.picGear = New System.Windows.Forms.PictureBox()
        Me.picScans = New System.Windows.Forms.PictureBox()
        Me.picReports = New System.Windows.Forms.PictureBox()
        Me.scMain = New System.Windows.Forms.SplitContainer()
        Me.imgApps = New System.Windows.Forms.ImageList(Me.components)
        Me.imgStartup = New System.Windows.Forms.ImageList(Me.components)
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnScan = New System.Windows.Forms.Button()
        Me.AvertWizard = New AVERT.AVERTWizard()
        Me.pgAutomation = New System.Windows.Forms.TabPage()
        Me.panScans = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lblUpdate = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblOSCleanup = New System.Windows.Forms.Label()
        Me.chkRemoveInfections = New System.Windows.Forms.CheckBox()
        Me.bxCleanup = New System.Windows.Forms.ComboBox()
        Me.chkCleanup = New System.Windows.Forms.CheckBox()
        Me.lblMoreInfo = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblAvertScansTime = New System.Windows.Forms.Label()
        Me.lblRegistryTime = New System.Windows.Forms.Label()
        Me.lblCCleanerTime = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bxRegistry = New System.Windows.Forms.ComboBox()
        Me.chkRegistry = New System.Windows.Forms.CheckBox()
        Me.bxCCleaner = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkTemps = New System.Windows.Forms.CheckBox()
        Me.chkScans = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picHelpConfig = New System.Windows.Forms.PictureBox()
        Me.bxScans = New System.Windows.Forms.ComboBox()
        Me.pgReports = New System.Windows.Forms.TabPage()
        Me.panReports = New System.Windows.Forms.Panel()
        Me.tabSummary = New System.Windows.Forms.TabControl()
        Me.tpgReport = New System.Windows.Forms.TabPage()
        Me.panInfoHardware = New System.Windows.Forms.Panel()
        Me.lblAutomationTime = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.picClock2 = New System.Windows.Forms.PictureBox()
        Me.picClock1 = New System.Windows.Forms.PictureBox()
        Me.lblEndDateTime = New System.Windows.Forms.Label()
        Me.lblStartDateTime = New System.Windows.Forms.Label()
        Me.lblFinish = New System.Windows.Forms.Label()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.panInfoHardwareHeader = New System.Windows.Forms.Panel()
        Me.picFolder = New System.Windows.Forms.PictureBox()
        Me.lblSummary = New System.Windows.Forms.Label()
        Me.panMalware = New System.Windows.Forms.Panel()
        Me.lvwScanners = New System.Windows.Forms.ListView()
        Me.colMalName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colConfig = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.picMalware = New System.Windows.Forms.PictureBox()
        Me.lblRemovals = New System.Windows.Forms.Label()
        Me.tpgSummary = New System.Windows.Forms.TabPage()
        Me.rtbSettings = New System.Windows.Forms.RichTextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvwLogs = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rtbLogs = New System.Windows.Forms.RichTextBox()
        Me.lblSelectaReport = New System.Windows.Forms.Label()
        Me.bxReports = New System.Windows.Forms.ComboBox()
        Me.pgCustomScans = New System.Windows.Forms.TabPage()
        Me.chkLocalDirectories = New System.Windows.Forms.RadioButton()
        Me.chkUpdates = New System.Windows.Forms.RadioButton()
        Me.chkTagDrive = New System.Windows.Forms.RadioButton()
        Me.boxDummy = New System.Windows.Forms.GroupBox()
        Me.bxSpybot = New System.Windows.Forms.GroupBox()
        Me.btnMaxSpybot = New System.Windows.Forms.RadioButton()
        Me.btnThoroughSpybot = New System.Windows.Forms.RadioButton()
        Me.btnBlendedSpybot = New System.Windows.Forms.RadioButton()
        Me.btnMinimalSpybot = New System.Windows.Forms.RadioButton()
        Me.bxMSSE = New System.Windows.Forms.GroupBox()
        Me.btnMaxMSSE = New System.Windows.Forms.RadioButton()
        Me.btnMinimalMSSE = New System.Windows.Forms.RadioButton()
        Me.btnBlendedMSSE = New System.Windows.Forms.RadioButton()
        Me.btnThoroughMSSE = New System.Windows.Forms.RadioButton()
        Me.bxVirusBuster = New System.Windows.Forms.GroupBox()
        Me.btnMaxVirusBuster = New System.Windows.Forms.RadioButton()
        Me.btnMinVirusBuster = New System.Windows.Forms.RadioButton()
        Me.btnBlendedVirusBuster = New System.Windows.Forms.RadioButton()
        Me.btnThoroughVirusBuster = New System.Windows.Forms.RadioButton()
        Me.bxAVG = New System.Windows.Forms.GroupBox()
        Me.btnMaxAVG = New System.Windows.Forms.RadioButton()
        Me.btnMinAVG = New System.Windows.Forms.RadioButton()
        Me.btnBlendedAVG = New System.Windows.Forms.RadioButton()
        Me.btnThoroughAVG = New System.Windows.Forms.RadioButton()
        Me.bxVba32 = New System.Windows.Forms.GroupBox()
        Me.btnMaxVba32 = New System.Windows.Forms.RadioButton()
        Me.btnMinVba32 = New System.Windows.Forms.RadioButton()
        Me.btnBlendedVba32 = New System.Windows.Forms.RadioButton()
        Me.btnThoroughVba32 = New System.Windows.Forms.RadioButton()
        Me.bxAviraAntivir = New System.Windows.Forms.GroupBox()
        Me.btnMaxAviraAntivir = New System.Windows.Forms.RadioButton()
        Me.btnThoroughAviraAntivir = New System.Windows.Forms.RadioButton()
        Me.btnBlendedAviraAntivir = New System.Windows.Forms.RadioButton()
        Me.btnMinAviraAntivir = New System.Windows.Forms.RadioButton()
        Me.boxPanda = New System.Windows.Forms.GroupBox()
        Me.btnMaxPanda = New System.Windows.Forms.RadioButton()
        Me.btnThoroughPanda = New System.Windows.Forms.RadioButton()
        Me.btnBlendedPanda = New System.Windows.Forms.RadioButton()
        Me.btnMinPanda = New System.Windows.Forms.RadioButton()
        Me.boxSophos = New System.Windows.Forms.GroupBox()
        Me.btnMaxSophos = New System.Windows.Forms.RadioButton()
        Me.btnMinSophos = New System.Windows.Forms.RadioButton()
        Me.btnBlendedSophos = New System.Windows.Forms.RadioButton()
        Me.btnThoroughSophos = New System.Windows.Forms.RadioButton()
        Me.boxClamWin = New System.Windows.Forms.GroupBox()
        Me.btnMaxClamWin = New System.Windows.Forms.RadioButton()
        Me.btnMinClamWin = New System.Windows.Forms.RadioButton()
        Me.btnBlendedClamWin = New System.Windows.Forms.RadioButton()
        Me.btnThoroughClamWin = New System.Windows.Forms.RadioButton()
        Me.boxVIPRE = New System.Windows.Forms.GroupBox()
        Me.btnMaxVIPRE = New System.Windows.Forms.RadioButton()
        Me.btnMinVIPRE = New System.Windows.Forms.RadioButton()
        Me.btnThoroughVIPRE = New System.Windows.Forms.RadioButton()
        Me.btnBlendedVIPRE = New System.Windows.Forms.RadioButton()
        Me.boxTrend = New System.Windows.Forms.GroupBox()
        Me.btnMaxTrend = New System.Windows.Forms.RadioButton()
        Me.btnMinTrend = New System.Windows.Forms.RadioButton()
        Me.btnBlendedTrend = New System.Windows.Forms.RadioButton()
        Me.btnThoroughTrend = New System.Windows.Forms.RadioButton()
        Me.bxTaggedDrive = New System.Windows.Forms.GroupBox()
        Me.txtTaggedDrive = New System.Windows.Forms.TextBox()
        Me.lblTagDrive = New System.Windows.Forms.LinkLabel()
        Me.boxA2 = New System.Windows.Forms.GroupBox()
        Me.btnMaxA2 = New System.Windows.Forms.RadioButton()
        Me.btnMinA2 = New System.Windows.Forms.RadioButton()
        Me.btnBlendedA2 = New System.Windows.Forms.RadioButton()
        Me.btnThoroughA2 = New System.Windows.Forms.RadioButton()
        Me.boxApps = New System.Windows.Forms.GroupBox()
        Me.tcApplications = New System.Windows.Forms.TabControl()
        Me.tpPortable = New System.Windows.Forms.TabPage()
        Me.lvwApps = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tpInstalled = New System.Windows.Forms.TabPage()
        Me.lvwAppsInstalled = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnScan2 = New System.Windows.Forms.Button()
        Me.pgTools = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.AvertWizard1 = New AVERT.AVERTWizard()
        Me.pgFixes = New System.Windows.Forms.TabPage()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblFix_Proxy = New System.Windows.Forms.LinkLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblFix_WinHosts = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblFix_SysTools = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pgART = New System.Windows.Forms.TabPage()
        Me.lblDelete = New System.Windows.Forms.LinkLabel()
        Me.lvwReg = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnImport = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pgStartup = New System.Windows.Forms.TabPage()
        Me.btnCommit = New System.Windows.Forms.Button()
        Me.lvwStartupItems = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pgASU = New System.Windows.Forms.TabPage()
        Me.lvwTasks = New System.Windows.Forms.ListView()
        Me.colMain = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDownloadSigsTagged = New System.Windows.Forms.Button()
        Me.bxASUconfig = New System.Windows.Forms.GroupBox()
        Me.lblTagDriveASU = New System.Windows.Forms.LinkLabel()
        Me.txtTaggedDriveSubfolderASU = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtTaggedDriveASU = New System.Windows.Forms.TextBox()
        Me.chkTaggedDriveASU = New System.Windows.Forms.RadioButton()
        Me.btnBrowseDirASU = New System.Windows.Forms.Button()
        Me.txtUpdateDirASU = New System.Windows.Forms.TextBox()
        Me.chkFolderASU = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnASU = New System.Windows.Forms.Panel()
        Me.lblASU = New System.Windows.Forms.Label()
        Me.pnStartup = New System.Windows.Forms.Panel()
        Me.lblStartup = New System.Windows.Forms.Label()
        Me.pnART = New System.Windows.Forms.Panel()
        Me.lblART = New System.Windows.Forms.Label()
        Me.pnFixes = New System.Windows.Forms.Panel()
        Me.lblFixes = New System.Windows.Forms.Label()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTools, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picScans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scMain.Panel1.SuspendLayout()
        Me.scMain.Panel2.SuspendLayout()
        Me.scMain.SuspendLayout()
        Me.AvertWizard.SuspendLayout()
        Me.pgAutomation.SuspendLayout()
        Me.panScans.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.picHelpConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pgReports.SuspendLayout()
        Me.panReports.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        Me.tpgReport.SuspendLayout()
        Me.panInfoHardware.SuspendLayout()
        CType(Me.picClock2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClock1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panInfoHardwareHeader.SuspendLayout()
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panMalware.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picMalware, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpgSummary.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pgCustomScans.SuspendLayout()
        Me.bxSpybot.SuspendLayout()
        Me.bxMSSE.SuspendLayout()
        Me.bxVirusBuster.SuspendLayout()
        Me.bxAVG.SuspendLayout()
        Me.bxVba32.SuspendLayout()
        Me.bxAviraAntivir.SuspendLayout()
        Me.boxPanda.SuspendLayout()
        Me.boxSophos.SuspendLayout()
        Me.boxClamWin.SuspendLayout()
        Me.boxVIPRE.SuspendLayout()
        Me.boxTrend.SuspendLayout()
        Me.bxTaggedDrive.SuspendLayout()
        Me.boxA2.SuspendLayout()
        Me.boxApps.SuspendLayout()
        Me.tcApplications.SuspendLayout()
        Me.tpPortable.SuspendLayout()
        Me.tpInstalled.SuspendLayout()
        Me.pgTools.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.AvertWizard1.SuspendLayout()
        Me.pgFixes.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pgART.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pgStartup.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pgASU.SuspendLayout()
        Me.bxASUconfig.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnASU.SuspendLayout()
        Me.pnStartup.SuspendLayout()
        Me.pnART.SuspendLayout()
        Me.pnFixes.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgIcons
        '
        Me.imgIcons.ImageStream = CType(resources.GetObject("imgIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcons.Images.SetKeyName(0, "btn_help_icon_16x16.png")
        Me.imgIcons.Images.SetKeyName(1, "gear-icon.png")
        '
        'imgReg
        '
        Me.imgReg.ImageStream = CType(resources.GetObject("imgReg.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgReg.TransparentColor = System.Drawing.Color.Transparent
        Me.imgReg.Images.SetKeyName(0, "reg_16x16.gif")
        '
        'ttMain
        '
        Me.ttMain.AutomaticDelay = 0
        Me.ttMain.AutoPopDelay = 99000000
        Me.ttMain.BackColor = System.Drawing.Color.White
        Me.ttMain.InitialDelay = 0
        Me.ttMain.IsBalloon = True
        Me.ttMain.ReshowDelay = 100
        Me.ttMain.ShowAlways = True
        '
        'lblTools
        '
        Me.lblTools.AutoSize = True
        Me.lblTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTools.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTools.Location = New System.Drawing.Point(60, 248)
        Me.lblTools.Name = "lblTools"
        Me.lblTools.Size = New System.Drawing.Size(47, 16)
        Me.lblTools.TabIndex = 9
        Me.lblTools.Text = "  Tools"
        Me.ttMain.SetToolTip(Me.lblTools, "Individual Tools")
        '
        'lblReports
        '
        Me.lblReports.AutoSize = True
        Me.lblReports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblReports.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReports.Location = New System.Drawing.Point(60, 163)
        Me.lblReports.Name = "lblReports"
        Me.lblReports.Size = New System.Drawing.Size(61, 16)
        Me.lblReports.TabIndex = 3
        Me.lblReports.Text = "  Reports"
        Me.ttMain.SetToolTip(Me.lblReports, "AVERT Reports")
        '
        'lblScan
        '
        Me.lblScan.AutoSize = True
        Me.lblScan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblScan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScan.Location = New System.Drawing.Point(60, 79)
        Me.lblScan.Name = "lblScan"
        Me.lblScan.Size = New System.Drawing.Size(89, 16)
        Me.lblScan.TabIndex = 2
        Me.lblScan.Text = "  Automation"
        Me.ttMain.SetToolTip(Me.lblScan, "AVERT Automation Process")
        '
        'picHelp
        '
        Me.picHelp.BackColor = System.Drawing.Color.Transparent
        Me.picHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHelp.Image = My.Resources.Resources.Help_File_icon
        Me.picHelp.Location = New System.Drawing.Point(657, 6)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(16, 16)
        Me.picHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picHelp.TabIndex = 500003
        Me.picHelp.TabStop = False
        Me.ttMain.SetToolTip(Me.picHelp, "HELP!!!")
        '
        'picAbout
        '
        Me.picAbout.BackColor = System.Drawing.Color.Transparent
        Me.picAbout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAbout.Image = My.Resources.Resources.about
        Me.picAbout.Location = New System.Drawing.Point(675, 6)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(16, 16)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAbout.TabIndex = 500002
        Me.picAbout.TabStop = False
        Me.ttMain.SetToolTip(Me.picAbout, "About AVERT")
        '
        'picHome
        '
        Me.picHome.BackColor = System.Drawing.Color.Transparent
        Me.picHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHome.Image = My.Resources.Resources.home_icon
        Me.picHome.Location = New System.Drawing.Point(693, 6)
        Me.picHome.Name = "picHome"
        Me.picHome.Size = New System.Drawing.Size(16, 16)
        Me.picHome.TabIndex = 132
        Me.picHome.TabStop = False
        Me.ttMain.SetToolTip(Me.picHome, "Visit http://www.toolvendor.example")
        '
        'picTools
        '
        Me.picTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTools.Image = My.Resources.Resources.toolbox_icon
        Me.picTools.Location = New System.Drawing.Point(12, 232)
        Me.picTools.Name = "picTools"
        Me.picTools.Size = New System.Drawing.Size(48, 48)
        Me.picTools.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picTools.TabIndex = 8
        Me.picTools.TabStop = False
        Me.ttMain.SetToolTip(Me.picTools, "Individual Tools")
        '
        'picUpdate
        '
        Me.picUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picUpdate.Image = My.Resources.Resources.update
        Me.picUpdate.Location = New System.Drawing.Point(25, 365)
        Me.picUpdate.Name = "picUpdate"
        Me.picUpdate.Size = New System.Drawing.Size(16, 16)
        Me.picUpdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picUpdate.TabIndex = 7
        Me.picUpdate.TabStop = False
        Me.ttMain.SetToolTip(Me.picUpdate, "Check for updates")
        '
        'picGear
        '
        Me.picGear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picGear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picGear.Image = My.Resources.Resources.gear_icon
        Me.picGear.Location = New System.Drawing.Point(3, 365)
        Me.picGear.Name = "picGear"
        Me.picGear.Size = New System.Drawing.Size(16, 16)
        Me.picGear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picGear.TabIndex = 4
        Me.picGear.TabStop = False
        Me.ttMain.SetToolTip(Me.picGear, "Settings")
        '
        'picScans
        '
        Me.picScans.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picScans.Image = My.Resources.Resources.lightning_48x48
        Me.picScans.Location = New System.Drawing.Point(12, 63)
        Me.picScans.Name = "picScans"
        Me.picScans.Size = New System.Drawing.Size(48, 48)
        Me.picScans.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picScans.TabIndex = 1
        Me.picScans.TabStop = False
        Me.ttMain.SetToolTip(Me.picScans, "AVERT Automation Process")
        '
        'picReports
        '
        Me.picReports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picReports.Image = My.Resources.Resources.clipboard_48x48
        Me.picReports.Location = New System.Drawing.Point(12, 147)
        Me.picReports.Name = "picReports"
        Me.picReports.Size = New System.Drawing.Size(48, 48)
        Me.picReports.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picReports.TabIndex = 0
        Me.picReports.TabStop = False
        Me.ttMain.SetToolTip(Me.picReports, "AVERT Reports")
        '
        'scMain
        '
        Me.scMain.BackColor = System.Drawing.Color.Transparent
        Me.scMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scMain.IsSplitterFixed = True
        Me.scMain.Location = New System.Drawing.Point(0, 0)
        Me.scMain.Name = "scMain"
        '
        'scMain.Panel1
        '
        Me.scMain.Panel1.AutoScroll = True
        Me.scMain.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.scMain.Panel1.Controls.Add(Me.lblTools)
        Me.scMain.Panel1.Controls.Add(Me.picTools)
        Me.scMain.Panel1.Controls.Add(Me.picUpdate)
        Me.scMain.Panel1.Controls.Add(Me.picGear)
        Me.scMain.Panel1.Controls.Add(Me.lblReports)
        Me.scMain.Panel1.Controls.Add(Me.lblScan)
        Me.scMain.Panel1.Controls.Add(Me.picScans)
        Me.scMain.Panel1.Controls.Add(Me.picReports)
        '
        'scMain.Panel2
        '
        Me.scMain.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.scMain.Panel2.Controls.Add(Me.AvertWizard)
        Me.scMain.Size = New System.Drawing.Size(717, 383)
        Me.scMain.SplitterDistance = 154
        Me.scMain.TabIndex = 500000
        Me.scMain.TabStop = False
        '
        'imgApps
        '
        Me.imgApps.ImageStream = CType(resources.GetObject("imgApps.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgApps.TransparentColor = System.Drawing.Color.Transparent
        Me.imgApps.Images.SetKeyName(0, "a2_cmd_icon.jpg")
        Me.imgApps.Images.SetKeyName(1, "clamwin-icon.jpg")
        Me.imgApps.Images.SetKeyName(2, "trend_icon_48x48.png")
        Me.imgApps.Images.SetKeyName(3, "vipre.jpeg")
        Me.imgApps.Images.SetKeyName(4, "sophos.jpg")
        Me.imgApps.Images.SetKeyName(5, "panda.png")
        Me.imgApps.Images.SetKeyName(6, "avira.png")
        Me.imgApps.Images.SetKeyName(7, "vba-logo.gif")
        Me.imgApps.Images.SetKeyName(8, "virusbuster.png")
        Me.imgApps.Images.SetKeyName(9, "spybot.png")
        Me.imgApps.Images.SetKeyName(10, "avg_icon.jpg")
        Me.imgApps.Images.SetKeyName(11, "microsoft_security_essentials.jpg")
        Me.imgApps.Images.SetKeyName(12, "hdd.png")
        Me.imgApps.Images.SetKeyName(13, "zip.gif")
        Me.imgApps.Images.SetKeyName(14, "startup.png")
        Me.imgApps.Images.SetKeyName(15, "reg_16x16.gif")
        Me.imgApps.Images.SetKeyName(16, "ram.gif")
        '
        'imgStartup
        '
        Me.imgStartup.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgStartup.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgStartup.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnScan
        '
        Me.btnScan.Image = My.Resources.Resources.start
        Me.btnScan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnScan.Location = New System.Drawing.Point(476, 350)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(70, 23)
        Me.btnScan.TabIndex = 0
        Me.btnScan.Text = "&Start"
        Me.btnScan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnScan.UseVisualStyleBackColor = True
        '
        'AvertWizard
        '
        Me.AvertWizard.Controls.Add(Me.pgAutomation)
        Me.AvertWizard.Controls.Add(Me.pgReports)
        Me.AvertWizard.Controls.Add(Me.pgCustomScans)
        Me.AvertWizard.Controls.Add(Me.pgTools)
        Me.AvertWizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AvertWizard.Location = New System.Drawing.Point(0, 0)
        Me.AvertWizard.Name = "AvertWizard"
        Me.AvertWizard.SelectedIndex = 0
        Me.AvertWizard.Size = New System.Drawing.Size(559, 383)
        Me.AvertWizard.TabIndex = 2
        '
        'pgAutomation
        '
        Me.pgAutomation.Controls.Add(Me.panScans)
        Me.pgAutomation.Location = New System.Drawing.Point(0, 0)
        Me.pgAutomation.Name = "pgAutomation"
        Me.pgAutomation.Padding = New System.Windows.Forms.Padding(3)
        Me.pgAutomation.Size = New System.Drawing.Size(559, 383)
        Me.pgAutomation.TabIndex = 0
        Me.pgAutomation.UseVisualStyleBackColor = True
        '
        'panScans
        '
        Me.panScans.AutoScroll = True
        Me.panScans.BackColor = System.Drawing.Color.White
        Me.panScans.Controls.Add(Me.Panel8)
        Me.panScans.Controls.Add(Me.lblOSCleanup)
        Me.panScans.Controls.Add(Me.chkRemoveInfections)
        Me.panScans.Controls.Add(Me.bxCleanup)
        Me.panScans.Controls.Add(Me.chkCleanup)
        Me.panScans.Controls.Add(Me.lblMoreInfo)
        Me.panScans.Controls.Add(Me.Label7)
        Me.panScans.Controls.Add(Me.lblAvertScansTime)
        Me.panScans.Controls.Add(Me.lblRegistryTime)
        Me.panScans.Controls.Add(Me.lblCCleanerTime)
        Me.panScans.Controls.Add(Me.Label3)
        Me.panScans.Controls.Add(Me.Label2)
        Me.panScans.Controls.Add(Me.bxRegistry)
        Me.panScans.Controls.Add(Me.chkRegistry)
        Me.panScans.Controls.Add(Me.bxCCleaner)
        Me.panScans.Controls.Add(Me.Label6)
        Me.panScans.Controls.Add(Me.chkTemps)
        Me.panScans.Controls.Add(Me.chkScans)
        Me.panScans.Controls.Add(Me.Label1)
        Me.panScans.Controls.Add(Me.btnScan)
        Me.panScans.Controls.Add(Me.picHelpConfig)
        Me.panScans.Controls.Add(Me.bxScans)
        Me.panScans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panScans.Location = New System.Drawing.Point(3, 3)
        Me.panScans.Name = "panScans"
        Me.panScans.Size = New System.Drawing.Size(553, 377)
        Me.panScans.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Controls.Add(Me.lblUpdate)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Location = New System.Drawing.Point(136, 289)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(209, 36)
        Me.Panel8.TabIndex = 146
        '
        'lblUpdate
        '
        Me.lblUpdate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblUpdate.AutoSize = True
        Me.lblUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdate.ForeColor = System.Drawing.Color.Black
        Me.lblUpdate.Location = New System.Drawing.Point(1, 8)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(64, 18)
        Me.lblUpdate.TabIndex = 144
        Me.lblUpdate.TabStop = True
        Me.lblUpdate.Text = "Upgrade"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(68, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 18)
        Me.Label4.TabIndex = 145
        Me.Label4.Text = "to enable all features"
        '
        'lblOSCleanup
        '
        Me.lblOSCleanup.AutoSize = True
        Me.lblOSCleanup.Enabled = False
        Me.lblOSCleanup.Location = New System.Drawing.Point(486, 227)
        Me.lblOSCleanup.Name = "lblOSCleanup"
        Me.lblOSCleanup.Size = New System.Drawing.Size(41, 13)
        Me.lblOSCleanup.TabIndex = 143
        Me.lblOSCleanup.Text = "< 1 min"
        '
        'chkRemoveInfections
        '
        Me.chkRemoveInfections.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkRemoveInfections.AutoSize = True
        Me.chkRemoveInfections.Checked = True
        Me.chkRemoveInfections.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemoveInfections.Location = New System.Drawing.Point(359, 85)
        Me.chkRemoveInfections.Name = "chkRemoveInfections"
        Me.chkRemoveInfections.Size = New System.Drawing.Size(115, 17)
        Me.chkRemoveInfections.TabIndex = 135
        Me.chkRemoveInfections.Text = "Remove Infections"
        Me.chkRemoveInfections.UseVisualStyleBackColor = True
        '
        'bxCleanup
        '
        Me.bxCleanup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bxCleanup.Enabled = False
        Me.bxCleanup.ForeColor = System.Drawing.Color.Black
        Me.bxCleanup.FormattingEnabled = True
        Me.bxCleanup.Items.AddRange(New Object() {"Perform OS Cleanup"})
        Me.bxCleanup.Location = New System.Drawing.Point(136, 223)
        Me.bxCleanup.Name = "bxCleanup"
        Me.bxCleanup.Size = New System.Drawing.Size(209, 21)
        Me.bxCleanup.TabIndex = 142
        '
        'chkCleanup
        '
        Me.chkCleanup.AutoSize = True
        Me.chkCleanup.Enabled = False
        Me.chkCleanup.Location = New System.Drawing.Point(10, 225)
        Me.chkCleanup.Name = "chkCleanup"
        Me.chkCleanup.Size = New System.Drawing.Size(83, 17)
        Me.chkCleanup.TabIndex = 141
        Me.chkCleanup.Text = "OS Cleanup"
        Me.chkCleanup.UseVisualStyleBackColor = True
        '
        'lblMoreInfo
        '
        Me.lblMoreInfo.AutoSize = True
        Me.lblMoreInfo.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.lblMoreInfo.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lblMoreInfo.Location = New System.Drawing.Point(40, 51)
        Me.lblMoreInfo.Name = "lblMoreInfo"
        Me.lblMoreInfo.Size = New System.Drawing.Size(13, 13)
        Me.lblMoreInfo.TabIndex = 140
        Me.lblMoreInfo.TabStop = True
        Me.lblMoreInfo.Text = "?"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 365)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(390, 12)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "*All times are estimates and assumes you have already downloaded the appropriate " & _
            "scanners."
        '
        'lblAvertScansTime
        '
        Me.lblAvertScansTime.AutoSize = True
        Me.lblAvertScansTime.Location = New System.Drawing.Point(486, 89)
        Me.lblAvertScansTime.Name = "lblAvertScansTime"
        Me.lblAvertScansTime.Size = New System.Drawing.Size(51, 13)
        Me.lblAvertScansTime.TabIndex = 138
        Me.lblAvertScansTime.Text = "3-4 hours"
        '
        'lblRegistryTime
        '
        Me.lblRegistryTime.AutoSize = True
        Me.lblRegistryTime.Location = New System.Drawing.Point(486, 180)
        Me.lblRegistryTime.Name = "lblRegistryTime"
        Me.lblRegistryTime.Size = New System.Drawing.Size(41, 13)
        Me.lblRegistryTime.TabIndex = 137
        Me.lblRegistryTime.Text = "< 1 min"
        '
        'lblCCleanerTime
        '
        Me.lblCCleanerTime.AutoSize = True
        Me.lblCCleanerTime.Location = New System.Drawing.Point(486, 133)
        Me.lblCCleanerTime.Name = "lblCCleanerTime"
        Me.lblCCleanerTime.Size = New System.Drawing.Size(52, 13)
        Me.lblCCleanerTime.TabIndex = 136
        Me.lblCCleanerTime.Text = "1-10 mins"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(486, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 14)
        Me.Label3.TabIndex = 135
        Me.Label3.Text = "Time*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(356, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 14)
        Me.Label2.TabIndex = 133
        Me.Label2.Text = "Advanced"
        '
        'bxRegistry
        '
        Me.bxRegistry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bxRegistry.ForeColor = System.Drawing.Color.Black
        Me.bxRegistry.FormattingEnabled = True
        Me.bxRegistry.Items.AddRange(New Object() {"Backup"})
        Me.bxRegistry.Location = New System.Drawing.Point(136, 176)
        Me.bxRegistry.Name = "bxRegistry"
        Me.bxRegistry.Size = New System.Drawing.Size(209, 21)
        Me.bxRegistry.TabIndex = 132
        '
        'chkRegistry
        '
        Me.chkRegistry.AutoSize = True
        Me.chkRegistry.Checked = True
        Me.chkRegistry.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRegistry.Location = New System.Drawing.Point(10, 178)
        Me.chkRegistry.Name = "chkRegistry"
        Me.chkRegistry.Size = New System.Drawing.Size(64, 17)
        Me.chkRegistry.TabIndex = 131
        Me.chkRegistry.Text = "Registry"
        Me.chkRegistry.UseVisualStyleBackColor = True
        '
        'bxCCleaner
        '
        Me.bxCCleaner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bxCCleaner.ForeColor = System.Drawing.Color.Black
        Me.bxCCleaner.FormattingEnabled = True
        Me.bxCCleaner.Items.AddRange(New Object() {"Thorough"})
        Me.bxCCleaner.Location = New System.Drawing.Point(136, 129)
        Me.bxCCleaner.Name = "bxCCleaner"
        Me.bxCCleaner.Size = New System.Drawing.Size(209, 21)
        Me.bxCCleaner.TabIndex = 128
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 14)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "Task"
        '
        'chkTemps
        '
        Me.chkTemps.AutoSize = True
        Me.chkTemps.Checked = True
        Me.chkTemps.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTemps.Location = New System.Drawing.Point(10, 131)
        Me.chkTemps.Name = "chkTemps"
        Me.chkTemps.Size = New System.Drawing.Size(69, 17)
        Me.chkTemps.TabIndex = 126
        Me.chkTemps.Text = "CCleaner"
        Me.chkTemps.UseVisualStyleBackColor = True
        '
        'chkScans
        '
        Me.chkScans.AutoSize = True
        Me.chkScans.Checked = True
        Me.chkScans.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkScans.Location = New System.Drawing.Point(10, 87)
        Me.chkScans.Name = "chkScans"
        Me.chkScans.Size = New System.Drawing.Size(95, 17)
        Me.chkScans.TabIndex = 125
        Me.chkScans.Text = "AVERT Scans"
        Me.chkScans.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(136, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 14)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Configuration"
        '
        'picHelpConfig
        '
        Me.picHelpConfig.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHelpConfig.Image = My.Resources.Resources.help_16x16
        Me.picHelpConfig.Location = New System.Drawing.Point(106, 87)
        Me.picHelpConfig.Name = "picHelpConfig"
        Me.picHelpConfig.Size = New System.Drawing.Size(16, 16)
        Me.picHelpConfig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picHelpConfig.TabIndex = 5
        Me.picHelpConfig.TabStop = False
        '
        'bxScans
        '
        Me.bxScans.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bxScans.ForeColor = System.Drawing.Color.Black
        Me.bxScans.FormattingEnabled = True
        Me.bxScans.Items.AddRange(New Object() {"Heavy Scans", "Balanced Scans", "Quick Scans", "Custom Scans"})
        Me.bxScans.Location = New System.Drawing.Point(136, 85)
        Me.bxScans.Name = "bxScans"
        Me.bxScans.Size = New System.Drawing.Size(209, 21)
        Me.bxScans.TabIndex = 123
        '
        'pgReports
        '
        Me.pgReports.Controls.Add(Me.panReports)
        Me.pgReports.Location = New System.Drawing.Point(0, 0)
        Me.pgReports.Name = "pgReports"
        Me.pgReports.Padding = New System.Windows.Forms.Padding(3)
        Me.pgReports.Size = New System.Drawing.Size(559, 383)
        Me.pgReports.TabIndex = 1
        Me.pgReports.UseVisualStyleBackColor = True
        '
        'panReports
        '
        Me.panReports.BackColor = System.Drawing.Color.Transparent
        Me.panReports.Controls.Add(Me.tabSummary)
        Me.panReports.Controls.Add(Me.lblSelectaReport)
        Me.panReports.Controls.Add(Me.bxReports)
        Me.panReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panReports.Location = New System.Drawing.Point(3, 3)
        Me.panReports.Name = "panReports"
        Me.panReports.Size = New System.Drawing.Size(553, 377)
        Me.panReports.TabIndex = 0
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.tpgReport)
        Me.tabSummary.Controls.Add(Me.tpgSummary)
        Me.tabSummary.Controls.Add(Me.TabPage1)
        Me.tabSummary.ImageList = Me.imgIcons
        Me.tabSummary.Location = New System.Drawing.Point(45, 50)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.SelectedIndex = 0
        Me.tabSummary.Size = New System.Drawing.Size(472, 325)
        Me.tabSummary.TabIndex = 126
        '
        'tpgReport
        '
        Me.tpgReport.Controls.Add(Me.panInfoHardware)
        Me.tpgReport.Controls.Add(Me.panMalware)
        Me.tpgReport.ImageIndex = 0
        Me.tpgReport.Location = New System.Drawing.Point(4, 23)
        Me.tpgReport.Name = "tpgReport"
        Me.tpgReport.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgReport.Size = New System.Drawing.Size(464, 298)
        Me.tpgReport.TabIndex = 0
        Me.tpgReport.Text = "Report"
        Me.tpgReport.UseVisualStyleBackColor = True
        '
        'panInfoHardware
        '
        Me.panInfoHardware.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panInfoHardware.BackColor = System.Drawing.Color.White
        Me.panInfoHardware.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panInfoHardware.Controls.Add(Me.lblAutomationTime)
        Me.panInfoHardware.Controls.Add(Me.Label28)
        Me.panInfoHardware.Controls.Add(Me.picClock2)
        Me.panInfoHardware.Controls.Add(Me.picClock1)
        Me.panInfoHardware.Controls.Add(Me.lblEndDateTime)
        Me.panInfoHardware.Controls.Add(Me.lblStartDateTime)
        Me.panInfoHardware.Controls.Add(Me.lblFinish)
        Me.panInfoHardware.Controls.Add(Me.lblStart)
        Me.panInfoHardware.Controls.Add(Me.panInfoHardwareHeader)
        Me.panInfoHardware.Location = New System.Drawing.Point(9, 8)
        Me.panInfoHardware.Name = "panInfoHardware"
        Me.panInfoHardware.Size = New System.Drawing.Size(450, 91)
        Me.panInfoHardware.TabIndex = 3
        '
        'lblAutomationTime
        '
        Me.lblAutomationTime.AutoSize = True
        Me.lblAutomationTime.Location = New System.Drawing.Point(277, 40)
        Me.lblAutomationTime.Name = "lblAutomationTime"
        Me.lblAutomationTime.Size = New System.Drawing.Size(0, 13)
        Me.lblAutomationTime.TabIndex = 20
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(208, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 13)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "Automation:"
        '
        'picClock2
        '
        Me.picClock2.Image = My.Resources.Resources.clock_icon
        Me.picClock2.Location = New System.Drawing.Point(49, 38)
        Me.picClock2.Name = "picClock2"
        Me.picClock2.Size = New System.Drawing.Size(16, 16)
        Me.picClock2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClock2.TabIndex = 18
        Me.picClock2.TabStop = False
        '
        'picClock1
        '
        Me.picClock1.Image = My.Resources.Resources.clock_icon
        Me.picClock1.Location = New System.Drawing.Point(49, 64)
        Me.picClock1.Name = "picClock1"
        Me.picClock1.Size = New System.Drawing.Size(16, 16)
        Me.picClock1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClock1.TabIndex = 17
        Me.picClock1.TabStop = False
        '
        'lblEndDateTime
        '
        Me.lblEndDateTime.Location = New System.Drawing.Point(74, 64)
        Me.lblEndDateTime.Name = "lblEndDateTime"
        Me.lblEndDateTime.Size = New System.Drawing.Size(130, 15)
        Me.lblEndDateTime.TabIndex = 16
        '
        'lblStartDateTime
        '
        Me.lblStartDateTime.Location = New System.Drawing.Point(74, 38)
        Me.lblStartDateTime.Name = "lblStartDateTime"
        Me.lblStartDateTime.Size = New System.Drawing.Size(130, 15)
        Me.lblStartDateTime.TabIndex = 15
        '
        'lblFinish
        '
        Me.lblFinish.AutoSize = True
        Me.lblFinish.Location = New System.Drawing.Point(3, 66)
        Me.lblFinish.Name = "lblFinish"
        Me.lblFinish.Size = New System.Drawing.Size(37, 13)
        Me.lblFinish.TabIndex = 14
        Me.lblFinish.Text = "Finish:"
        '
        'lblStart
        '
        Me.lblStart.AutoSize = True
        Me.lblStart.Location = New System.Drawing.Point(3, 40)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(32, 13)
        Me.lblStart.TabIndex = 13
        Me.lblStart.Text = "Start:"
        '
        'panInfoHardwareHeader
        '
        Me.panInfoHardwareHeader.BackColor = System.Drawing.Color.DarkGray
        Me.panInfoHardwareHeader.Controls.Add(Me.picFolder)
        Me.panInfoHardwareHeader.Controls.Add(Me.lblSummary)
        Me.panInfoHardwareHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.panInfoHardwareHeader.Location = New System.Drawing.Point(0, 0)
        Me.panInfoHardwareHeader.Name = "panInfoHardwareHeader"
        Me.panInfoHardwareHeader.Size = New System.Drawing.Size(448, 32)
        Me.panInfoHardwareHeader.TabIndex = 0
        '
        'picFolder
        '
        Me.picFolder.Image = My.Resources.Resources.clipboard_48x48
        Me.picFolder.Location = New System.Drawing.Point(6, 0)
        Me.picFolder.Name = "picFolder"
        Me.picFolder.Size = New System.Drawing.Size(32, 32)
        Me.picFolder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFolder.TabIndex = 1
        Me.picFolder.TabStop = False
        '
        'lblSummary
        '
        Me.lblSummary.AutoSize = True
        Me.lblSummary.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSummary.Location = New System.Drawing.Point(44, 8)
        Me.lblSummary.Name = "lblSummary"
        Me.lblSummary.Size = New System.Drawing.Size(60, 14)
        Me.lblSummary.TabIndex = 0
        Me.lblSummary.Text = "Summary"
        '
        'panMalware
        '
        Me.panMalware.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panMalware.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panMalware.Controls.Add(Me.lvwScanners)
        Me.panMalware.Controls.Add(Me.Panel2)
        Me.panMalware.Location = New System.Drawing.Point(9, 106)
        Me.panMalware.Name = "panMalware"
        Me.panMalware.Size = New System.Drawing.Size(451, 184)
        Me.panMalware.TabIndex = 4
        '
        'lvwScanners
        '
        Me.lvwScanners.BackColor = System.Drawing.Color.White
        Me.lvwScanners.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwScanners.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colMalName, Me.colConfig})
        Me.lvwScanners.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwScanners.Location = New System.Drawing.Point(0, 32)
        Me.lvwScanners.Name = "lvwScanners"
        Me.lvwScanners.Size = New System.Drawing.Size(436, 147)
        Me.lvwScanners.TabIndex = 2
        Me.lvwScanners.UseCompatibleStateImageBehavior = False
        Me.lvwScanners.View = System.Windows.Forms.View.Details
        '
        'colMalName
        '
        Me.colMalName.Text = "Scanner"
        Me.colMalName.Width = 239
        '
        'colConfig
        '
        Me.colConfig.Text = "Configuration"
        Me.colConfig.Width = 77
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Controls.Add(Me.picMalware)
        Me.Panel2.Controls.Add(Me.lblRemovals)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(449, 32)
        Me.Panel2.TabIndex = 1
        '
        'picMalware
        '
        Me.picMalware.Image = CType(resources.GetObject("picMalware.Image"), System.Drawing.Image)
        Me.picMalware.Location = New System.Drawing.Point(6, 0)
        Me.picMalware.Name = "picMalware"
        Me.picMalware.Size = New System.Drawing.Size(32, 32)
        Me.picMalware.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMalware.TabIndex = 1
        Me.picMalware.TabStop = False
        '
        'lblRemovals
        '
        Me.lblRemovals.AutoSize = True
        Me.lblRemovals.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemovals.Location = New System.Drawing.Point(52, 8)
        Me.lblRemovals.Name = "lblRemovals"
        Me.lblRemovals.Size = New System.Drawing.Size(168, 14)
        Me.lblRemovals.TabIndex = 0
        Me.lblRemovals.Text = "Virus and Spyware Removals"
        '
        'tpgSummary
        '
        Me.tpgSummary.Controls.Add(Me.rtbSettings)
        Me.tpgSummary.ImageIndex = 1
        Me.tpgSummary.Location = New System.Drawing.Point(4, 23)
        Me.tpgSummary.Name = "tpgSummary"
        Me.tpgSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgSummary.Size = New System.Drawing.Size(464, 298)
        Me.tpgSummary.TabIndex = 1
        Me.tpgSummary.Text = "Settings"
        Me.tpgSummary.UseVisualStyleBackColor = True
        '
        'rtbSettings
        '
        Me.rtbSettings.BackColor = System.Drawing.Color.White
        Me.rtbSettings.DetectUrls = False
        Me.rtbSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbSettings.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSettings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rtbSettings.Location = New System.Drawing.Point(3, 3)
        Me.rtbSettings.Name = "rtbSettings"
        Me.rtbSettings.ReadOnly = True
        Me.rtbSettings.Size = New System.Drawing.Size(458, 292)
        Me.rtbSettings.TabIndex = 2
        Me.rtbSettings.Text = ""
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvwLogs)
        Me.TabPage1.Controls.Add(Me.rtbLogs)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(464, 298)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Malware Logs"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvwLogs
        '
        Me.lvwLogs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15})
        Me.lvwLogs.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvwLogs.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwLogs.Location = New System.Drawing.Point(3, 3)
        Me.lvwLogs.Name = "lvwLogs"
        Me.lvwLogs.Size = New System.Drawing.Size(458, 56)
        Me.lvwLogs.TabIndex = 3
        Me.lvwLogs.UseCompatibleStateImageBehavior = False
        Me.lvwLogs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Width = 407
        '
        'rtbLogs
        '
        Me.rtbLogs.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.rtbLogs.HideSelection = False
        Me.rtbLogs.Location = New System.Drawing.Point(3, 65)
        Me.rtbLogs.Name = "rtbLogs"
        Me.rtbLogs.Size = New System.Drawing.Size(458, 230)
        Me.rtbLogs.TabIndex = 2
        Me.rtbLogs.Text = ""
        '
        'lblSelectaReport
        '
        Me.lblSelectaReport.AutoSize = True
        Me.lblSelectaReport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSelectaReport.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectaReport.Location = New System.Drawing.Point(42, 7)
        Me.lblSelectaReport.Name = "lblSelectaReport"
        Me.lblSelectaReport.Size = New System.Drawing.Size(84, 15)
        Me.lblSelectaReport.TabIndex = 7
        Me.lblSelectaReport.Text = "Select Report"
        '
        'bxReports
        '
        Me.bxReports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bxReports.ForeColor = System.Drawing.Color.Black
        Me.bxReports.FormattingEnabled = True
        Me.bxReports.Items.AddRange(New Object() {"Complete Scans", "Balanced Scans", "Quick Scans", "Custom Scans"})
        Me.bxReports.Location = New System.Drawing.Point(44, 23)
        Me.bxReports.Name = "bxReports"
        Me.bxReports.Size = New System.Drawing.Size(473, 21)
        Me.bxReports.TabIndex = 124
        '
        'pgCustomScans
        '
        Me.pgCustomScans.Controls.Add(Me.chkLocalDirectories)
        Me.pgCustomScans.Controls.Add(Me.chkUpdates)
        Me.pgCustomScans.Controls.Add(Me.chkTagDrive)
        Me.pgCustomScans.Controls.Add(Me.boxDummy)
        Me.pgCustomScans.Controls.Add(Me.bxSpybot)
        Me.pgCustomScans.Controls.Add(Me.bxMSSE)
        Me.pgCustomScans.Controls.Add(Me.bxVirusBuster)
        Me.pgCustomScans.Controls.Add(Me.bxAVG)
        Me.pgCustomScans.Controls.Add(Me.bxVba32)
        Me.pgCustomScans.Controls.Add(Me.bxAviraAntivir)
        Me.pgCustomScans.Controls.Add(Me.boxPanda)
        Me.pgCustomScans.Controls.Add(Me.boxSophos)
        Me.pgCustomScans.Controls.Add(Me.boxClamWin)
        Me.pgCustomScans.Controls.Add(Me.boxVIPRE)
        Me.pgCustomScans.Controls.Add(Me.boxTrend)
        Me.pgCustomScans.Controls.Add(Me.bxTaggedDrive)
        Me.pgCustomScans.Controls.Add(Me.boxA2)
        Me.pgCustomScans.Controls.Add(Me.boxApps)
        Me.pgCustomScans.Controls.Add(Me.btnBack)
        Me.pgCustomScans.Controls.Add(Me.btnScan2)
        Me.pgCustomScans.Location = New System.Drawing.Point(0, 0)
        Me.pgCustomScans.Name = "pgCustomScans"
        Me.pgCustomScans.Size = New System.Drawing.Size(559, 383)
        Me.pgCustomScans.TabIndex = 3
        Me.pgCustomScans.UseVisualStyleBackColor = True
        '
        'chkLocalDirectories
        '
        Me.chkLocalDirectories.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkLocalDirectories.AutoSize = True
        Me.chkLocalDirectories.Enabled = False
        Me.chkLocalDirectories.Location = New System.Drawing.Point(299, 261)
        Me.chkLocalDirectories.Name = "chkLocalDirectories"
        Me.chkLocalDirectories.Size = New System.Drawing.Size(149, 17)
        Me.chkLocalDirectories.TabIndex = 137
        Me.chkLocalDirectories.Text = "Local Directory Signatures"
        Me.ttMain.SetToolTip(Me.chkLocalDirectories, "If checked, AVERT will use the signatures located within the local AVERT director" & _
                "y. These signatures are what comes with the initial scanners.")
        Me.chkLocalDirectories.UseVisualStyleBackColor = True
        '
        'chkUpdates
        '
        Me.chkUpdates.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkUpdates.AutoSize = True
        Me.chkUpdates.Checked = True
        Me.chkUpdates.Location = New System.Drawing.Point(299, 238)
        Me.chkUpdates.Name = "chkUpdates"
        Me.chkUpdates.Size = New System.Drawing.Size(126, 17)
        Me.chkUpdates.TabIndex = 4
        Me.chkUpdates.TabStop = True
        Me.chkUpdates.Text = "Download Signatures"
        Me.ttMain.SetToolTip(Me.chkUpdates, "If this option is checked, AVERT will download the latest definition files from w" & _
                "eb to a temporary directory. These definitions will be used when scanning.")
        Me.chkUpdates.UseVisualStyleBackColor = True
        '
        'chkTagDrive
        '
        Me.chkTagDrive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkTagDrive.AutoSize = True
        Me.chkTagDrive.Enabled = False
        Me.chkTagDrive.Location = New System.Drawing.Point(299, 286)
        Me.chkTagDrive.Name = "chkTagDrive"
        Me.chkTagDrive.Size = New System.Drawing.Size(14, 13)
        Me.chkTagDrive.TabIndex = 3
        Me.ttMain.SetToolTip(Me.chkTagDrive, resources.GetString("chkTagDrive.ToolTip"))
        Me.chkTagDrive.UseVisualStyleBackColor = True
        '
        'boxDummy
        '
        Me.boxDummy.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxDummy.Location = New System.Drawing.Point(5, 237)
        Me.boxDummy.Name = "boxDummy"
        Me.boxDummy.Size = New System.Drawing.Size(284, 113)
        Me.boxDummy.TabIndex = 30
        Me.boxDummy.TabStop = False
        Me.boxDummy.Text = "Select a scanner for advanced configuration"
        '
        'bxSpybot
        '
        Me.bxSpybot.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bxSpybot.Controls.Add(Me.btnMaxSpybot)
        Me.bxSpybot.Controls.Add(Me.btnThoroughSpybot)
        Me.bxSpybot.Controls.Add(Me.btnBlendedSpybot)
        Me.bxSpybot.Controls.Add(Me.btnMinimalSpybot)
        Me.bxSpybot.Location = New System.Drawing.Point(5, 237)
        Me.bxSpybot.Name = "bxSpybot"
        Me.bxSpybot.Size = New System.Drawing.Size(284, 113)
        Me.bxSpybot.TabIndex = 35
        Me.bxSpybot.TabStop = False
        Me.bxSpybot.Text = "Advanced Configuration: Spybot S&&D"
        Me.bxSpybot.Visible = False
        '
        'btnMaxSpybot
        '
        Me.btnMaxSpybot.AutoSize = True
        Me.btnMaxSpybot.Enabled = False
        Me.btnMaxSpybot.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxSpybot.Name = "btnMaxSpybot"
        Me.btnMaxSpybot.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxSpybot.TabIndex = 4
        Me.btnMaxSpybot.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxSpybot.UseVisualStyleBackColor = True
        '
        'btnThoroughSpybot
        '
        Me.btnThoroughSpybot.AutoSize = True
        Me.btnThoroughSpybot.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughSpybot.Name = "btnThoroughSpybot"
        Me.btnThoroughSpybot.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughSpybot.TabIndex = 0
        Me.btnThoroughSpybot.Text = "Thorough: Scan all files"
        Me.btnThoroughSpybot.UseVisualStyleBackColor = True
        '
        'btnBlendedSpybot
        '
        Me.btnBlendedSpybot.AutoCheck = False
        Me.btnBlendedSpybot.AutoSize = True
        Me.btnBlendedSpybot.Enabled = False
        Me.btnBlendedSpybot.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedSpybot.Name = "btnBlendedSpybot"
        Me.btnBlendedSpybot.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedSpybot.TabIndex = 1
        Me.btnBlendedSpybot.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedSpybot.UseVisualStyleBackColor = True
        '
        'btnMinimalSpybot
        '
        Me.btnMinimalSpybot.AutoSize = True
        Me.btnMinimalSpybot.Checked = True
        Me.btnMinimalSpybot.Location = New System.Drawing.Point(15, 86)
        Me.btnMinimalSpybot.Name = "btnMinimalSpybot"
        Me.btnMinimalSpybot.Size = New System.Drawing.Size(197, 17)
        Me.btnMinimalSpybot.TabIndex = 2
        Me.btnMinimalSpybot.TabStop = True
        Me.btnMinimalSpybot.Text = "Minimal: Scans are targted for speed"
        Me.btnMinimalSpybot.UseVisualStyleBackColor = True
        '
        'bxMSSE
        '
        Me.bxMSSE.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bxMSSE.Controls.Add(Me.btnMaxMSSE)
        Me.bxMSSE.Controls.Add(Me.btnMinimalMSSE)
        Me.bxMSSE.Controls.Add(Me.btnBlendedMSSE)
        Me.bxMSSE.Controls.Add(Me.btnThoroughMSSE)
        Me.bxMSSE.Location = New System.Drawing.Point(5, 237)
        Me.bxMSSE.Name = "bxMSSE"
        Me.bxMSSE.Size = New System.Drawing.Size(284, 113)
        Me.bxMSSE.TabIndex = 34
        Me.bxMSSE.TabStop = False
        Me.bxMSSE.Text = "Advanced Configuration: MSSE"
        Me.bxMSSE.Visible = False
        '
        'btnMaxMSSE
        '
        Me.btnMaxMSSE.AutoSize = True
        Me.btnMaxMSSE.Enabled = False
        Me.btnMaxMSSE.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxMSSE.Name = "btnMaxMSSE"
        Me.btnMaxMSSE.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxMSSE.TabIndex = 4
        Me.btnMaxMSSE.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxMSSE.UseVisualStyleBackColor = True
        '
        'btnMinimalMSSE
        '
        Me.btnMinimalMSSE.AutoSize = True
        Me.btnMinimalMSSE.Checked = True
        Me.btnMinimalMSSE.Location = New System.Drawing.Point(15, 86)
        Me.btnMinimalMSSE.Name = "btnMinimalMSSE"
        Me.btnMinimalMSSE.Size = New System.Drawing.Size(197, 17)
        Me.btnMinimalMSSE.TabIndex = 2
        Me.btnMinimalMSSE.TabStop = True
        Me.btnMinimalMSSE.Text = "Minimal: Scans are targted for speed"
        Me.btnMinimalMSSE.UseVisualStyleBackColor = True
        '
        'btnBlendedMSSE
        '
        Me.btnBlendedMSSE.AutoSize = True
        Me.btnBlendedMSSE.Enabled = False
        Me.btnBlendedMSSE.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedMSSE.Name = "btnBlendedMSSE"
        Me.btnBlendedMSSE.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedMSSE.TabIndex = 1
        Me.btnBlendedMSSE.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedMSSE.UseVisualStyleBackColor = True
        '
        'btnThoroughMSSE
        '
        Me.btnThoroughMSSE.AutoSize = True
        Me.btnThoroughMSSE.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughMSSE.Name = "btnThoroughMSSE"
        Me.btnThoroughMSSE.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughMSSE.TabIndex = 0
        Me.btnThoroughMSSE.Text = "Thorough: Scan all files"
        Me.btnThoroughMSSE.UseVisualStyleBackColor = True
        '
        'bxVirusBuster
        '
        Me.bxVirusBuster.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bxVirusBuster.Controls.Add(Me.btnMaxVirusBuster)
        Me.bxVirusBuster.Controls.Add(Me.btnMinVirusBuster)
        Me.bxVirusBuster.Controls.Add(Me.btnBlendedVirusBuster)
        Me.bxVirusBuster.Controls.Add(Me.btnThoroughVirusBuster)
        Me.bxVirusBuster.Location = New System.Drawing.Point(5, 237)
        Me.bxVirusBuster.Name = "bxVirusBuster"
        Me.bxVirusBuster.Size = New System.Drawing.Size(284, 113)
        Me.bxVirusBuster.TabIndex = 34
        Me.bxVirusBuster.TabStop = False
        Me.bxVirusBuster.Text = "Advanced Configuration: VirusBuster"
        Me.bxVirusBuster.Visible = False
        '
        'btnMaxVirusBuster
        '
        Me.btnMaxVirusBuster.AutoSize = True
        Me.btnMaxVirusBuster.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxVirusBuster.Name = "btnMaxVirusBuster"
        Me.btnMaxVirusBuster.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxVirusBuster.TabIndex = 4
        Me.btnMaxVirusBuster.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxVirusBuster.UseVisualStyleBackColor = True
        '
        'btnMinVirusBuster
        '
        Me.btnMinVirusBuster.AutoSize = True
        Me.btnMinVirusBuster.Location = New System.Drawing.Point(15, 86)
        Me.btnMinVirusBuster.Name = "btnMinVirusBuster"
        Me.btnMinVirusBuster.Size = New System.Drawing.Size(197, 17)
        Me.btnMinVirusBuster.TabIndex = 2
        Me.btnMinVirusBuster.Text = "Minimal: Scans are targted for speed"
        Me.btnMinVirusBuster.UseVisualStyleBackColor = True
        '
        'btnBlendedVirusBuster
        '
        Me.btnBlendedVirusBuster.AutoSize = True
        Me.btnBlendedVirusBuster.Checked = True
        Me.btnBlendedVirusBuster.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedVirusBuster.Name = "btnBlendedVirusBuster"
        Me.btnBlendedVirusBuster.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedVirusBuster.TabIndex = 1
        Me.btnBlendedVirusBuster.TabStop = True
        Me.btnBlendedVirusBuster.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedVirusBuster.UseVisualStyleBackColor = True
        '
        'btnThoroughVirusBuster
        '
        Me.btnThoroughVirusBuster.AutoSize = True
        Me.btnThoroughVirusBuster.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughVirusBuster.Name = "btnThoroughVirusBuster"
        Me.btnThoroughVirusBuster.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughVirusBuster.TabIndex = 0
        Me.btnThoroughVirusBuster.Text = "Thorough: Scan all files"
        Me.btnThoroughVirusBuster.UseVisualStyleBackColor = True
        '
        'bxAVG
        '
        Me.bxAVG.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bxAVG.Controls.Add(Me.btnMaxAVG)
        Me.bxAVG.Controls.Add(Me.btnMinAVG)
        Me.bxAVG.Controls.Add(Me.btnBlendedAVG)
        Me.bxAVG.Controls.Add(Me.btnThoroughAVG)
        Me.bxAVG.Location = New System.Drawing.Point(5, 237)
        Me.bxAVG.Name = "bxAVG"
        Me.bxAVG.Size = New System.Drawing.Size(284, 113)
        Me.bxAVG.TabIndex = 33
        Me.bxAVG.TabStop = False
        Me.bxAVG.Text = "Advanced Configuration: AVG"
        Me.bxAVG.Visible = False
        '
        'btnMaxAVG
        '
        Me.btnMaxAVG.AutoSize = True
        Me.btnMaxAVG.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxAVG.Name = "btnMaxAVG"
        Me.btnMaxAVG.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxAVG.TabIndex = 4
        Me.btnMaxAVG.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxAVG.UseVisualStyleBackColor = True
        '
        'btnMinAVG
        '
        Me.btnMinAVG.AutoSize = True
        Me.btnMinAVG.Location = New System.Drawing.Point(15, 86)
        Me.btnMinAVG.Name = "btnMinAVG"
        Me.btnMinAVG.Size = New System.Drawing.Size(197, 17)
        Me.btnMinAVG.TabIndex = 2
        Me.btnMinAVG.Text = "Minimal: Scans are targted for speed"
        Me.btnMinAVG.UseVisualStyleBackColor = True
        '
        'btnBlendedAVG
        '
        Me.btnBlendedAVG.AutoSize = True
        Me.btnBlendedAVG.Checked = True
        Me.btnBlendedAVG.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedAVG.Name = "btnBlendedAVG"
        Me.btnBlendedAVG.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedAVG.TabIndex = 1
        Me.btnBlendedAVG.TabStop = True
        Me.btnBlendedAVG.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedAVG.UseVisualStyleBackColor = True
        '
        'btnThoroughAVG
        '
        Me.btnThoroughAVG.AutoSize = True
        Me.btnThoroughAVG.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughAVG.Name = "btnThoroughAVG"
        Me.btnThoroughAVG.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughAVG.TabIndex = 0
        Me.btnThoroughAVG.Text = "Thorough: Scan all files"
        Me.btnThoroughAVG.UseVisualStyleBackColor = True
        '
        'bxVba32
        '
        Me.bxVba32.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bxVba32.Controls.Add(Me.btnMaxVba32)
        Me.bxVba32.Controls.Add(Me.btnMinVba32)
        Me.bxVba32.Controls.Add(Me.btnBlendedVba32)
        Me.bxVba32.Controls.Add(Me.btnThoroughVba32)
        Me.bxVba32.Location = New System.Drawing.Point(5, 237)
        Me.bxVba32.Name = "bxVba32"
        Me.bxVba32.Size = New System.Drawing.Size(284, 113)
        Me.bxVba32.TabIndex = 32
        Me.bxVba32.TabStop = False
        Me.bxVba32.Text = "Advanced Configuration: Vba32"
        Me.bxVba32.Visible = False
        '
        'btnMaxVba32
        '
        Me.btnMaxVba32.AutoSize = True
        Me.btnMaxVba32.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxVba32.Name = "btnMaxVba32"
        Me.btnMaxVba32.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxVba32.TabIndex = 5
        Me.btnMaxVba32.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxVba32.UseVisualStyleBackColor = True
        '
        'btnMinVba32
        '
        Me.btnMinVba32.AutoSize = True
        Me.btnMinVba32.Location = New System.Drawing.Point(15, 86)
        Me.btnMinVba32.Name = "btnMinVba32"
        Me.btnMinVba32.Size = New System.Drawing.Size(197, 17)
        Me.btnMinVba32.TabIndex = 2
        Me.btnMinVba32.Text = "Minimal: Scans are targted for speed"
        Me.btnMinVba32.UseVisualStyleBackColor = True
        '
        'btnBlendedVba32
        '
        Me.btnBlendedVba32.AutoSize = True
        Me.btnBlendedVba32.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedVba32.Name = "btnBlendedVba32"
        Me.btnBlendedVba32.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedVba32.TabIndex = 1
        Me.btnBlendedVba32.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedVba32.UseVisualStyleBackColor = True
        '
        'btnThoroughVba32
        '
        Me.btnThoroughVba32.AutoSize = True
        Me.btnThoroughVba32.Checked = True
        Me.btnThoroughVba32.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughVba32.Name = "btnThoroughVba32"
        Me.btnThoroughVba32.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughVba32.TabIndex = 0
        Me.btnThoroughVba32.TabStop = True
        Me.btnThoroughVba32.Text = "Thorough: Scan all files"
        Me.btnThoroughVba32.UseVisualStyleBackColor = True
        '
        'bxAviraAntivir
        '
        Me.bxAviraAntivir.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bxAviraAntivir.Controls.Add(Me.btnMaxAviraAntivir)
        Me.bxAviraAntivir.Controls.Add(Me.btnThoroughAviraAntivir)
        Me.bxAviraAntivir.Controls.Add(Me.btnBlendedAviraAntivir)
        Me.bxAviraAntivir.Controls.Add(Me.btnMinAviraAntivir)
        Me.bxAviraAntivir.Location = New System.Drawing.Point(5, 237)
        Me.bxAviraAntivir.Name = "bxAviraAntivir"
        Me.bxAviraAntivir.Size = New System.Drawing.Size(284, 113)
        Me.bxAviraAntivir.TabIndex = 39
        Me.bxAviraAntivir.TabStop = False
        Me.bxAviraAntivir.Text = "Advanced Configuration: AviraAntivir"
        Me.bxAviraAntivir.Visible = False
        '
        'btnMaxAviraAntivir
        '
        Me.btnMaxAviraAntivir.AutoSize = True
        Me.btnMaxAviraAntivir.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxAviraAntivir.Name = "btnMaxAviraAntivir"
        Me.btnMaxAviraAntivir.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxAviraAntivir.TabIndex = 5
        Me.btnMaxAviraAntivir.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxAviraAntivir.UseVisualStyleBackColor = True
        '
        'btnThoroughAviraAntivir
        '
        Me.btnThoroughAviraAntivir.AutoSize = True
        Me.btnThoroughAviraAntivir.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughAviraAntivir.Name = "btnThoroughAviraAntivir"
        Me.btnThoroughAviraAntivir.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughAviraAntivir.TabIndex = 2
        Me.btnThoroughAviraAntivir.Text = "Thorough: Scan all files"
        Me.btnThoroughAviraAntivir.UseVisualStyleBackColor = True
        '
        'btnBlendedAviraAntivir
        '
        Me.btnBlendedAviraAntivir.AutoSize = True
        Me.btnBlendedAviraAntivir.Checked = True
        Me.btnBlendedAviraAntivir.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedAviraAntivir.Name = "btnBlendedAviraAntivir"
        Me.btnBlendedAviraAntivir.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedAviraAntivir.TabIndex = 1
        Me.btnBlendedAviraAntivir.TabStop = True
        Me.btnBlendedAviraAntivir.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedAviraAntivir.UseVisualStyleBackColor = True
        '
        'btnMinAviraAntivir
        '
        Me.btnMinAviraAntivir.AutoSize = True
        Me.btnMinAviraAntivir.Location = New System.Drawing.Point(15, 86)
        Me.btnMinAviraAntivir.Name = "btnMinAviraAntivir"
        Me.btnMinAviraAntivir.Size = New System.Drawing.Size(197, 17)
        Me.btnMinAviraAntivir.TabIndex = 0
        Me.btnMinAviraAntivir.Text = "Minimal: Scans are targted for speed"
        Me.btnMinAviraAntivir.UseVisualStyleBackColor = True
        '
        'boxPanda
        '
        Me.boxPanda.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxPanda.Controls.Add(Me.btnMaxPanda)
        Me.boxPanda.Controls.Add(Me.btnThoroughPanda)
        Me.boxPanda.Controls.Add(Me.btnBlendedPanda)
        Me.boxPanda.Controls.Add(Me.btnMinPanda)
        Me.boxPanda.Location = New System.Drawing.Point(5, 237)
        Me.boxPanda.Name = "boxPanda"
        Me.boxPanda.Size = New System.Drawing.Size(284, 113)
        Me.boxPanda.TabIndex = 38
        Me.boxPanda.TabStop = False
        Me.boxPanda.Text = "Advanced Configuration: Panda"
        Me.boxPanda.Visible = False
        '
        'btnMaxPanda
        '
        Me.btnMaxPanda.AutoSize = True
        Me.btnMaxPanda.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxPanda.Name = "btnMaxPanda"
        Me.btnMaxPanda.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxPanda.TabIndex = 5
        Me.btnMaxPanda.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxPanda.UseVisualStyleBackColor = True
        '
        'btnThoroughPanda
        '
        Me.btnThoroughPanda.AutoSize = True
        Me.btnThoroughPanda.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughPanda.Name = "btnThoroughPanda"
        Me.btnThoroughPanda.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughPanda.TabIndex = 2
        Me.btnThoroughPanda.Text = "Thorough: Scan all files"
        Me.btnThoroughPanda.UseVisualStyleBackColor = True
        '
        'btnBlendedPanda
        '
        Me.btnBlendedPanda.AutoSize = True
        Me.btnBlendedPanda.Checked = True
        Me.btnBlendedPanda.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedPanda.Name = "btnBlendedPanda"
        Me.btnBlendedPanda.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedPanda.TabIndex = 1
        Me.btnBlendedPanda.TabStop = True
        Me.btnBlendedPanda.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedPanda.UseVisualStyleBackColor = True
        '
        'btnMinPanda
        '
        Me.btnMinPanda.AutoSize = True
        Me.btnMinPanda.Location = New System.Drawing.Point(15, 86)
        Me.btnMinPanda.Name = "btnMinPanda"
        Me.btnMinPanda.Size = New System.Drawing.Size(197, 17)
        Me.btnMinPanda.TabIndex = 0
        Me.btnMinPanda.Text = "Minimal: Scans are targted for speed"
        Me.btnMinPanda.UseVisualStyleBackColor = True
        '
        'boxSophos
        '
        Me.boxSophos.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxSophos.Controls.Add(Me.btnMaxSophos)
        Me.boxSophos.Controls.Add(Me.btnMinSophos)
        Me.boxSophos.Controls.Add(Me.btnBlendedSophos)
        Me.boxSophos.Controls.Add(Me.btnThoroughSophos)
        Me.boxSophos.Location = New System.Drawing.Point(5, 237)
        Me.boxSophos.Name = "boxSophos"
        Me.boxSophos.Size = New System.Drawing.Size(284, 113)
        Me.boxSophos.TabIndex = 36
        Me.boxSophos.TabStop = False
        Me.boxSophos.Text = "Advanced Configuration: Sophos"
        Me.boxSophos.Visible = False
        '
        'btnMaxSophos
        '
        Me.btnMaxSophos.AutoSize = True
        Me.btnMaxSophos.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxSophos.Name = "btnMaxSophos"
        Me.btnMaxSophos.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxSophos.TabIndex = 5
        Me.btnMaxSophos.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxSophos.UseVisualStyleBackColor = True
        '
        'btnMinSophos
        '
        Me.btnMinSophos.AutoSize = True
        Me.btnMinSophos.Location = New System.Drawing.Point(15, 86)
        Me.btnMinSophos.Name = "btnMinSophos"
        Me.btnMinSophos.Size = New System.Drawing.Size(197, 17)
        Me.btnMinSophos.TabIndex = 2
        Me.btnMinSophos.Text = "Minimal: Scans are targted for speed"
        Me.btnMinSophos.UseVisualStyleBackColor = True
        '
        'btnBlendedSophos
        '
        Me.btnBlendedSophos.AutoSize = True
        Me.btnBlendedSophos.Checked = True
        Me.btnBlendedSophos.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedSophos.Name = "btnBlendedSophos"
        Me.btnBlendedSophos.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedSophos.TabIndex = 1
        Me.btnBlendedSophos.TabStop = True
        Me.btnBlendedSophos.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedSophos.UseVisualStyleBackColor = True
        '
        'btnThoroughSophos
        '
        Me.btnThoroughSophos.AutoSize = True
        Me.btnThoroughSophos.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughSophos.Name = "btnThoroughSophos"
        Me.btnThoroughSophos.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughSophos.TabIndex = 0
        Me.btnThoroughSophos.Text = "Thorough: Scan all files"
        Me.btnThoroughSophos.UseVisualStyleBackColor = True
        '
        'boxClamWin
        '
        Me.boxClamWin.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxClamWin.Controls.Add(Me.btnMaxClamWin)
        Me.boxClamWin.Controls.Add(Me.btnMinClamWin)
        Me.boxClamWin.Controls.Add(Me.btnBlendedClamWin)
        Me.boxClamWin.Controls.Add(Me.btnThoroughClamWin)
        Me.boxClamWin.Location = New System.Drawing.Point(5, 237)
        Me.boxClamWin.Name = "boxClamWin"
        Me.boxClamWin.Size = New System.Drawing.Size(284, 113)
        Me.boxClamWin.TabIndex = 35
        Me.boxClamWin.TabStop = False
        Me.boxClamWin.Text = "Advanced Configuration: ClamWin"
        Me.boxClamWin.Visible = False
        '
        'btnMaxClamWin
        '
        Me.btnMaxClamWin.AutoSize = True
        Me.btnMaxClamWin.Enabled = False
        Me.btnMaxClamWin.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxClamWin.Name = "btnMaxClamWin"
        Me.btnMaxClamWin.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxClamWin.TabIndex = 5
        Me.btnMaxClamWin.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxClamWin.UseVisualStyleBackColor = True
        '
        'btnMinClamWin
        '
        Me.btnMinClamWin.AutoSize = True
        Me.btnMinClamWin.Location = New System.Drawing.Point(15, 86)
        Me.btnMinClamWin.Name = "btnMinClamWin"
        Me.btnMinClamWin.Size = New System.Drawing.Size(197, 17)
        Me.btnMinClamWin.TabIndex = 2
        Me.btnMinClamWin.Text = "Minimal: Scans are targted for speed"
        Me.btnMinClamWin.UseVisualStyleBackColor = True
        '
        'btnBlendedClamWin
        '
        Me.btnBlendedClamWin.AutoSize = True
        Me.btnBlendedClamWin.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedClamWin.Name = "btnBlendedClamWin"
        Me.btnBlendedClamWin.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedClamWin.TabIndex = 1
        Me.btnBlendedClamWin.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedClamWin.UseVisualStyleBackColor = True
        '
        'btnThoroughClamWin
        '
        Me.btnThoroughClamWin.AutoSize = True
        Me.btnThoroughClamWin.Checked = True
        Me.btnThoroughClamWin.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughClamWin.Name = "btnThoroughClamWin"
        Me.btnThoroughClamWin.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughClamWin.TabIndex = 0
        Me.btnThoroughClamWin.TabStop = True
        Me.btnThoroughClamWin.Text = "Thorough: Scan all files"
        Me.btnThoroughClamWin.UseVisualStyleBackColor = True
        '
        'boxVIPRE
        '
        Me.boxVIPRE.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxVIPRE.Controls.Add(Me.btnMaxVIPRE)
        Me.boxVIPRE.Controls.Add(Me.btnMinVIPRE)
        Me.boxVIPRE.Controls.Add(Me.btnThoroughVIPRE)
        Me.boxVIPRE.Controls.Add(Me.btnBlendedVIPRE)
        Me.boxVIPRE.Location = New System.Drawing.Point(5, 237)
        Me.boxVIPRE.Name = "boxVIPRE"
        Me.boxVIPRE.Size = New System.Drawing.Size(284, 113)
        Me.boxVIPRE.TabIndex = 34
        Me.boxVIPRE.TabStop = False
        Me.boxVIPRE.Text = "Advanced Configuration: VIPRE"
        Me.boxVIPRE.Visible = False
        '
        'btnMaxVIPRE
        '
        Me.btnMaxVIPRE.AutoSize = True
        Me.btnMaxVIPRE.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxVIPRE.Name = "btnMaxVIPRE"
        Me.btnMaxVIPRE.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxVIPRE.TabIndex = 5
        Me.btnMaxVIPRE.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxVIPRE.UseVisualStyleBackColor = True
        '
        'btnMinVIPRE
        '
        Me.btnMinVIPRE.AutoSize = True
        Me.btnMinVIPRE.Location = New System.Drawing.Point(15, 86)
        Me.btnMinVIPRE.Name = "btnMinVIPRE"
        Me.btnMinVIPRE.Size = New System.Drawing.Size(197, 17)
        Me.btnMinVIPRE.TabIndex = 2
        Me.btnMinVIPRE.Text = "Minimal: Scans are targted for speed"
        Me.btnMinVIPRE.UseVisualStyleBackColor = True
        '
        'btnThoroughVIPRE
        '
        Me.btnThoroughVIPRE.AutoSize = True
        Me.btnThoroughVIPRE.Checked = True
        Me.btnThoroughVIPRE.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughVIPRE.Name = "btnThoroughVIPRE"
        Me.btnThoroughVIPRE.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughVIPRE.TabIndex = 0
        Me.btnThoroughVIPRE.TabStop = True
        Me.btnThoroughVIPRE.Text = "Thorough: Scan all files"
        Me.btnThoroughVIPRE.UseVisualStyleBackColor = True
        '
        'btnBlendedVIPRE
        '
        Me.btnBlendedVIPRE.AutoSize = True
        Me.btnBlendedVIPRE.Enabled = False
        Me.btnBlendedVIPRE.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedVIPRE.Name = "btnBlendedVIPRE"
        Me.btnBlendedVIPRE.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedVIPRE.TabIndex = 3
        Me.btnBlendedVIPRE.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedVIPRE.UseVisualStyleBackColor = True
        '
        'boxTrend
        '
        Me.boxTrend.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxTrend.Controls.Add(Me.btnMaxTrend)
        Me.boxTrend.Controls.Add(Me.btnMinTrend)
        Me.boxTrend.Controls.Add(Me.btnBlendedTrend)
        Me.boxTrend.Controls.Add(Me.btnThoroughTrend)
        Me.boxTrend.Location = New System.Drawing.Point(5, 237)
        Me.boxTrend.Name = "boxTrend"
        Me.boxTrend.Size = New System.Drawing.Size(284, 113)
        Me.boxTrend.TabIndex = 37
        Me.boxTrend.TabStop = False
        Me.boxTrend.Text = "Advanced Configuration: Trend Micro"
        Me.boxTrend.Visible = False
        '
        'btnMaxTrend
        '
        Me.btnMaxTrend.AutoSize = True
        Me.btnMaxTrend.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxTrend.Name = "btnMaxTrend"
        Me.btnMaxTrend.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxTrend.TabIndex = 5
        Me.btnMaxTrend.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxTrend.UseVisualStyleBackColor = True
        '
        'btnMinTrend
        '
        Me.btnMinTrend.AutoSize = True
        Me.btnMinTrend.Enabled = False
        Me.btnMinTrend.Location = New System.Drawing.Point(15, 86)
        Me.btnMinTrend.Name = "btnMinTrend"
        Me.btnMinTrend.Size = New System.Drawing.Size(197, 17)
        Me.btnMinTrend.TabIndex = 3
        Me.btnMinTrend.Text = "Minimal: Scans are targted for speed"
        Me.btnMinTrend.UseVisualStyleBackColor = True
        '
        'btnBlendedTrend
        '
        Me.btnBlendedTrend.AutoSize = True
        Me.btnBlendedTrend.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedTrend.Name = "btnBlendedTrend"
        Me.btnBlendedTrend.Size = New System.Drawing.Size(255, 17)
        Me.btnBlendedTrend.TabIndex = 1
        Me.btnBlendedTrend.Text = "Blended: Scan all files - Effectiveness and speed"
        Me.btnBlendedTrend.UseVisualStyleBackColor = True
        '
        'btnThoroughTrend
        '
        Me.btnThoroughTrend.AutoSize = True
        Me.btnThoroughTrend.Checked = True
        Me.btnThoroughTrend.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughTrend.Name = "btnThoroughTrend"
        Me.btnThoroughTrend.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughTrend.TabIndex = 0
        Me.btnThoroughTrend.TabStop = True
        Me.btnThoroughTrend.Text = "Thorough: Scan all files"
        Me.btnThoroughTrend.UseVisualStyleBackColor = True
        '
        'bxTaggedDrive
        '
        Me.bxTaggedDrive.Controls.Add(Me.txtTaggedDrive)
        Me.bxTaggedDrive.Controls.Add(Me.lblTagDrive)
        Me.bxTaggedDrive.Enabled = False
        Me.bxTaggedDrive.Location = New System.Drawing.Point(295, 286)
        Me.bxTaggedDrive.Name = "bxTaggedDrive"
        Me.bxTaggedDrive.Size = New System.Drawing.Size(251, 63)
        Me.bxTaggedDrive.TabIndex = 136
        Me.bxTaggedDrive.TabStop = False
        Me.bxTaggedDrive.Text = "     Tag Drive"
        '
        'txtTaggedDrive
        '
        Me.txtTaggedDrive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTaggedDrive.Location = New System.Drawing.Point(6, 37)
        Me.txtTaggedDrive.Name = "txtTaggedDrive"
        Me.txtTaggedDrive.ReadOnly = True
        Me.txtTaggedDrive.Size = New System.Drawing.Size(107, 20)
        Me.txtTaggedDrive.TabIndex = 0
        Me.txtTaggedDrive.Text = """<No drive tagged>"""
        '
        'lblTagDrive
        '
        Me.lblTagDrive.ActiveLinkColor = System.Drawing.Color.Navy
        Me.lblTagDrive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTagDrive.AutoSize = True
        Me.lblTagDrive.Image = My.Resources.Resources.hdd
        Me.lblTagDrive.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTagDrive.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblTagDrive.LinkColor = System.Drawing.Color.Navy
        Me.lblTagDrive.Location = New System.Drawing.Point(119, 40)
        Me.lblTagDrive.Name = "lblTagDrive"
        Me.lblTagDrive.Size = New System.Drawing.Size(72, 13)
        Me.lblTagDrive.TabIndex = 2
        Me.lblTagDrive.TabStop = True
        Me.lblTagDrive.Text = "      Tag Drive"
        Me.lblTagDrive.VisitedLinkColor = System.Drawing.Color.Navy
        '
        'boxA2
        '
        Me.boxA2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxA2.Controls.Add(Me.btnMaxA2)
        Me.boxA2.Controls.Add(Me.btnMinA2)
        Me.boxA2.Controls.Add(Me.btnBlendedA2)
        Me.boxA2.Controls.Add(Me.btnThoroughA2)
        Me.boxA2.Location = New System.Drawing.Point(5, 237)
        Me.boxA2.Name = "boxA2"
        Me.boxA2.Size = New System.Drawing.Size(284, 113)
        Me.boxA2.TabIndex = 31
        Me.boxA2.TabStop = False
        Me.boxA2.Text = "Advanced Configuration: A Squared"
        Me.boxA2.Visible = False
        '
        'btnMaxA2
        '
        Me.btnMaxA2.AutoSize = True
        Me.btnMaxA2.Enabled = False
        Me.btnMaxA2.Location = New System.Drawing.Point(15, 17)
        Me.btnMaxA2.Name = "btnMaxA2"
        Me.btnMaxA2.Size = New System.Drawing.Size(265, 17)
        Me.btnMaxA2.TabIndex = 3
        Me.btnMaxA2.Text = "Max:  Scan with all options (NTFS, ADS, Boot, etc)"
        Me.btnMaxA2.UseVisualStyleBackColor = True
        '
        'btnMinA2
        '
        Me.btnMinA2.AutoSize = True
        Me.btnMinA2.Location = New System.Drawing.Point(15, 86)
        Me.btnMinA2.Name = "btnMinA2"
        Me.btnMinA2.Size = New System.Drawing.Size(197, 17)
        Me.btnMinA2.TabIndex = 2
        Me.btnMinA2.Text = "Minimal: Scans are targted for speed"
        Me.btnMinA2.UseVisualStyleBackColor = True
        '
        'btnBlendedA2
        '
        Me.btnBlendedA2.AutoSize = True
        Me.btnBlendedA2.Location = New System.Drawing.Point(15, 63)
        Me.btnBlendedA2.Name = "btnBlendedA2"
        Me.btnBlendedA2.Size = New System.Drawing.Size(257, 17)
        Me.btnBlendedA2.TabIndex = 1
        Me.btnBlendedA2.Text = "Blended: Scan all files - Effectiveness and Speed"
        Me.btnBlendedA2.UseVisualStyleBackColor = True
        '
        'btnThoroughA2
        '
        Me.btnThoroughA2.AutoSize = True
        Me.btnThoroughA2.Checked = True
        Me.btnThoroughA2.Location = New System.Drawing.Point(15, 40)
        Me.btnThoroughA2.Name = "btnThoroughA2"
        Me.btnThoroughA2.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughA2.TabIndex = 0
        Me.btnThoroughA2.TabStop = True
        Me.btnThoroughA2.Text = "Thorough: Scan all files"
        Me.btnThoroughA2.UseVisualStyleBackColor = True
        '
        'boxApps
        '
        Me.boxApps.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.boxApps.Controls.Add(Me.tcApplications)
        Me.boxApps.Location = New System.Drawing.Point(3, 21)
        Me.boxApps.Name = "boxApps"
        Me.boxApps.Size = New System.Drawing.Size(544, 211)
        Me.boxApps.TabIndex = 28
        Me.boxApps.TabStop = False
        Me.boxApps.Text = "AVERT Applications"
        '
        'tcApplications
        '
        Me.tcApplications.Controls.Add(Me.tpPortable)
        Me.tcApplications.Controls.Add(Me.tpInstalled)
        Me.tcApplications.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcApplications.Location = New System.Drawing.Point(3, 16)
        Me.tcApplications.Name = "tcApplications"
        Me.tcApplications.SelectedIndex = 0
        Me.tcApplications.Size = New System.Drawing.Size(538, 192)
        Me.tcApplications.TabIndex = 0
        '
        'tpPortable
        '
        Me.tpPortable.Controls.Add(Me.lvwApps)
        Me.tpPortable.Location = New System.Drawing.Point(4, 22)
        Me.tpPortable.Name = "tpPortable"
        Me.tpPortable.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPortable.Size = New System.Drawing.Size(530, 166)
        Me.tpPortable.TabIndex = 0
        Me.tpPortable.Text = "Portable"
        Me.tpPortable.UseVisualStyleBackColor = True
        '
        'lvwApps
        '
        Me.lvwApps.CheckBoxes = True
        Me.lvwApps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader17, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader14, Me.ColumnHeader16})
        Me.lvwApps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwApps.FullRowSelect = True
        ListViewItem21.StateImageIndex = 0
        ListViewItem22.StateImageIndex = 0
        ListViewItem23.StateImageIndex = 0
        ListViewItem24.StateImageIndex = 0
        ListViewItem25.StateImageIndex = 0
        ListViewItem26.StateImageIndex = 0
        ListViewItem27.StateImageIndex = 0
        ListViewItem28.StateImageIndex = 0
        ListViewItem29.StateImageIndex = 0
        ListViewItem30.StateImageIndex = 0
        Me.lvwApps.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30})
        Me.lvwApps.Location = New System.Drawing.Point(3, 3)
        Me.lvwApps.Name = "lvwApps"
        Me.lvwApps.Size = New System.Drawing.Size(524, 160)
        Me.lvwApps.SmallImageList = Me.imgApps
        Me.lvwApps.TabIndex = 0
        Me.lvwApps.UseCompatibleStateImageBehavior = False
        Me.lvwApps.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Application:"
        Me.ColumnHeader2.Width = 152
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Scan Mode:"
        Me.ColumnHeader3.Width = 72
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = ""
        Me.ColumnHeader17.Width = 28
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = ""
        Me.ColumnHeader5.Width = 28
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = ""
        Me.ColumnHeader6.Width = 28
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = ""
        Me.ColumnHeader7.Width = 28
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = ""
        Me.ColumnHeader8.Width = 28
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "AV"
        Me.ColumnHeader9.Width = 26
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "AS"
        Me.ColumnHeader14.Width = 27
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Clean/Remove"
        Me.ColumnHeader16.Width = 84
        '
        'tpInstalled
        '
        Me.tpInstalled.Controls.Add(Me.lvwAppsInstalled)
        Me.tpInstalled.Location = New System.Drawing.Point(4, 22)
        Me.tpInstalled.Name = "tpInstalled"
        Me.tpInstalled.Padding = New System.Windows.Forms.Padding(3)
        Me.tpInstalled.Size = New System.Drawing.Size(530, 166)
        Me.tpInstalled.TabIndex = 1
        Me.tpInstalled.Text = "Installed"
        Me.tpInstalled.UseVisualStyleBackColor = True
        '
        'lvwAppsInstalled
        '
        Me.lvwAppsInstalled.CheckBoxes = True
        Me.lvwAppsInstalled.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26})
        Me.lvwAppsInstalled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwAppsInstalled.FullRowSelect = True
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        Me.lvwAppsInstalled.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2})
        Me.lvwAppsInstalled.Location = New System.Drawing.Point(3, 3)
        Me.lvwAppsInstalled.Name = "lvwAppsInstalled"
        Me.lvwAppsInstalled.Size = New System.Drawing.Size(524, 160)
        Me.lvwAppsInstalled.SmallImageList = Me.imgApps
        Me.lvwAppsInstalled.TabIndex = 1
        Me.lvwAppsInstalled.UseCompatibleStateImageBehavior = False
        Me.lvwAppsInstalled.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Application:"
        Me.ColumnHeader4.Width = 170
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Scan Mode:"
        Me.ColumnHeader18.Width = 72
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = ""
        Me.ColumnHeader19.Width = 28
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = ""
        Me.ColumnHeader20.Width = 28
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = ""
        Me.ColumnHeader21.Width = 28
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = ""
        Me.ColumnHeader22.Width = 28
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = ""
        Me.ColumnHeader23.Width = 28
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "AV"
        Me.ColumnHeader24.Width = 26
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "AS"
        Me.ColumnHeader25.Width = 27
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Clean/Remove"
        Me.ColumnHeader26.Width = 84
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(391, 355)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 23)
        Me.btnBack.TabIndex = 2
        Me.btnBack.Text = "&Back"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnScan2
        '
        Me.btnScan2.Image = My.Resources.Resources.start
        Me.btnScan2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnScan2.Location = New System.Drawing.Point(472, 355)
        Me.btnScan2.Name = "btnScan2"
        Me.btnScan2.Size = New System.Drawing.Size(75, 23)
        Me.btnScan2.TabIndex = 1
        Me.btnScan2.Text = "&Start"
        Me.btnScan2.UseVisualStyleBackColor = True
        '
        'pgTools
        '
        Me.pgTools.Controls.Add(Me.Panel4)
        Me.pgTools.Controls.Add(Me.Panel1)
        Me.pgTools.Location = New System.Drawing.Point(0, 0)
        Me.pgTools.Name = "pgTools"
        Me.pgTools.Size = New System.Drawing.Size(559, 383)
        Me.pgTools.TabIndex = 4
        Me.pgTools.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.AvertWizard1)
        Me.Panel4.Location = New System.Drawing.Point(102, 25)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(442, 348)
        Me.Panel4.TabIndex = 1
        '
        'AvertWizard1
        '
        Me.AvertWizard1.Controls.Add(Me.pgFixes)
        Me.AvertWizard1.Controls.Add(Me.pgART)
        Me.AvertWizard1.Controls.Add(Me.pgStartup)
        Me.AvertWizard1.Controls.Add(Me.pgASU)
        Me.AvertWizard1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AvertWizard1.Location = New System.Drawing.Point(0, 0)
        Me.AvertWizard1.Name = "AvertWizard1"
        Me.AvertWizard1.SelectedIndex = 0
        Me.AvertWizard1.Size = New System.Drawing.Size(440, 346)
        Me.AvertWizard1.TabIndex = 2
        '
        'pgFixes
        '
        Me.pgFixes.AutoScroll = True
        Me.pgFixes.Controls.Add(Me.Label23)
        Me.pgFixes.Controls.Add(Me.lblFix_Proxy)
        Me.pgFixes.Controls.Add(Me.Label24)
        Me.pgFixes.Controls.Add(Me.Label25)
        Me.pgFixes.Controls.Add(Me.Label26)
        Me.pgFixes.Controls.Add(Me.Label27)
        Me.pgFixes.Controls.Add(Me.Label18)
        Me.pgFixes.Controls.Add(Me.lblFix_WinHosts)
        Me.pgFixes.Controls.Add(Me.Label19)
        Me.pgFixes.Controls.Add(Me.Label20)
        Me.pgFixes.Controls.Add(Me.Label21)
        Me.pgFixes.Controls.Add(Me.Label22)
        Me.pgFixes.Controls.Add(Me.Label17)
        Me.pgFixes.Controls.Add(Me.lblFix_SysTools)
        Me.pgFixes.Controls.Add(Me.Label15)
        Me.pgFixes.Controls.Add(Me.Label14)
        Me.pgFixes.Controls.Add(Me.Label12)
        Me.pgFixes.Controls.Add(Me.Panel5)
        Me.pgFixes.Controls.Add(Me.Label16)
        Me.pgFixes.Location = New System.Drawing.Point(0, 0)
        Me.pgFixes.Name = "pgFixes"
        Me.pgFixes.Padding = New System.Windows.Forms.Padding(3)
        Me.pgFixes.Size = New System.Drawing.Size(440, 346)
        Me.pgFixes.TabIndex = 0
        Me.pgFixes.Text = "TabPage1"
        Me.pgFixes.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(12, 302)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(298, 55)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = resources.GetString("Label23.Text")
        '
        'lblFix_Proxy
        '
        Me.lblFix_Proxy.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblFix_Proxy.AutoSize = True
        Me.lblFix_Proxy.Location = New System.Drawing.Point(219, 280)
        Me.lblFix_Proxy.Name = "lblFix_Proxy"
        Me.lblFix_Proxy.Size = New System.Drawing.Size(59, 13)
        Me.lblFix_Proxy.TabIndex = 16
        Me.lblFix_Proxy.TabStop = True
        Me.lblFix_Proxy.Text = "Perform Fix"
        Me.lblFix_Proxy.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(170, 280)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(43, 13)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Action: "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 280)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(141, 13)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Last Modified: Dec 23, 2010" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(12, 264)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(38, 13)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = "Proxy"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label27.Location = New System.Drawing.Point(12, 284)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(301, 13)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "_________________________________________________"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(12, 209)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(298, 32)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Description: Helps resolve potential internet issues by resetting the Hosts file."
        '
        'lblFix_WinHosts
        '
        Me.lblFix_WinHosts.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblFix_WinHosts.AutoSize = True
        Me.lblFix_WinHosts.Location = New System.Drawing.Point(219, 187)
        Me.lblFix_WinHosts.Name = "lblFix_WinHosts"
        Me.lblFix_WinHosts.Size = New System.Drawing.Size(59, 13)
        Me.lblFix_WinHosts.TabIndex = 10
        Me.lblFix_WinHosts.TabStop = True
        Me.lblFix_WinHosts.Text = "Perform Fix"
        Me.lblFix_WinHosts.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(170, 187)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Action: "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 187)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(141, 13)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Last Modified: Dec 23, 2010" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(12, 171)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(118, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Windows Hosts File"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label22.Location = New System.Drawing.Point(12, 191)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(301, 13)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "_________________________________________________"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(12, 115)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(298, 32)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Description: Fixes system tools that have been disabled by malware. Supported tool" & _
            "(s): Task Manager"
        '
        'lblFix_SysTools
        '
        Me.lblFix_SysTools.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblFix_SysTools.AutoSize = True
        Me.lblFix_SysTools.Location = New System.Drawing.Point(219, 93)
        Me.lblFix_SysTools.Name = "lblFix_SysTools"
        Me.lblFix_SysTools.Size = New System.Drawing.Size(59, 13)
        Me.lblFix_SysTools.TabIndex = 4
        Me.lblFix_SysTools.TabStop = True
        Me.lblFix_SysTools.Text = "Perform Fix"
        Me.lblFix_SysTools.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(170, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Action: "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(141, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Last Modified: Dec 23, 2010" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 77)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "System Tools"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(417, 65)
        Me.Panel5.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(14, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(411, 34)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "AVERT provides individual fixes that can be used to resolve problems caused by ma" & _
            "lware. Click the fix you would like to use and AVERT will apply it."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(12, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 25)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Fixes"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label16.Location = New System.Drawing.Point(12, 97)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(301, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "_________________________________________________"
        '
        'pgART
        '
        Me.pgART.Controls.Add(Me.lblDelete)
        Me.pgART.Controls.Add(Me.lvwReg)
        Me.pgART.Controls.Add(Me.btnImport)
        Me.pgART.Controls.Add(Me.Panel3)
        Me.pgART.Location = New System.Drawing.Point(0, 0)
        Me.pgART.Name = "pgART"
        Me.pgART.Padding = New System.Windows.Forms.Padding(3)
        Me.pgART.Size = New System.Drawing.Size(440, 346)
        Me.pgART.TabIndex = 1
        Me.pgART.Text = "TabPage2"
        Me.pgART.UseVisualStyleBackColor = True
        '
        'lblDelete
        '
        Me.lblDelete.AutoSize = True
        Me.lblDelete.Location = New System.Drawing.Point(6, 322)
        Me.lblDelete.Name = "lblDelete"
        Me.lblDelete.Size = New System.Drawing.Size(95, 13)
        Me.lblDelete.TabIndex = 134
        Me.lblDelete.TabStop = True
        Me.lblDelete.Text = "Delete all backups"
        '
        'lvwReg
        '
        Me.lvwReg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwReg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvwReg.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvwReg.FullRowSelect = True
        Me.lvwReg.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwReg.Location = New System.Drawing.Point(3, 78)
        Me.lvwReg.Name = "lvwReg"
        Me.lvwReg.Size = New System.Drawing.Size(434, 229)
        Me.lvwReg.SmallImageList = Me.imgReg
        Me.lvwReg.TabIndex = 133
        Me.lvwReg.UseCompatibleStateImageBehavior = False
        Me.lvwReg.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Reg"
        Me.ColumnHeader1.Width = 400
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(359, 317)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 132
        Me.btnImport.Text = "Import"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DimGray
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(434, 75)
        Me.Panel3.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(14, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(411, 51)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "ART allows you to import any registry backup files that AVERT has created. Select" & _
            " the backup and then click, ""Import."" If ART does not complete successflly, then " & _
            "check your antivirus application."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(12, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(215, 25)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "AVERT Registry Tool"
        '
        'pgStartup
        '
        Me.pgStartup.Controls.Add(Me.btnCommit)
        Me.pgStartup.Controls.Add(Me.lvwStartupItems)
        Me.pgStartup.Controls.Add(Me.Panel6)
        Me.pgStartup.Location = New System.Drawing.Point(0, 0)
        Me.pgStartup.Name = "pgStartup"
        Me.pgStartup.Padding = New System.Windows.Forms.Padding(3)
        Me.pgStartup.Size = New System.Drawing.Size(440, 346)
        Me.pgStartup.TabIndex = 2
        Me.pgStartup.Text = "TabPage1"
        Me.pgStartup.UseVisualStyleBackColor = True
        '
        'btnCommit
        '
        Me.btnCommit.Location = New System.Drawing.Point(359, 318)
        Me.btnCommit.Name = "btnCommit"
        Me.btnCommit.Size = New System.Drawing.Size(75, 23)
        Me.btnCommit.TabIndex = 20
        Me.btnCommit.Text = "Commit"
        Me.btnCommit.UseVisualStyleBackColor = True
        '
        'lvwStartupItems
        '
        Me.lvwStartupItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwStartupItems.CheckBoxes = True
        Me.lvwStartupItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.lvwStartupItems.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvwStartupItems.FullRowSelect = True
        Me.lvwStartupItems.Location = New System.Drawing.Point(3, 68)
        Me.lvwStartupItems.Name = "lvwStartupItems"
        Me.lvwStartupItems.Size = New System.Drawing.Size(434, 247)
        Me.lvwStartupItems.TabIndex = 19
        Me.lvwStartupItems.UseCompatibleStateImageBehavior = False
        Me.lvwStartupItems.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Name"
        Me.ColumnHeader10.Width = 105
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Company"
        Me.ColumnHeader11.Width = 93
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Description"
        Me.ColumnHeader12.Width = 86
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Image Path"
        Me.ColumnHeader13.Width = 142
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.DimGray
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(434, 65)
        Me.Panel6.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(14, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(411, 34)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Use this tool to view all startup items. Check the ones you would like to keep an" & _
            "d uncheck those you want to disable and click commit."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(12, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 25)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Startup"
        '
        'pgASU
        '
        Me.pgASU.Controls.Add(Me.lvwTasks)
        Me.pgASU.Controls.Add(Me.btnDownloadSigsTagged)
        Me.pgASU.Controls.Add(Me.bxASUconfig)
        Me.pgASU.Controls.Add(Me.Panel7)
        Me.pgASU.Location = New System.Drawing.Point(0, 0)
        Me.pgASU.Name = "pgASU"
        Me.pgASU.Size = New System.Drawing.Size(440, 346)
        Me.pgASU.TabIndex = 3
        Me.pgASU.UseVisualStyleBackColor = True
        '
        'lvwTasks
        '
        Me.lvwTasks.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwTasks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colMain})
        Me.lvwTasks.FullRowSelect = True
        Me.lvwTasks.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwTasks.Location = New System.Drawing.Point(17, 206)
        Me.lvwTasks.Name = "lvwTasks"
        Me.lvwTasks.Size = New System.Drawing.Size(410, 105)
        Me.lvwTasks.TabIndex = 4
        Me.lvwTasks.UseCompatibleStateImageBehavior = False
        Me.lvwTasks.View = System.Windows.Forms.View.Details
        Me.lvwTasks.Visible = False
        '
        'colMain
        '
        Me.colMain.Text = "Currently downloading..."
        Me.colMain.Width = 405
        '
        'btnDownloadSigsTagged
        '
        Me.btnDownloadSigsTagged.Location = New System.Drawing.Point(353, 317)
        Me.btnDownloadSigsTagged.Name = "btnDownloadSigsTagged"
        Me.btnDownloadSigsTagged.Size = New System.Drawing.Size(75, 23)
        Me.btnDownloadSigsTagged.TabIndex = 3
        Me.btnDownloadSigsTagged.Text = "Download!"
        Me.btnDownloadSigsTagged.UseVisualStyleBackColor = True
        '
        'bxASUconfig
        '
        Me.bxASUconfig.Controls.Add(Me.lblTagDriveASU)
        Me.bxASUconfig.Controls.Add(Me.txtTaggedDriveSubfolderASU)
        Me.bxASUconfig.Controls.Add(Me.Label31)
        Me.bxASUconfig.Controls.Add(Me.txtTaggedDriveASU)
        Me.bxASUconfig.Controls.Add(Me.chkTaggedDriveASU)
        Me.bxASUconfig.Controls.Add(Me.btnBrowseDirASU)
        Me.bxASUconfig.Controls.Add(Me.txtUpdateDirASU)
        Me.bxASUconfig.Controls.Add(Me.chkFolderASU)
        Me.bxASUconfig.Location = New System.Drawing.Point(17, 66)
        Me.bxASUconfig.Name = "bxASUconfig"
        Me.bxASUconfig.Size = New System.Drawing.Size(411, 128)
        Me.bxASUconfig.TabIndex = 2
        Me.bxASUconfig.TabStop = False
        Me.bxASUconfig.Text = "ASU Configuration"
        '
        'lblTagDriveASU
        '
        Me.lblTagDriveASU.ActiveLinkColor = System.Drawing.Color.Navy
        Me.lblTagDriveASU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTagDriveASU.AutoSize = True
        Me.lblTagDriveASU.Image = My.Resources.Resources.hdd
        Me.lblTagDriveASU.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTagDriveASU.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblTagDriveASU.LinkColor = System.Drawing.Color.Navy
        Me.lblTagDriveASU.Location = New System.Drawing.Point(332, 95)
        Me.lblTagDriveASU.Name = "lblTagDriveASU"
        Me.lblTagDriveASU.Size = New System.Drawing.Size(72, 13)
        Me.lblTagDriveASU.TabIndex = 7
        Me.lblTagDriveASU.TabStop = True
        Me.lblTagDriveASU.Text = "      Tag Drive"
        Me.lblTagDriveASU.VisitedLinkColor = System.Drawing.Color.Navy
        '
        'txtTaggedDriveSubfolderASU
        '
        Me.txtTaggedDriveSubfolderASU.Enabled = False
        Me.txtTaggedDriveSubfolderASU.Location = New System.Drawing.Point(196, 92)
        Me.txtTaggedDriveSubfolderASU.Name = "txtTaggedDriveSubfolderASU"
        Me.txtTaggedDriveSubfolderASU.ReadOnly = True
        Me.txtTaggedDriveSubfolderASU.Size = New System.Drawing.Size(128, 20)
        Me.txtTaggedDriveSubfolderASU.TabIndex = 6
        Me.txtTaggedDriveSubfolderASU.Text = "AVERT_Signatures"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(135, 95)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(55, 13)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Subfolder:"
        '
        'txtTaggedDriveASU
        '
        Me.txtTaggedDriveASU.Enabled = False
        Me.txtTaggedDriveASU.Location = New System.Drawing.Point(7, 92)
        Me.txtTaggedDriveASU.Name = "txtTaggedDriveASU"
        Me.txtTaggedDriveASU.Size = New System.Drawing.Size(122, 20)
        Me.txtTaggedDriveASU.TabIndex = 4
        Me.txtTaggedDriveASU.Text = """<Insert Tagged Drive>"""
        '
        'chkTaggedDriveASU
        '
        Me.chkTaggedDriveASU.AutoSize = True
        Me.chkTaggedDriveASU.Enabled = False
        Me.chkTaggedDriveASU.Location = New System.Drawing.Point(7, 68)
        Me.chkTaggedDriveASU.Name = "chkTaggedDriveASU"
        Me.chkTaggedDriveASU.Size = New System.Drawing.Size(220, 17)
        Me.chkTaggedDriveASU.TabIndex = 3
        Me.chkTaggedDriveASU.TabStop = True
        Me.chkTaggedDriveASU.Text = "Download all updates to my tagged drive:"
        Me.chkTaggedDriveASU.UseVisualStyleBackColor = True
        '
        'btnBrowseDirASU
        '
        Me.btnBrowseDirASU.Location = New System.Drawing.Point(328, 42)
        Me.btnBrowseDirASU.Name = "btnBrowseDirASU"
        Me.btnBrowseDirASU.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseDirASU.TabIndex = 2
        Me.btnBrowseDirASU.Text = "Browse"
        Me.btnBrowseDirASU.UseVisualStyleBackColor = True
        '
        'txtUpdateDirASU
        '
        Me.txtUpdateDirASU.Location = New System.Drawing.Point(7, 44)
        Me.txtUpdateDirASU.Name = "txtUpdateDirASU"
        Me.txtUpdateDirASU.Size = New System.Drawing.Size(310, 20)
        Me.txtUpdateDirASU.TabIndex = 1
        '
        'chkFolderASU
        '
        Me.chkFolderASU.AutoSize = True
        Me.chkFolderASU.Checked = True
        Me.chkFolderASU.Location = New System.Drawing.Point(7, 20)
        Me.chkFolderASU.Name = "chkFolderASU"
        Me.chkFolderASU.Size = New System.Drawing.Size(239, 17)
        Me.chkFolderASU.TabIndex = 0
        Me.chkFolderASU.TabStop = True
        Me.chkFolderASU.Text = "Download all updates to a specified directory:"
        Me.chkFolderASU.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.DimGray
        Me.Panel7.Controls.Add(Me.Label29)
        Me.Panel7.Controls.Add(Me.Label30)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(440, 52)
        Me.Panel7.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(14, 31)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(295, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Use ASU to download the latest signatures for each scanner."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(12, 2)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(262, 25)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "AVERT Signature Updater"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnASU)
        Me.Panel1.Controls.Add(Me.pnStartup)
        Me.Panel1.Controls.Add(Me.pnART)
        Me.Panel1.Controls.Add(Me.pnFixes)
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(88, 347)
        Me.Panel1.TabIndex = 0
        '
        'pnASU
        '
        Me.pnASU.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnASU.BackColor = System.Drawing.Color.White
        Me.pnASU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnASU.Controls.Add(Me.lblASU)
        Me.pnASU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnASU.Enabled = False
        Me.pnASU.Location = New System.Drawing.Point(11, 171)
        Me.pnASU.Name = "pnASU"
        Me.pnASU.Size = New System.Drawing.Size(65, 32)
        Me.pnASU.TabIndex = 4
        '
        'lblASU
        '
        Me.lblASU.AutoSize = True
        Me.lblASU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblASU.Enabled = False
        Me.lblASU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblASU.Location = New System.Drawing.Point(16, 8)
        Me.lblASU.Name = "lblASU"
        Me.lblASU.Size = New System.Drawing.Size(29, 13)
        Me.lblASU.TabIndex = 1
        Me.lblASU.Text = "ASU"
        '
        'pnStartup
        '
        Me.pnStartup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnStartup.BackColor = System.Drawing.Color.White
        Me.pnStartup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnStartup.Controls.Add(Me.lblStartup)
        Me.pnStartup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnStartup.Enabled = False
        Me.pnStartup.Location = New System.Drawing.Point(11, 118)
        Me.pnStartup.Name = "pnStartup"
        Me.pnStartup.Size = New System.Drawing.Size(65, 32)
        Me.pnStartup.TabIndex = 3
        '
        'lblStartup
        '
        Me.lblStartup.AutoSize = True
        Me.lblStartup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblStartup.Enabled = False
        Me.lblStartup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartup.Location = New System.Drawing.Point(11, 8)
        Me.lblStartup.Name = "lblStartup"
        Me.lblStartup.Size = New System.Drawing.Size(41, 13)
        Me.lblStartup.TabIndex = 1
        Me.lblStartup.Text = "Startup"
        '
        'pnART
        '
        Me.pnART.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnART.BackColor = System.Drawing.Color.White
        Me.pnART.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnART.Controls.Add(Me.lblART)
        Me.pnART.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnART.Location = New System.Drawing.Point(11, 65)
        Me.pnART.Name = "pnART"
        Me.pnART.Size = New System.Drawing.Size(65, 32)
        Me.pnART.TabIndex = 2
        '
        'lblART
        '
        Me.lblART.AutoSize = True
        Me.lblART.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblART.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblART.Location = New System.Drawing.Point(15, 7)
        Me.lblART.Name = "lblART"
        Me.lblART.Size = New System.Drawing.Size(29, 13)
        Me.lblART.TabIndex = 1
        Me.lblART.Text = "ART"
        '
        'pnFixes
        '
        Me.pnFixes.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnFixes.BackColor = System.Drawing.Color.Gainsboro
        Me.pnFixes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnFixes.Controls.Add(Me.lblFixes)
        Me.pnFixes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnFixes.Location = New System.Drawing.Point(11, 12)
        Me.pnFixes.Name = "pnFixes"
        Me.pnFixes.Size = New System.Drawing.Size(65, 32)
        Me.pnFixes.TabIndex = 1
        '
        'lblFixes
        '
        Me.lblFixes.AutoSize = True
        Me.lblFixes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFixes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixes.Location = New System.Drawing.Point(15, 7)
        Me.lblFixes.Name = "lblFixes"
        Me.lblFixes.Size = New System.Drawing.Size(31, 13)
        Me.lblFixes.TabIndex = 1
        Me.lblFixes.Text = "Fixes"
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnScan
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(717, 383)
        Me.Controls.Add(Me.picHelp)
        Me.Controls.Add(Me.picAbout)
        Me.Controls.Add(Me.picHome)
        Me.Controls.Add(Me.scMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(733, 421)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AVERT"
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picScans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scMain.Panel1.ResumeLayout(False)
        Me.scMain.Panel1.PerformLayout()
        Me.scMain.Panel2.ResumeLayout(False)
        Me.scMain.ResumeLayout(False)
        Me.AvertWizard.ResumeLayout(False)
        Me.pgAutomation.ResumeLayout(False)
        Me.panScans.ResumeLayout(False)
        Me.panScans.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.picHelpConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pgReports.ResumeLayout(False)
        Me.panReports.ResumeLayout(False)
        Me.panReports.PerformLayout()
        Me.tabSummary.ResumeLayout(False)
        Me.tpgReport.ResumeLayout(False)
        Me.panInfoHardware.ResumeLayout(False)
        Me.panInfoHardware.PerformLayout()
        CType(Me.picClock2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClock1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panInfoHardwareHeader.ResumeLayout(False)
        Me.panInfoHardwareHeader.PerformLayout()
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panMalware.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.picMalware, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgSummary.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pgCustomScans.ResumeLayout(False)
        Me.pgCustomScans.PerformLayout()
        Me.bxSpybot.ResumeLayout(False)
        Me.bxSpybot.PerformLayout()
        Me.bxMSSE.ResumeLayout(False)
        Me.bxMSSE.PerformLayout()
        Me.bxVirusBuster.ResumeLayout(False)
        Me.bxVirusBuster.PerformLayout()
        Me.bxAVG.ResumeLayout(False)
        Me.bxAVG.PerformLayout()
        Me.bxVba32.ResumeLayout(False)
        Me.bxVba32.PerformLayout()
        Me.bxAviraAntivir.ResumeLayout(False)
        Me.bxAviraAntivir.PerformLayout()
        Me.boxPanda.ResumeLayout(False)
        Me.boxPanda.PerformLayout()
        Me.boxSophos.ResumeLayout(False)
        Me.boxSophos.PerformLayout()
        Me.boxClamWin.ResumeLayout(False)
        Me.boxClamWin.PerformLayout()
        Me.boxVIPRE.ResumeLayout(False)
        Me.boxVIPRE.PerformLayout()
        Me.boxTrend.ResumeLayout(False)
        Me.boxTrend.PerformLayout()
        Me.bxTaggedDrive.ResumeLayout(False)
        Me.bxTaggedDrive.PerformLayout()
        Me.boxA2.ResumeLayout(False)
        Me.boxA2.PerformLayout()
        Me.boxApps.ResumeLayout(False)
        Me.tcApplications.ResumeLayout(False)
        Me.tpPortable.ResumeLayout(False)
        Me.tpInstalled.ResumeLayout(False)
        Me.pgTools.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.AvertWizard1.ResumeLayout(False)
        Me.pgFixes.ResumeLayout(False)
        Me.pgFixes.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pgART.ResumeLayout(False)
        Me.pgART.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pgStartup.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pgASU.ResumeLayout(False)
        Me.bxASUconfig.ResumeLayout(False)
        Me.bxASUconfig.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pnASU.ResumeLayout(False)
        Me.pnASU.PerformLayout()
        Me.pnStartup.ResumeLayout(False)
        Me.pnStartup.PerformLayout()
        Me.pnART.ResumeLayout(False)
        Me.pnART.PerformLayout()
        Me.pnFixes.ResumeLayout(False)
        Me.pnFixes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
