<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Asquared", "", "", "", "", "", "", ""}, 0)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"ClamWin", "", "", "", "", "", "", ""}, 1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Trend Micro", "", "", "", "", "", "", ""}, 2)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("VIPRE", 3)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Sophos", 4)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Panda", 5)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("AviraAntivir", 6)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Vba32", 7)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"AVG", "", "", "", "", "", "", ""}, 8)
        Me.boxDummy = New System.Windows.Forms.GroupBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.panInfo = New System.Windows.Forms.Panel
        Me.lblSelect = New System.Windows.Forms.Label
        Me.lblConfig = New System.Windows.Forms.Label
        Me.boxApps = New System.Windows.Forms.GroupBox
        Me.tcApplications = New System.Windows.Forms.TabControl
        Me.tpPortable = New System.Windows.Forms.TabPage
        Me.lvwApps = New System.Windows.Forms.ListView
        Me.colApplication = New System.Windows.Forms.ColumnHeader
        Me.colScanMode = New System.Windows.Forms.ColumnHeader
        Me.colFile = New System.Windows.Forms.ColumnHeader
        Me.colStartup = New System.Windows.Forms.ColumnHeader
        Me.colReg = New System.Windows.Forms.ColumnHeader
        Me.colMem = New System.Windows.Forms.ColumnHeader
        Me.colAV = New System.Windows.Forms.ColumnHeader
        Me.colAS = New System.Windows.Forms.ColumnHeader
        Me.imgApps = New System.Windows.Forms.ImageList(Me.components)
        Me.tpInstalled = New System.Windows.Forms.TabPage
        Me.lvwAppsInstalled = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.boxA2 = New System.Windows.Forms.GroupBox
        Me.btnMinA2 = New System.Windows.Forms.RadioButton
        Me.btnBlendedA2 = New System.Windows.Forms.RadioButton
        Me.btnThoroughA2 = New System.Windows.Forms.RadioButton
        Me.boxVIPRE = New System.Windows.Forms.GroupBox
        Me.btnMinVIPRE = New System.Windows.Forms.RadioButton
        Me.btnThoroughVIPRE = New System.Windows.Forms.RadioButton
        Me.btnBlendedVIPRE = New System.Windows.Forms.RadioButton
        Me.boxClamWin = New System.Windows.Forms.GroupBox
        Me.btnMinClamWin = New System.Windows.Forms.RadioButton
        Me.btnBlendedClamWin = New System.Windows.Forms.RadioButton
        Me.btnThoroughClamWin = New System.Windows.Forms.RadioButton
        Me.boxTrend = New System.Windows.Forms.GroupBox
        Me.btnMinTrend = New System.Windows.Forms.RadioButton
        Me.btnBlendedTrend = New System.Windows.Forms.RadioButton
        Me.btnThoroughTrend = New System.Windows.Forms.RadioButton
        Me.boxSophos = New System.Windows.Forms.GroupBox
        Me.btnMinSophos = New System.Windows.Forms.RadioButton
        Me.btnBlendedSophos = New System.Windows.Forms.RadioButton
        Me.btnThoroughSophos = New System.Windows.Forms.RadioButton
        Me.chkUpdates = New System.Windows.Forms.CheckBox
        Me.boxPanda = New System.Windows.Forms.GroupBox
        Me.btnThoroughPanda = New System.Windows.Forms.RadioButton
        Me.btnBlendedPanda = New System.Windows.Forms.RadioButton
        Me.btnMinPanda = New System.Windows.Forms.RadioButton
        Me.bxAviraAntivir = New System.Windows.Forms.GroupBox
        Me.btnThoroughAviraAntivir = New System.Windows.Forms.RadioButton
        Me.btnBlendedAviraAntivir = New System.Windows.Forms.RadioButton
        Me.btnMinAviraAntivir = New System.Windows.Forms.RadioButton
        Me.bxVba32 = New System.Windows.Forms.GroupBox
        Me.btnMinVba32 = New System.Windows.Forms.RadioButton
        Me.btnBlendedVba32 = New System.Windows.Forms.RadioButton
        Me.btnThoroughVba32 = New System.Windows.Forms.RadioButton
        Me.bxAVG = New System.Windows.Forms.GroupBox
        Me.btnMinAVG = New System.Windows.Forms.RadioButton
        Me.btnBlendedAVG = New System.Windows.Forms.RadioButton
        Me.btnThoroughAVG = New System.Windows.Forms.RadioButton
        Me.panInfo.SuspendLayout()
        Me.boxApps.SuspendLayout()
        Me.tcApplications.SuspendLayout()
        Me.tpPortable.SuspendLayout()
        Me.tpInstalled.SuspendLayout()
        Me.boxA2.SuspendLayout()
        Me.boxVIPRE.SuspendLayout()
        Me.boxClamWin.SuspendLayout()
        Me.boxTrend.SuspendLayout()
        Me.boxSophos.SuspendLayout()
        Me.boxPanda.SuspendLayout()
        Me.bxAviraAntivir.SuspendLayout()
        Me.bxVba32.SuspendLayout()
        Me.bxAVG.SuspendLayout()
        Me.SuspendLayout()
        '
        'boxDummy
        '
        Me.boxDummy.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxDummy.Location = New System.Drawing.Point(11, 275)
        Me.boxDummy.Name = "boxDummy"
        Me.boxDummy.Size = New System.Drawing.Size(557, 93)
        Me.boxDummy.TabIndex = 21
        Me.boxDummy.TabStop = False
        Me.boxDummy.Text = "Select a scanner for advanced configuration"
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(253, 372)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'panInfo
        '
        Me.panInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panInfo.Controls.Add(Me.lblSelect)
        Me.panInfo.Controls.Add(Me.lblConfig)
        Me.panInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panInfo.Location = New System.Drawing.Point(0, 0)
        Me.panInfo.Name = "panInfo"
        Me.panInfo.Size = New System.Drawing.Size(581, 55)
        Me.panInfo.TabIndex = 19
        '
        'lblSelect
        '
        Me.lblSelect.BackColor = System.Drawing.Color.Transparent
        Me.lblSelect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelect.Location = New System.Drawing.Point(14, 20)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(479, 34)
        Me.lblSelect.TabIndex = 1
        Me.lblSelect.Text = "Select the desired configurations. If the scanner's back color is red, it has not" & _
            " been downloaded or is installed."
        '
        'lblConfig
        '
        Me.lblConfig.AutoSize = True
        Me.lblConfig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig.Location = New System.Drawing.Point(6, 4)
        Me.lblConfig.Name = "lblConfig"
        Me.lblConfig.Size = New System.Drawing.Size(199, 14)
        Me.lblConfig.TabIndex = 0
        Me.lblConfig.Text = "AVERT Advanced Scanning Options"
        '
        'boxApps
        '
        Me.boxApps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.boxApps.Controls.Add(Me.tcApplications)
        Me.boxApps.Location = New System.Drawing.Point(9, 59)
        Me.boxApps.Name = "boxApps"
        Me.boxApps.Size = New System.Drawing.Size(561, 216)
        Me.boxApps.TabIndex = 18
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
        Me.tcApplications.Size = New System.Drawing.Size(555, 197)
        Me.tcApplications.TabIndex = 0
        '
        'tpPortable
        '
        Me.tpPortable.Controls.Add(Me.lvwApps)
        Me.tpPortable.Location = New System.Drawing.Point(4, 22)
        Me.tpPortable.Name = "tpPortable"
        Me.tpPortable.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPortable.Size = New System.Drawing.Size(547, 171)
        Me.tpPortable.TabIndex = 0
        Me.tpPortable.Text = "Portable"
        Me.tpPortable.UseVisualStyleBackColor = True
        '
        'lvwApps
        '
        Me.lvwApps.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwApps.CheckBoxes = True
        Me.lvwApps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colApplication, Me.colScanMode, Me.colFile, Me.colStartup, Me.colReg, Me.colMem, Me.colAV, Me.colAS})
        Me.lvwApps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwApps.FullRowSelect = True
        Me.lvwApps.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwApps.HideSelection = False
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.StateImageIndex = 0
        Me.lvwApps.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8})
        Me.lvwApps.Location = New System.Drawing.Point(3, 3)
        Me.lvwApps.MultiSelect = False
        Me.lvwApps.Name = "lvwApps"
        Me.lvwApps.Size = New System.Drawing.Size(541, 165)
        Me.lvwApps.SmallImageList = Me.imgApps
        Me.lvwApps.TabIndex = 0
        Me.lvwApps.UseCompatibleStateImageBehavior = False
        Me.lvwApps.View = System.Windows.Forms.View.Details
        '
        'colApplication
        '
        Me.colApplication.Text = "Application:"
        Me.colApplication.Width = 197
        '
        'colScanMode
        '
        Me.colScanMode.Text = "Scan Mode:"
        Me.colScanMode.Width = 81
        '
        'colFile
        '
        Me.colFile.Text = "File"
        '
        'colStartup
        '
        Me.colStartup.Text = "Startup"
        Me.colStartup.Width = 50
        '
        'colReg
        '
        Me.colReg.Text = "Reg"
        Me.colReg.Width = 35
        '
        'colMem
        '
        Me.colMem.Text = "Mem"
        Me.colMem.Width = 35
        '
        'colAV
        '
        Me.colAV.Text = "AV"
        Me.colAV.Width = 30
        '
        'colAS
        '
        Me.colAS.Text = "AS"
        Me.colAS.Width = 32
        '
        'imgApps
        '
        Me.imgApps.ImageStream = CType(resources.GetObject("imgApps.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgApps.TransparentColor = System.Drawing.Color.Transparent
        Me.imgApps.Images.SetKeyName(0, "a2.jpg")
        Me.imgApps.Images.SetKeyName(1, "clamwin_16.png")
        Me.imgApps.Images.SetKeyName(2, "ico_trendmicro.gif")
        Me.imgApps.Images.SetKeyName(3, "vipre.jpeg")
        Me.imgApps.Images.SetKeyName(4, "sophos.jpg")
        Me.imgApps.Images.SetKeyName(5, "panda.png")
        Me.imgApps.Images.SetKeyName(6, "avira.png")
        Me.imgApps.Images.SetKeyName(7, "Vba32arkit.exe_I0086_0419.ico")
        Me.imgApps.Images.SetKeyName(8, "avg_icon.jpg")
        '
        'tpInstalled
        '
        Me.tpInstalled.Controls.Add(Me.lvwAppsInstalled)
        Me.tpInstalled.Location = New System.Drawing.Point(4, 22)
        Me.tpInstalled.Name = "tpInstalled"
        Me.tpInstalled.Padding = New System.Windows.Forms.Padding(3)
        Me.tpInstalled.Size = New System.Drawing.Size(547, 171)
        Me.tpInstalled.TabIndex = 1
        Me.tpInstalled.Text = "Installed"
        Me.tpInstalled.UseVisualStyleBackColor = True
        '
        'lvwAppsInstalled
        '
        Me.lvwAppsInstalled.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwAppsInstalled.CheckBoxes = True
        Me.lvwAppsInstalled.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lvwAppsInstalled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwAppsInstalled.FullRowSelect = True
        Me.lvwAppsInstalled.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwAppsInstalled.HideSelection = False
        ListViewItem9.StateImageIndex = 0
        Me.lvwAppsInstalled.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem9})
        Me.lvwAppsInstalled.Location = New System.Drawing.Point(3, 3)
        Me.lvwAppsInstalled.MultiSelect = False
        Me.lvwAppsInstalled.Name = "lvwAppsInstalled"
        Me.lvwAppsInstalled.Size = New System.Drawing.Size(541, 165)
        Me.lvwAppsInstalled.SmallImageList = Me.imgApps
        Me.lvwAppsInstalled.TabIndex = 1
        Me.lvwAppsInstalled.UseCompatibleStateImageBehavior = False
        Me.lvwAppsInstalled.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Application:"
        Me.ColumnHeader1.Width = 197
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Scan Mode:"
        Me.ColumnHeader2.Width = 81
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "File"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Startup"
        Me.ColumnHeader4.Width = 50
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Reg"
        Me.ColumnHeader5.Width = 35
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Mem"
        Me.ColumnHeader6.Width = 35
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "AV"
        Me.ColumnHeader7.Width = 30
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "AS"
        Me.ColumnHeader8.Width = 32
        '
        'boxA2
        '
        Me.boxA2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxA2.Controls.Add(Me.btnMinA2)
        Me.boxA2.Controls.Add(Me.btnBlendedA2)
        Me.boxA2.Controls.Add(Me.btnThoroughA2)
        Me.boxA2.Location = New System.Drawing.Point(11, 275)
        Me.boxA2.Name = "boxA2"
        Me.boxA2.Size = New System.Drawing.Size(557, 93)
        Me.boxA2.TabIndex = 22
        Me.boxA2.TabStop = False
        Me.boxA2.Text = "Advanced Configuration: A Squared"
        Me.boxA2.Visible = False
        '
        'btnMinA2
        '
        Me.btnMinA2.AutoSize = True
        Me.btnMinA2.Location = New System.Drawing.Point(15, 66)
        Me.btnMinA2.Name = "btnMinA2"
        Me.btnMinA2.Size = New System.Drawing.Size(197, 17)
        Me.btnMinA2.TabIndex = 2
        Me.btnMinA2.Text = "Minimal: Scans are targted for speed"
        Me.btnMinA2.UseVisualStyleBackColor = True
        '
        'btnBlendedA2
        '
        Me.btnBlendedA2.AutoSize = True
        Me.btnBlendedA2.Location = New System.Drawing.Point(15, 43)
        Me.btnBlendedA2.Name = "btnBlendedA2"
        Me.btnBlendedA2.Size = New System.Drawing.Size(408, 17)
        Me.btnBlendedA2.TabIndex = 1
        Me.btnBlendedA2.Text = "Blended: Scan all files - Scans are targeted for maximum effectiveness and speed"
        Me.btnBlendedA2.UseVisualStyleBackColor = True
        '
        'btnThoroughA2
        '
        Me.btnThoroughA2.AutoSize = True
        Me.btnThoroughA2.Checked = True
        Me.btnThoroughA2.Location = New System.Drawing.Point(15, 20)
        Me.btnThoroughA2.Name = "btnThoroughA2"
        Me.btnThoroughA2.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughA2.TabIndex = 0
        Me.btnThoroughA2.TabStop = True
        Me.btnThoroughA2.Text = "Thorough: Scan all files"
        Me.btnThoroughA2.UseVisualStyleBackColor = True
        '
        'boxVIPRE
        '
        Me.boxVIPRE.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxVIPRE.Controls.Add(Me.btnMinVIPRE)
        Me.boxVIPRE.Controls.Add(Me.btnThoroughVIPRE)
        Me.boxVIPRE.Controls.Add(Me.btnBlendedVIPRE)
        Me.boxVIPRE.Location = New System.Drawing.Point(11, 275)
        Me.boxVIPRE.Name = "boxVIPRE"
        Me.boxVIPRE.Size = New System.Drawing.Size(557, 93)
        Me.boxVIPRE.TabIndex = 23
        Me.boxVIPRE.TabStop = False
        Me.boxVIPRE.Text = "Advanced Configuration: VIPRE"
        Me.boxVIPRE.Visible = False
        '
        'btnMinVIPRE
        '
        Me.btnMinVIPRE.AutoSize = True
        Me.btnMinVIPRE.Location = New System.Drawing.Point(15, 66)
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
        Me.btnThoroughVIPRE.Location = New System.Drawing.Point(15, 20)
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
        Me.btnBlendedVIPRE.Location = New System.Drawing.Point(15, 43)
        Me.btnBlendedVIPRE.Name = "btnBlendedVIPRE"
        Me.btnBlendedVIPRE.Size = New System.Drawing.Size(408, 17)
        Me.btnBlendedVIPRE.TabIndex = 3
        Me.btnBlendedVIPRE.Text = "Blended: Scan all files - Scans are targeted for maximum effectiveness and speed"
        Me.btnBlendedVIPRE.UseVisualStyleBackColor = True
        '
        'boxClamWin
        '
        Me.boxClamWin.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxClamWin.Controls.Add(Me.btnMinClamWin)
        Me.boxClamWin.Controls.Add(Me.btnBlendedClamWin)
        Me.boxClamWin.Controls.Add(Me.btnThoroughClamWin)
        Me.boxClamWin.Location = New System.Drawing.Point(11, 275)
        Me.boxClamWin.Name = "boxClamWin"
        Me.boxClamWin.Size = New System.Drawing.Size(557, 93)
        Me.boxClamWin.TabIndex = 24
        Me.boxClamWin.TabStop = False
        Me.boxClamWin.Text = "Advanced Configuration: ClamWin"
        Me.boxClamWin.Visible = False
        '
        'btnMinClamWin
        '
        Me.btnMinClamWin.AutoSize = True
        Me.btnMinClamWin.Location = New System.Drawing.Point(15, 66)
        Me.btnMinClamWin.Name = "btnMinClamWin"
        Me.btnMinClamWin.Size = New System.Drawing.Size(197, 17)
        Me.btnMinClamWin.TabIndex = 2
        Me.btnMinClamWin.Text = "Minimal: Scans are targted for speed"
        Me.btnMinClamWin.UseVisualStyleBackColor = True
        '
        'btnBlendedClamWin
        '
        Me.btnBlendedClamWin.AutoSize = True
        Me.btnBlendedClamWin.Location = New System.Drawing.Point(15, 43)
        Me.btnBlendedClamWin.Name = "btnBlendedClamWin"
        Me.btnBlendedClamWin.Size = New System.Drawing.Size(408, 17)
        Me.btnBlendedClamWin.TabIndex = 1
        Me.btnBlendedClamWin.Text = "Blended: Scan all files - Scans are targeted for maximum effectiveness and speed"
        Me.btnBlendedClamWin.UseVisualStyleBackColor = True
        '
        'btnThoroughClamWin
        '
        Me.btnThoroughClamWin.AutoSize = True
        Me.btnThoroughClamWin.Checked = True
        Me.btnThoroughClamWin.Location = New System.Drawing.Point(15, 20)
        Me.btnThoroughClamWin.Name = "btnThoroughClamWin"
        Me.btnThoroughClamWin.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughClamWin.TabIndex = 0
        Me.btnThoroughClamWin.TabStop = True
        Me.btnThoroughClamWin.Text = "Thorough: Scan all files"
        Me.btnThoroughClamWin.UseVisualStyleBackColor = True
        '
        'boxTrend
        '
        Me.boxTrend.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxTrend.Controls.Add(Me.btnMinTrend)
        Me.boxTrend.Controls.Add(Me.btnBlendedTrend)
        Me.boxTrend.Controls.Add(Me.btnThoroughTrend)
        Me.boxTrend.Location = New System.Drawing.Point(11, 275)
        Me.boxTrend.Name = "boxTrend"
        Me.boxTrend.Size = New System.Drawing.Size(557, 93)
        Me.boxTrend.TabIndex = 25
        Me.boxTrend.TabStop = False
        Me.boxTrend.Text = "Advanced Configuration: Trend Micro"
        Me.boxTrend.Visible = False
        '
        'btnMinTrend
        '
        Me.btnMinTrend.AutoSize = True
        Me.btnMinTrend.Enabled = False
        Me.btnMinTrend.Location = New System.Drawing.Point(15, 66)
        Me.btnMinTrend.Name = "btnMinTrend"
        Me.btnMinTrend.Size = New System.Drawing.Size(197, 17)
        Me.btnMinTrend.TabIndex = 3
        Me.btnMinTrend.Text = "Minimal: Scans are targted for speed"
        Me.btnMinTrend.UseVisualStyleBackColor = True
        '
        'btnBlendedTrend
        '
        Me.btnBlendedTrend.AutoSize = True
        Me.btnBlendedTrend.Location = New System.Drawing.Point(15, 43)
        Me.btnBlendedTrend.Name = "btnBlendedTrend"
        Me.btnBlendedTrend.Size = New System.Drawing.Size(408, 17)
        Me.btnBlendedTrend.TabIndex = 1
        Me.btnBlendedTrend.Text = "Blended: Scan all files - Scans are targeted for maximum effectiveness and speed"
        Me.btnBlendedTrend.UseVisualStyleBackColor = True
        '
        'btnThoroughTrend
        '
        Me.btnThoroughTrend.AutoSize = True
        Me.btnThoroughTrend.Checked = True
        Me.btnThoroughTrend.Location = New System.Drawing.Point(15, 20)
        Me.btnThoroughTrend.Name = "btnThoroughTrend"
        Me.btnThoroughTrend.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughTrend.TabIndex = 0
        Me.btnThoroughTrend.TabStop = True
        Me.btnThoroughTrend.Text = "Thorough: Scan all files"
        Me.btnThoroughTrend.UseVisualStyleBackColor = True
        '
        'boxSophos
        '
        Me.boxSophos.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxSophos.Controls.Add(Me.btnMinSophos)
        Me.boxSophos.Controls.Add(Me.btnBlendedSophos)
        Me.boxSophos.Controls.Add(Me.btnThoroughSophos)
        Me.boxSophos.Location = New System.Drawing.Point(11, 275)
        Me.boxSophos.Name = "boxSophos"
        Me.boxSophos.Size = New System.Drawing.Size(557, 93)
        Me.boxSophos.TabIndex = 25
        Me.boxSophos.TabStop = False
        Me.boxSophos.Text = "Advanced Configuration: Sophos"
        Me.boxSophos.Visible = False
        '
        'btnMinSophos
        '
        Me.btnMinSophos.AutoSize = True
        Me.btnMinSophos.Location = New System.Drawing.Point(15, 66)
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
        Me.btnBlendedSophos.Location = New System.Drawing.Point(15, 43)
        Me.btnBlendedSophos.Name = "btnBlendedSophos"
        Me.btnBlendedSophos.Size = New System.Drawing.Size(408, 17)
        Me.btnBlendedSophos.TabIndex = 1
        Me.btnBlendedSophos.TabStop = True
        Me.btnBlendedSophos.Text = "Blended: Scan all files - Scans are targeted for maximum effectiveness and speed"
        Me.btnBlendedSophos.UseVisualStyleBackColor = True
        '
        'btnThoroughSophos
        '
        Me.btnThoroughSophos.AutoSize = True
        Me.btnThoroughSophos.Location = New System.Drawing.Point(15, 20)
        Me.btnThoroughSophos.Name = "btnThoroughSophos"
        Me.btnThoroughSophos.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughSophos.TabIndex = 0
        Me.btnThoroughSophos.Text = "Thorough: Scan all files"
        Me.btnThoroughSophos.UseVisualStyleBackColor = True
        '
        'chkUpdates
        '
        Me.chkUpdates.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.chkUpdates.AutoSize = True
        Me.chkUpdates.Checked = True
        Me.chkUpdates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdates.Location = New System.Drawing.Point(17, 375)
        Me.chkUpdates.Name = "chkUpdates"
        Me.chkUpdates.Size = New System.Drawing.Size(112, 17)
        Me.chkUpdates.TabIndex = 26
        Me.chkUpdates.Text = "Update signatures"
        Me.chkUpdates.UseVisualStyleBackColor = True
        '
        'boxPanda
        '
        Me.boxPanda.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.boxPanda.Controls.Add(Me.btnThoroughPanda)
        Me.boxPanda.Controls.Add(Me.btnBlendedPanda)
        Me.boxPanda.Controls.Add(Me.btnMinPanda)
        Me.boxPanda.Location = New System.Drawing.Point(11, 275)
        Me.boxPanda.Name = "boxPanda"
        Me.boxPanda.Size = New System.Drawing.Size(557, 93)
        Me.boxPanda.TabIndex = 26
        Me.boxPanda.TabStop = False
        Me.boxPanda.Text = "Advanced Configuration: Panda"
        Me.boxPanda.Visible = False
        '
        'btnThoroughPanda
        '
        Me.btnThoroughPanda.AutoSize = True
        Me.btnThoroughPanda.Location = New System.Drawing.Point(15, 20)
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
        Me.btnBlendedPanda.Location = New System.Drawing.Point(15, 43)
        Me.btnBlendedPanda.Name = "btnBlendedPanda"
        Me.btnBlendedPanda.Size = New System.Drawing.Size(408, 17)
        Me.btnBlendedPanda.TabIndex = 1
        Me.btnBlendedPanda.TabStop = True
        Me.btnBlendedPanda.Text = "Blended: Scan all files - Scans are targeted for maximum effectiveness and speed"
        Me.btnBlendedPanda.UseVisualStyleBackColor = True
        '
        'btnMinPanda
        '
        Me.btnMinPanda.AutoSize = True
        Me.btnMinPanda.Location = New System.Drawing.Point(15, 66)
        Me.btnMinPanda.Name = "btnMinPanda"
        Me.btnMinPanda.Size = New System.Drawing.Size(197, 17)
        Me.btnMinPanda.TabIndex = 0
        Me.btnMinPanda.Text = "Minimal: Scans are targted for speed"
        Me.btnMinPanda.UseVisualStyleBackColor = True
        '
        'bxAviraAntivir
        '
        Me.bxAviraAntivir.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bxAviraAntivir.Controls.Add(Me.btnThoroughAviraAntivir)
        Me.bxAviraAntivir.Controls.Add(Me.btnBlendedAviraAntivir)
        Me.bxAviraAntivir.Controls.Add(Me.btnMinAviraAntivir)
        Me.bxAviraAntivir.Location = New System.Drawing.Point(11, 275)
        Me.bxAviraAntivir.Name = "bxAviraAntivir"
        Me.bxAviraAntivir.Size = New System.Drawing.Size(557, 93)
        Me.bxAviraAntivir.TabIndex = 27
        Me.bxAviraAntivir.TabStop = False
        Me.bxAviraAntivir.Text = "Advanced Configuration: AviraAntivir"
        Me.bxAviraAntivir.Visible = False
        '
        'btnThoroughAviraAntivir
        '
        Me.btnThoroughAviraAntivir.AutoSize = True
        Me.btnThoroughAviraAntivir.Location = New System.Drawing.Point(15, 20)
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
        Me.btnBlendedAviraAntivir.Location = New System.Drawing.Point(15, 43)
        Me.btnBlendedAviraAntivir.Name = "btnBlendedAviraAntivir"
        Me.btnBlendedAviraAntivir.Size = New System.Drawing.Size(408, 17)
        Me.btnBlendedAviraAntivir.TabIndex = 1
        Me.btnBlendedAviraAntivir.TabStop = True
        Me.btnBlendedAviraAntivir.Text = "Blended: Scan all files - Scans are targeted for maximum effectiveness and speed"
        Me.btnBlendedAviraAntivir.UseVisualStyleBackColor = True
        '
        'btnMinAviraAntivir
        '
        Me.btnMinAviraAntivir.AutoSize = True
        Me.btnMinAviraAntivir.Location = New System.Drawing.Point(15, 66)
        Me.btnMinAviraAntivir.Name = "btnMinAviraAntivir"
        Me.btnMinAviraAntivir.Size = New System.Drawing.Size(197, 17)
        Me.btnMinAviraAntivir.TabIndex = 0
        Me.btnMinAviraAntivir.Text = "Minimal: Scans are targted for speed"
        Me.btnMinAviraAntivir.UseVisualStyleBackColor = True
        '
        'bxVba32
        '
        Me.bxVba32.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bxVba32.Controls.Add(Me.btnMinVba32)
        Me.bxVba32.Controls.Add(Me.btnBlendedVba32)
        Me.bxVba32.Controls.Add(Me.btnThoroughVba32)
        Me.bxVba32.Location = New System.Drawing.Point(11, 275)
        Me.bxVba32.Name = "bxVba32"
        Me.bxVba32.Size = New System.Drawing.Size(557, 93)
        Me.bxVba32.TabIndex = 23
        Me.bxVba32.TabStop = False
        Me.bxVba32.Text = "Advanced Configuration: Vba32"
        Me.bxVba32.Visible = False
        '
        'btnMinVba32
        '
        Me.btnMinVba32.AutoSize = True
        Me.btnMinVba32.Location = New System.Drawing.Point(15, 66)
        Me.btnMinVba32.Name = "btnMinVba32"
        Me.btnMinVba32.Size = New System.Drawing.Size(197, 17)
        Me.btnMinVba32.TabIndex = 2
        Me.btnMinVba32.Text = "Minimal: Scans are targted for speed"
        Me.btnMinVba32.UseVisualStyleBackColor = True
        '
        'btnBlendedVba32
        '
        Me.btnBlendedVba32.AutoSize = True
        Me.btnBlendedVba32.Location = New System.Drawing.Point(15, 43)
        Me.btnBlendedVba32.Name = "btnBlendedVba32"
        Me.btnBlendedVba32.Size = New System.Drawing.Size(408, 17)
        Me.btnBlendedVba32.TabIndex = 1
        Me.btnBlendedVba32.Text = "Blended: Scan all files - Scans are targeted for maximum effectiveness and speed"
        Me.btnBlendedVba32.UseVisualStyleBackColor = True
        '
        'btnThoroughVba32
        '
        Me.btnThoroughVba32.AutoSize = True
        Me.btnThoroughVba32.Checked = True
        Me.btnThoroughVba32.Location = New System.Drawing.Point(15, 20)
        Me.btnThoroughVba32.Name = "btnThoroughVba32"
        Me.btnThoroughVba32.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughVba32.TabIndex = 0
        Me.btnThoroughVba32.TabStop = True
        Me.btnThoroughVba32.Text = "Thorough: Scan all files"
        Me.btnThoroughVba32.UseVisualStyleBackColor = True
        '
        'bxAVG
        '
        Me.bxAVG.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.bxAVG.Controls.Add(Me.btnMinAVG)
        Me.bxAVG.Controls.Add(Me.btnBlendedAVG)
        Me.bxAVG.Controls.Add(Me.btnThoroughAVG)
        Me.bxAVG.Location = New System.Drawing.Point(11, 275)
        Me.bxAVG.Name = "bxAVG"
        Me.bxAVG.Size = New System.Drawing.Size(557, 93)
        Me.bxAVG.TabIndex = 23
        Me.bxAVG.TabStop = False
        Me.bxAVG.Text = "Advanced Configuration: AVG"
        Me.bxAVG.Visible = False
        '
        'btnMinAVG
        '
        Me.btnMinAVG.AutoSize = True
        Me.btnMinAVG.Location = New System.Drawing.Point(15, 66)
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
        Me.btnBlendedAVG.Location = New System.Drawing.Point(15, 43)
        Me.btnBlendedAVG.Name = "btnBlendedAVG"
        Me.btnBlendedAVG.Size = New System.Drawing.Size(408, 17)
        Me.btnBlendedAVG.TabIndex = 1
        Me.btnBlendedAVG.TabStop = True
        Me.btnBlendedAVG.Text = "Blended: Scan all files - Scans are targeted for maximum effectiveness and speed"
        Me.btnBlendedAVG.UseVisualStyleBackColor = True
        '
        'btnThoroughAVG
        '
        Me.btnThoroughAVG.AutoSize = True
        Me.btnThoroughAVG.Location = New System.Drawing.Point(15, 20)
        Me.btnThoroughAVG.Name = "btnThoroughAVG"
        Me.btnThoroughAVG.Size = New System.Drawing.Size(136, 17)
        Me.btnThoroughAVG.TabIndex = 0
        Me.btnThoroughAVG.Text = "Thorough: Scan all files"
        Me.btnThoroughAVG.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(581, 400)
        Me.Controls.Add(Me.chkUpdates)
        Me.Controls.Add(Me.boxDummy)
        Me.Controls.Add(Me.boxA2)
        Me.Controls.Add(Me.bxAVG)
        Me.Controls.Add(Me.boxTrend)
        Me.Controls.Add(Me.boxVIPRE)
        Me.Controls.Add(Me.boxClamWin)
        Me.Controls.Add(Me.boxSophos)
        Me.Controls.Add(Me.boxPanda)
        Me.Controls.Add(Me.bxAviraAntivir)
        Me.Controls.Add(Me.bxVba32)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.panInfo)
        Me.Controls.Add(Me.boxApps)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.panInfo.ResumeLayout(False)
        Me.panInfo.PerformLayout()
        Me.boxApps.ResumeLayout(False)
        Me.tcApplications.ResumeLayout(False)
        Me.tpPortable.ResumeLayout(False)
        Me.tpInstalled.ResumeLayout(False)
        Me.boxA2.ResumeLayout(False)
        Me.boxA2.PerformLayout()
        Me.boxVIPRE.ResumeLayout(False)
        Me.boxVIPRE.PerformLayout()
        Me.boxClamWin.ResumeLayout(False)
        Me.boxClamWin.PerformLayout()
        Me.boxTrend.ResumeLayout(False)
        Me.boxTrend.PerformLayout()
        Me.boxSophos.ResumeLayout(False)
        Me.boxSophos.PerformLayout()
        Me.boxPanda.ResumeLayout(False)
        Me.boxPanda.PerformLayout()
        Me.bxAviraAntivir.ResumeLayout(False)
        Me.bxAviraAntivir.PerformLayout()
        Me.bxVba32.ResumeLayout(False)
        Me.bxVba32.PerformLayout()
        Me.bxAVG.ResumeLayout(False)
        Me.bxAVG.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents boxDummy As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents panInfo As System.Windows.Forms.Panel
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents lblConfig As System.Windows.Forms.Label
    Friend WithEvents boxApps As System.Windows.Forms.GroupBox
    Friend WithEvents lvwApps As System.Windows.Forms.ListView
    Friend WithEvents colApplication As System.Windows.Forms.ColumnHeader
    Friend WithEvents colScanMode As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents colStartup As System.Windows.Forms.ColumnHeader
    Friend WithEvents colReg As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAV As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAS As System.Windows.Forms.ColumnHeader
    Friend WithEvents boxA2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnMinA2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedA2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnThoroughA2 As System.Windows.Forms.RadioButton
    Friend WithEvents boxVIPRE As System.Windows.Forms.GroupBox
    Friend WithEvents btnMinVIPRE As System.Windows.Forms.RadioButton
    Friend WithEvents btnThoroughVIPRE As System.Windows.Forms.RadioButton
    Friend WithEvents boxClamWin As System.Windows.Forms.GroupBox
    Friend WithEvents btnMinClamWin As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedClamWin As System.Windows.Forms.RadioButton
    Friend WithEvents btnThoroughClamWin As System.Windows.Forms.RadioButton
    Friend WithEvents boxTrend As System.Windows.Forms.GroupBox
    Friend WithEvents btnBlendedTrend As System.Windows.Forms.RadioButton
    Friend WithEvents btnThoroughTrend As System.Windows.Forms.RadioButton
    Friend WithEvents boxSophos As System.Windows.Forms.GroupBox
    Friend WithEvents btnMinSophos As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedSophos As System.Windows.Forms.RadioButton
    Friend WithEvents btnThoroughSophos As System.Windows.Forms.RadioButton
    Friend WithEvents chkUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents boxPanda As System.Windows.Forms.GroupBox
    Friend WithEvents btnThoroughPanda As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedPanda As System.Windows.Forms.RadioButton
    Friend WithEvents btnMinPanda As System.Windows.Forms.RadioButton
    Friend WithEvents bxAviraAntivir As System.Windows.Forms.GroupBox
    Friend WithEvents btnThoroughAviraAntivir As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedAviraAntivir As System.Windows.Forms.RadioButton
    Friend WithEvents btnMinAviraAntivir As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedVIPRE As System.Windows.Forms.RadioButton
    Friend WithEvents btnMinTrend As System.Windows.Forms.RadioButton
    Friend WithEvents imgApps As System.Windows.Forms.ImageList
    Friend WithEvents bxVba32 As System.Windows.Forms.GroupBox
    Friend WithEvents btnMinVba32 As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedVba32 As System.Windows.Forms.RadioButton
    Friend WithEvents btnThoroughVba32 As System.Windows.Forms.RadioButton
    Friend WithEvents tcApplications As System.Windows.Forms.TabControl
    Friend WithEvents tpPortable As System.Windows.Forms.TabPage
    Friend WithEvents tpInstalled As System.Windows.Forms.TabPage
    Friend WithEvents lvwAppsInstalled As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents bxAVG As System.Windows.Forms.GroupBox
    Friend WithEvents btnMinAVG As System.Windows.Forms.RadioButton
    Friend WithEvents btnBlendedAVG As System.Windows.Forms.RadioButton
    Friend WithEvents btnThoroughAVG As System.Windows.Forms.RadioButton
End Class
