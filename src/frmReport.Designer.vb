<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReport))
        Me.imgIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.imgStartup = New System.Windows.Forms.ImageList(Me.components)
        Me.imgGPO = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.AvertWizardOS_Cleanup = New AVERT.AVERTWizard()
        Me.pgReport = New System.Windows.Forms.TabPage()
        Me.tabSummary = New System.Windows.Forms.TabControl()
        Me.pageReport = New System.Windows.Forms.TabPage()
        Me.panSummary = New System.Windows.Forms.Panel()
        Me.lblAutomationTime = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.colMalName = New System.Windows.Forms.ColumnHeader()
        Me.colConfig = New System.Windows.Forms.ColumnHeader()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.picMalware = New System.Windows.Forms.PictureBox()
        Me.lblRemovals = New System.Windows.Forms.Label()
        Me.pageSettings = New System.Windows.Forms.TabPage()
        Me.rtbSettings = New System.Windows.Forms.RichTextBox()
        Me.pgMalwareLogs = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pgUserSettings = New System.Windows.Forms.TabPage()
        Me.btnResetIESearchpage = New System.Windows.Forms.Button()
        Me.txtIESearchPage = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnResetIEHomepage = New System.Windows.Forms.Button()
        Me.txtIEHomePage = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnRemoveScreensaver = New System.Windows.Forms.Button()
        Me.txtScreensaver = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnRemoveWallpaper = New System.Windows.Forms.Button()
        Me.txtWallpaper = New System.Windows.Forms.TextBox()
        Me.lblWallpaper = New System.Windows.Forms.Label()
        Me.lblUserAccount = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.panInfo = New System.Windows.Forms.Panel()
        Me.lblConfig = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnBackFromUserSettings = New System.Windows.Forms.Button()
        Me.btnNextFromUserSettings = New System.Windows.Forms.Button()
        Me.picWallpaper = New System.Windows.Forms.PictureBox()
        Me.pgStartupItems = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnHijackThis = New System.Windows.Forms.Button()
        Me.lvwStartupItems = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnBackFromStartup = New System.Windows.Forms.Button()
        Me.btnNextFromStartup = New System.Windows.Forms.Button()
        Me.pgGPO = New System.Windows.Forms.TabPage()
        Me.btnRemoveGPO = New System.Windows.Forms.Button()
        Me.lvwGPO = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnBackFromGPO = New System.Windows.Forms.Button()
        Me.btnFinishFromGPO = New System.Windows.Forms.Button()
        Me.AvertWizardOS_Cleanup.SuspendLayout()
        Me.pgReport.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        Me.pageReport.SuspendLayout()
        Me.panSummary.SuspendLayout()
        CType(Me.picClock2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClock1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panInfoHardwareHeader.SuspendLayout()
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panMalware.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picMalware, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageSettings.SuspendLayout()
        Me.pgMalwareLogs.SuspendLayout()
        Me.pgUserSettings.SuspendLayout()
        Me.panInfo.SuspendLayout()
        CType(Me.picWallpaper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pgStartupItems.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pgGPO.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgIcons
        '
        Me.imgIcons.ImageStream = CType(resources.GetObject("imgIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIcons.Images.SetKeyName(0, "btn_help_icon_16x16.png")
        '
        'imgStartup
        '
        Me.imgStartup.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgStartup.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgStartup.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgGPO
        '
        Me.imgGPO.ImageStream = CType(resources.GetObject("imgGPO.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgGPO.TransparentColor = System.Drawing.Color.Transparent
        Me.imgGPO.Images.SetKeyName(0, "regedit.png")
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(393, 325)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'AvertWizardOS_Cleanup
        '
        Me.AvertWizardOS_Cleanup.Controls.Add(Me.pgReport)
        Me.AvertWizardOS_Cleanup.Controls.Add(Me.pgUserSettings)
        Me.AvertWizardOS_Cleanup.Controls.Add(Me.pgStartupItems)
        Me.AvertWizardOS_Cleanup.Controls.Add(Me.pgGPO)
        Me.AvertWizardOS_Cleanup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AvertWizardOS_Cleanup.Location = New System.Drawing.Point(0, 0)
        Me.AvertWizardOS_Cleanup.Name = "AvertWizardOS_Cleanup"
        Me.AvertWizardOS_Cleanup.SelectedIndex = 0
        Me.AvertWizardOS_Cleanup.Size = New System.Drawing.Size(500, 387)
        Me.AvertWizardOS_Cleanup.TabIndex = 8
        '
        'pgReport
        '
        Me.pgReport.Controls.Add(Me.tabSummary)
        Me.pgReport.Location = New System.Drawing.Point(0, 0)
        Me.pgReport.Name = "pgReport"
        Me.pgReport.Padding = New System.Windows.Forms.Padding(3)
        Me.pgReport.Size = New System.Drawing.Size(500, 387)
        Me.pgReport.TabIndex = 0
        Me.pgReport.UseVisualStyleBackColor = True
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.pageReport)
        Me.tabSummary.Controls.Add(Me.pageSettings)
        Me.tabSummary.Controls.Add(Me.pgMalwareLogs)
        Me.tabSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabSummary.ImageList = Me.imgIcons
        Me.tabSummary.Location = New System.Drawing.Point(3, 3)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.SelectedIndex = 0
        Me.tabSummary.Size = New System.Drawing.Size(494, 381)
        Me.tabSummary.TabIndex = 6
        '
        'pageReport
        '
        Me.pageReport.AutoScroll = True
        Me.pageReport.BackColor = System.Drawing.Color.White
        Me.pageReport.Controls.Add(Me.panSummary)
        Me.pageReport.Controls.Add(Me.btnClose)
        Me.pageReport.Controls.Add(Me.panMalware)
        Me.pageReport.ImageIndex = 0
        Me.pageReport.Location = New System.Drawing.Point(4, 23)
        Me.pageReport.Name = "pageReport"
        Me.pageReport.Padding = New System.Windows.Forms.Padding(3)
        Me.pageReport.Size = New System.Drawing.Size(486, 354)
        Me.pageReport.TabIndex = 0
        Me.pageReport.Text = "Report"
        '
        'panSummary
        '
        Me.panSummary.BackColor = System.Drawing.Color.White
        Me.panSummary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panSummary.Controls.Add(Me.lblAutomationTime)
        Me.panSummary.Controls.Add(Me.Label1)
        Me.panSummary.Controls.Add(Me.picClock2)
        Me.panSummary.Controls.Add(Me.picClock1)
        Me.panSummary.Controls.Add(Me.lblEndDateTime)
        Me.panSummary.Controls.Add(Me.lblStartDateTime)
        Me.panSummary.Controls.Add(Me.lblFinish)
        Me.panSummary.Controls.Add(Me.lblStart)
        Me.panSummary.Controls.Add(Me.panInfoHardwareHeader)
        Me.panSummary.Location = New System.Drawing.Point(17, 24)
        Me.panSummary.Name = "panSummary"
        Me.panSummary.Size = New System.Drawing.Size(452, 95)
        Me.panSummary.TabIndex = 0
        '
        'lblAutomationTime
        '
        Me.lblAutomationTime.AutoSize = True
        Me.lblAutomationTime.Location = New System.Drawing.Point(277, 43)
        Me.lblAutomationTime.Name = "lblAutomationTime"
        Me.lblAutomationTime.Size = New System.Drawing.Size(0, 13)
        Me.lblAutomationTime.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(208, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Automation:"
        '
        'picClock2
        '
        Me.picClock2.Image = My.Resources.Resources.clock_icon
        Me.picClock2.Location = New System.Drawing.Point(49, 42)
        Me.picClock2.Name = "picClock2"
        Me.picClock2.Size = New System.Drawing.Size(16, 16)
        Me.picClock2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClock2.TabIndex = 10
        Me.picClock2.TabStop = False
        '
        'picClock1
        '
        Me.picClock1.Image = My.Resources.Resources.clock_icon
        Me.picClock1.Location = New System.Drawing.Point(49, 68)
        Me.picClock1.Name = "picClock1"
        Me.picClock1.Size = New System.Drawing.Size(16, 16)
        Me.picClock1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClock1.TabIndex = 9
        Me.picClock1.TabStop = False
        '
        'lblEndDateTime
        '
        Me.lblEndDateTime.Location = New System.Drawing.Point(74, 69)
        Me.lblEndDateTime.Name = "lblEndDateTime"
        Me.lblEndDateTime.Size = New System.Drawing.Size(130, 15)
        Me.lblEndDateTime.TabIndex = 6
        '
        'lblStartDateTime
        '
        Me.lblStartDateTime.Location = New System.Drawing.Point(74, 43)
        Me.lblStartDateTime.Name = "lblStartDateTime"
        Me.lblStartDateTime.Size = New System.Drawing.Size(130, 15)
        Me.lblStartDateTime.TabIndex = 5
        '
        'lblFinish
        '
        Me.lblFinish.AutoSize = True
        Me.lblFinish.Location = New System.Drawing.Point(3, 70)
        Me.lblFinish.Name = "lblFinish"
        Me.lblFinish.Size = New System.Drawing.Size(37, 13)
        Me.lblFinish.TabIndex = 3
        Me.lblFinish.Text = "Finish:"
        '
        'lblStart
        '
        Me.lblStart.AutoSize = True
        Me.lblStart.Location = New System.Drawing.Point(3, 44)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(32, 13)
        Me.lblStart.TabIndex = 1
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
        Me.panInfoHardwareHeader.Size = New System.Drawing.Size(450, 32)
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
        Me.panMalware.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panMalware.Controls.Add(Me.lvwScanners)
        Me.panMalware.Controls.Add(Me.Panel2)
        Me.panMalware.Location = New System.Drawing.Point(17, 126)
        Me.panMalware.Name = "panMalware"
        Me.panMalware.Size = New System.Drawing.Size(452, 193)
        Me.panMalware.TabIndex = 2
        '
        'lvwScanners
        '
        Me.lvwScanners.BackColor = System.Drawing.Color.White
        Me.lvwScanners.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwScanners.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colMalName, Me.colConfig})
        Me.lvwScanners.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwScanners.Location = New System.Drawing.Point(0, 32)
        Me.lvwScanners.Name = "lvwScanners"
        Me.lvwScanners.Size = New System.Drawing.Size(447, 147)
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
        Me.Panel2.Size = New System.Drawing.Size(450, 32)
        Me.Panel2.TabIndex = 1
        '
        'picMalware
        '
        Me.picMalware.Image = My.Resources.Resources.lightning_48x48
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
        'pageSettings
        '
        Me.pageSettings.BackColor = System.Drawing.Color.White
        Me.pageSettings.Controls.Add(Me.rtbSettings)
        Me.pageSettings.Location = New System.Drawing.Point(4, 23)
        Me.pageSettings.Name = "pageSettings"
        Me.pageSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.pageSettings.Size = New System.Drawing.Size(486, 354)
        Me.pageSettings.TabIndex = 1
        Me.pageSettings.Text = "Settings"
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
        Me.rtbSettings.Size = New System.Drawing.Size(480, 348)
        Me.rtbSettings.TabIndex = 0
        Me.rtbSettings.Text = ""
        '
        'pgMalwareLogs
        '
        Me.pgMalwareLogs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pgMalwareLogs.Controls.Add(Me.Label14)
        Me.pgMalwareLogs.Location = New System.Drawing.Point(4, 23)
        Me.pgMalwareLogs.Name = "pgMalwareLogs"
        Me.pgMalwareLogs.Padding = New System.Windows.Forms.Padding(3)
        Me.pgMalwareLogs.Size = New System.Drawing.Size(486, 354)
        Me.pgMalwareLogs.TabIndex = 2
        Me.pgMalwareLogs.Text = "Malware Logs"
        Me.pgMalwareLogs.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(19, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(427, 17)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "This feature is not available in the free version."
        '
        'pgUserSettings
        '
        Me.pgUserSettings.Controls.Add(Me.btnResetIESearchpage)
        Me.pgUserSettings.Controls.Add(Me.txtIESearchPage)
        Me.pgUserSettings.Controls.Add(Me.Label12)
        Me.pgUserSettings.Controls.Add(Me.btnResetIEHomepage)
        Me.pgUserSettings.Controls.Add(Me.txtIEHomePage)
        Me.pgUserSettings.Controls.Add(Me.Label11)
        Me.pgUserSettings.Controls.Add(Me.btnRemoveScreensaver)
        Me.pgUserSettings.Controls.Add(Me.txtScreensaver)
        Me.pgUserSettings.Controls.Add(Me.Label10)
        Me.pgUserSettings.Controls.Add(Me.btnRemoveWallpaper)
        Me.pgUserSettings.Controls.Add(Me.txtWallpaper)
        Me.pgUserSettings.Controls.Add(Me.lblWallpaper)
        Me.pgUserSettings.Controls.Add(Me.lblUserAccount)
        Me.pgUserSettings.Controls.Add(Me.Label3)
        Me.pgUserSettings.Controls.Add(Me.panInfo)
        Me.pgUserSettings.Controls.Add(Me.btnBackFromUserSettings)
        Me.pgUserSettings.Controls.Add(Me.btnNextFromUserSettings)
        Me.pgUserSettings.Controls.Add(Me.picWallpaper)
        Me.pgUserSettings.Location = New System.Drawing.Point(0, 0)
        Me.pgUserSettings.Name = "pgUserSettings"
        Me.pgUserSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.pgUserSettings.Size = New System.Drawing.Size(500, 387)
        Me.pgUserSettings.TabIndex = 1
        Me.pgUserSettings.UseVisualStyleBackColor = True
        '
        'btnResetIESearchpage
        '
        Me.btnResetIESearchpage.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetIESearchpage.Location = New System.Drawing.Point(430, 314)
        Me.btnResetIESearchpage.Name = "btnResetIESearchpage"
        Me.btnResetIESearchpage.Size = New System.Drawing.Size(61, 20)
        Me.btnResetIESearchpage.TabIndex = 152
        Me.btnResetIESearchpage.Text = "Reset"
        Me.btnResetIESearchpage.UseVisualStyleBackColor = True
        '
        'txtIESearchPage
        '
        Me.txtIESearchPage.Location = New System.Drawing.Point(97, 314)
        Me.txtIESearchPage.Name = "txtIESearchPage"
        Me.txtIESearchPage.ReadOnly = True
        Me.txtIESearchPage.Size = New System.Drawing.Size(324, 20)
        Me.txtIESearchPage.TabIndex = 151
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 318)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 13)
        Me.Label12.TabIndex = 150
        Me.Label12.Text = "IE Search Page:"
        '
        'btnResetIEHomepage
        '
        Me.btnResetIEHomepage.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetIEHomepage.Location = New System.Drawing.Point(430, 288)
        Me.btnResetIEHomepage.Name = "btnResetIEHomepage"
        Me.btnResetIEHomepage.Size = New System.Drawing.Size(61, 20)
        Me.btnResetIEHomepage.TabIndex = 149
        Me.btnResetIEHomepage.Text = "Reset"
        Me.btnResetIEHomepage.UseVisualStyleBackColor = True
        '
        'txtIEHomePage
        '
        Me.txtIEHomePage.Location = New System.Drawing.Point(97, 288)
        Me.txtIEHomePage.Name = "txtIEHomePage"
        Me.txtIEHomePage.ReadOnly = True
        Me.txtIEHomePage.Size = New System.Drawing.Size(324, 20)
        Me.txtIEHomePage.TabIndex = 148
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 292)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 13)
        Me.Label11.TabIndex = 147
        Me.Label11.Text = "IE Home Page:"
        '
        'btnRemoveScreensaver
        '
        Me.btnRemoveScreensaver.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveScreensaver.Location = New System.Drawing.Point(430, 262)
        Me.btnRemoveScreensaver.Name = "btnRemoveScreensaver"
        Me.btnRemoveScreensaver.Size = New System.Drawing.Size(61, 20)
        Me.btnRemoveScreensaver.TabIndex = 146
        Me.btnRemoveScreensaver.Text = "Remove"
        Me.btnRemoveScreensaver.UseVisualStyleBackColor = True
        '
        'txtScreensaver
        '
        Me.txtScreensaver.Location = New System.Drawing.Point(97, 262)
        Me.txtScreensaver.Name = "txtScreensaver"
        Me.txtScreensaver.ReadOnly = True
        Me.txtScreensaver.Size = New System.Drawing.Size(324, 20)
        Me.txtScreensaver.TabIndex = 145
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 266)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 144
        Me.Label10.Text = "Screensaver:"
        '
        'btnRemoveWallpaper
        '
        Me.btnRemoveWallpaper.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveWallpaper.Location = New System.Drawing.Point(430, 96)
        Me.btnRemoveWallpaper.Name = "btnRemoveWallpaper"
        Me.btnRemoveWallpaper.Size = New System.Drawing.Size(61, 20)
        Me.btnRemoveWallpaper.TabIndex = 142
        Me.btnRemoveWallpaper.Text = "Remove"
        Me.btnRemoveWallpaper.UseVisualStyleBackColor = True
        '
        'txtWallpaper
        '
        Me.txtWallpaper.Location = New System.Drawing.Point(97, 96)
        Me.txtWallpaper.Name = "txtWallpaper"
        Me.txtWallpaper.ReadOnly = True
        Me.txtWallpaper.Size = New System.Drawing.Size(324, 20)
        Me.txtWallpaper.TabIndex = 141
        '
        'lblWallpaper
        '
        Me.lblWallpaper.AutoSize = True
        Me.lblWallpaper.Location = New System.Drawing.Point(9, 99)
        Me.lblWallpaper.Name = "lblWallpaper"
        Me.lblWallpaper.Size = New System.Drawing.Size(58, 13)
        Me.lblWallpaper.TabIndex = 140
        Me.lblWallpaper.Text = "Wallpaper:"
        '
        'lblUserAccount
        '
        Me.lblUserAccount.AutoSize = True
        Me.lblUserAccount.Location = New System.Drawing.Point(9, 71)
        Me.lblUserAccount.Name = "lblUserAccount"
        Me.lblUserAccount.Size = New System.Drawing.Size(75, 13)
        Me.lblUserAccount.TabIndex = 139
        Me.lblUserAccount.Text = "User Account:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label3.Location = New System.Drawing.Point(0, 342)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(499, 13)
        Me.Label3.TabIndex = 138
        Me.Label3.Text = "__________________________________________________________________________________"
        '
        'panInfo
        '
        Me.panInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panInfo.Controls.Add(Me.lblConfig)
        Me.panInfo.Controls.Add(Me.Label2)
        Me.panInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panInfo.Location = New System.Drawing.Point(3, 3)
        Me.panInfo.Name = "panInfo"
        Me.panInfo.Size = New System.Drawing.Size(494, 63)
        Me.panInfo.TabIndex = 137
        '
        'lblConfig
        '
        Me.lblConfig.AutoSize = True
        Me.lblConfig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig.Location = New System.Drawing.Point(6, 2)
        Me.lblConfig.Name = "lblConfig"
        Me.lblConfig.Size = New System.Drawing.Size(82, 14)
        Me.lblConfig.TabIndex = 0
        Me.lblConfig.Text = "User Settings"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(414, 44)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "Below are some user settings that can be affected by malware. Use your best judge" & _
            "ment or seek assistance from a proffesional on what is best to be removed or rese" & _
            "t."
        '
        'btnBackFromUserSettings
        '
        Me.btnBackFromUserSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackFromUserSettings.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBackFromUserSettings.Location = New System.Drawing.Point(335, 359)
        Me.btnBackFromUserSettings.Name = "btnBackFromUserSettings"
        Me.btnBackFromUserSettings.Size = New System.Drawing.Size(75, 23)
        Me.btnBackFromUserSettings.TabIndex = 9
        Me.btnBackFromUserSettings.Text = "Back"
        Me.btnBackFromUserSettings.UseVisualStyleBackColor = True
        '
        'btnNextFromUserSettings
        '
        Me.btnNextFromUserSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextFromUserSettings.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnNextFromUserSettings.Location = New System.Drawing.Point(416, 359)
        Me.btnNextFromUserSettings.Name = "btnNextFromUserSettings"
        Me.btnNextFromUserSettings.Size = New System.Drawing.Size(75, 23)
        Me.btnNextFromUserSettings.TabIndex = 8
        Me.btnNextFromUserSettings.Text = "Next"
        Me.btnNextFromUserSettings.UseVisualStyleBackColor = True
        '
        'picWallpaper
        '
        Me.picWallpaper.Location = New System.Drawing.Point(97, 124)
        Me.picWallpaper.Name = "picWallpaper"
        Me.picWallpaper.Size = New System.Drawing.Size(168, 129)
        Me.picWallpaper.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWallpaper.TabIndex = 143
        Me.picWallpaper.TabStop = False
        '
        'pgStartupItems
        '
        Me.pgStartupItems.Controls.Add(Me.Label13)
        Me.pgStartupItems.Controls.Add(Me.btnHijackThis)
        Me.pgStartupItems.Controls.Add(Me.lvwStartupItems)
        Me.pgStartupItems.Controls.Add(Me.Label4)
        Me.pgStartupItems.Controls.Add(Me.Panel1)
        Me.pgStartupItems.Controls.Add(Me.btnBackFromStartup)
        Me.pgStartupItems.Controls.Add(Me.btnNextFromStartup)
        Me.pgStartupItems.Location = New System.Drawing.Point(0, 0)
        Me.pgStartupItems.Name = "pgStartupItems"
        Me.pgStartupItems.Size = New System.Drawing.Size(500, 387)
        Me.pgStartupItems.TabIndex = 2
        Me.pgStartupItems.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(115, 330)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 13)
        Me.Label13.TabIndex = 145
        Me.Label13.Text = "<--- BE CAREFUL!!!"
        '
        'btnHijackThis
        '
        Me.btnHijackThis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHijackThis.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnHijackThis.Location = New System.Drawing.Point(3, 326)
        Me.btnHijackThis.Name = "btnHijackThis"
        Me.btnHijackThis.Size = New System.Drawing.Size(106, 21)
        Me.btnHijackThis.TabIndex = 144
        Me.btnHijackThis.Text = "Launch HijackThis"
        Me.btnHijackThis.UseVisualStyleBackColor = True
        '
        'lvwStartupItems
        '
        Me.lvwStartupItems.CheckBoxes = True
        Me.lvwStartupItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.lvwStartupItems.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvwStartupItems.FullRowSelect = True
        Me.lvwStartupItems.Location = New System.Drawing.Point(0, 64)
        Me.lvwStartupItems.Name = "lvwStartupItems"
        Me.lvwStartupItems.Size = New System.Drawing.Size(500, 258)
        Me.lvwStartupItems.TabIndex = 143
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
        Me.ColumnHeader13.Width = 194
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label4.Location = New System.Drawing.Point(-2, 339)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(523, 13)
        Me.Label4.TabIndex = 142
        Me.Label4.Text = "______________________________________________________________________________________"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 64)
        Me.Panel1.TabIndex = 141
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 14)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Startup Items"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(414, 46)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Edit startup items that malware have added. Use HijackThis to gather a system log " & _
            "of potentially unwanted items. Please do not fix any items with HijackThis unless" & _
            " told so by a professional."
        '
        'btnBackFromStartup
        '
        Me.btnBackFromStartup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackFromStartup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBackFromStartup.Location = New System.Drawing.Point(337, 356)
        Me.btnBackFromStartup.Name = "btnBackFromStartup"
        Me.btnBackFromStartup.Size = New System.Drawing.Size(75, 23)
        Me.btnBackFromStartup.TabIndex = 140
        Me.btnBackFromStartup.Text = "Back"
        Me.btnBackFromStartup.UseVisualStyleBackColor = True
        '
        'btnNextFromStartup
        '
        Me.btnNextFromStartup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNextFromStartup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnNextFromStartup.Location = New System.Drawing.Point(418, 356)
        Me.btnNextFromStartup.Name = "btnNextFromStartup"
        Me.btnNextFromStartup.Size = New System.Drawing.Size(75, 23)
        Me.btnNextFromStartup.TabIndex = 139
        Me.btnNextFromStartup.Text = "Next"
        Me.btnNextFromStartup.UseVisualStyleBackColor = True
        '
        'pgGPO
        '
        Me.pgGPO.Controls.Add(Me.btnRemoveGPO)
        Me.pgGPO.Controls.Add(Me.lvwGPO)
        Me.pgGPO.Controls.Add(Me.Label7)
        Me.pgGPO.Controls.Add(Me.Panel3)
        Me.pgGPO.Controls.Add(Me.btnBackFromGPO)
        Me.pgGPO.Controls.Add(Me.btnFinishFromGPO)
        Me.pgGPO.Location = New System.Drawing.Point(0, 0)
        Me.pgGPO.Name = "pgGPO"
        Me.pgGPO.Size = New System.Drawing.Size(500, 387)
        Me.pgGPO.TabIndex = 3
        Me.pgGPO.UseVisualStyleBackColor = True
        '
        'btnRemoveGPO
        '
        Me.btnRemoveGPO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveGPO.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnRemoveGPO.Location = New System.Drawing.Point(9, 357)
        Me.btnRemoveGPO.Name = "btnRemoveGPO"
        Me.btnRemoveGPO.Size = New System.Drawing.Size(126, 23)
        Me.btnRemoveGPO.TabIndex = 148
        Me.btnRemoveGPO.Text = "Remove Selected Keys"
        Me.btnRemoveGPO.UseVisualStyleBackColor = True
        '
        'lvwGPO
        '
        Me.lvwGPO.CheckBoxes = True
        Me.lvwGPO.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvwGPO.Dock = System.Windows.Forms.DockStyle.Top
        Me.lvwGPO.FullRowSelect = True
        Me.lvwGPO.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwGPO.Location = New System.Drawing.Point(0, 64)
        Me.lvwGPO.Name = "lvwGPO"
        Me.lvwGPO.Size = New System.Drawing.Size(500, 285)
        Me.lvwGPO.SmallImageList = Me.imgGPO
        Me.lvwGPO.TabIndex = 147
        Me.lvwGPO.UseCompatibleStateImageBehavior = False
        Me.lvwGPO.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Policy Value Name"
        Me.ColumnHeader1.Width = 148
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Policy Value"
        Me.ColumnHeader2.Width = 70
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Key Path"
        Me.ColumnHeader3.Width = 300
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label7.Location = New System.Drawing.Point(-12, 341)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(529, 13)
        Me.Label7.TabIndex = 146
        Me.Label7.Text = "_______________________________________________________________________________________"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(500, 64)
        Me.Panel3.TabIndex = 145
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 14)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Group Policies"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(414, 46)
        Me.Label9.TabIndex = 135
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'btnBackFromGPO
        '
        Me.btnBackFromGPO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackFromGPO.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBackFromGPO.Location = New System.Drawing.Point(338, 358)
        Me.btnBackFromGPO.Name = "btnBackFromGPO"
        Me.btnBackFromGPO.Size = New System.Drawing.Size(75, 23)
        Me.btnBackFromGPO.TabIndex = 144
        Me.btnBackFromGPO.Text = "Back"
        Me.btnBackFromGPO.UseVisualStyleBackColor = True
        '
        'btnFinishFromGPO
        '
        Me.btnFinishFromGPO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFinishFromGPO.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFinishFromGPO.Location = New System.Drawing.Point(419, 358)
        Me.btnFinishFromGPO.Name = "btnFinishFromGPO"
        Me.btnFinishFromGPO.Size = New System.Drawing.Size(75, 23)
        Me.btnFinishFromGPO.TabIndex = 143
        Me.btnFinishFromGPO.Text = "Finish"
        Me.btnFinishFromGPO.UseVisualStyleBackColor = True
        '
        'frmReport
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(500, 387)
        Me.Controls.Add(Me.AvertWizardOS_Cleanup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report"
        Me.AvertWizardOS_Cleanup.ResumeLayout(False)
        Me.pgReport.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        Me.pageReport.ResumeLayout(False)
        Me.panSummary.ResumeLayout(False)
        Me.panSummary.PerformLayout()
        CType(Me.picClock2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClock1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panInfoHardwareHeader.ResumeLayout(False)
        Me.panInfoHardwareHeader.PerformLayout()
        CType(Me.picFolder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panMalware.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.picMalware, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageSettings.ResumeLayout(False)
        Me.pgMalwareLogs.ResumeLayout(False)
        Me.pgUserSettings.ResumeLayout(False)
        Me.pgUserSettings.PerformLayout()
        Me.panInfo.ResumeLayout(False)
        Me.panInfo.PerformLayout()
        CType(Me.picWallpaper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pgStartupItems.ResumeLayout(False)
        Me.pgStartupItems.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pgGPO.ResumeLayout(False)
        Me.pgGPO.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabSummary As System.Windows.Forms.TabControl
    Friend WithEvents pageReport As System.Windows.Forms.TabPage
    Friend WithEvents panSummary As System.Windows.Forms.Panel
    Friend WithEvents picClock2 As System.Windows.Forms.PictureBox
    Friend WithEvents picClock1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblEndDateTime As System.Windows.Forms.Label
    Friend WithEvents lblStartDateTime As System.Windows.Forms.Label
    Friend WithEvents lblFinish As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents panInfoHardwareHeader As System.Windows.Forms.Panel
    Friend WithEvents picFolder As System.Windows.Forms.PictureBox
    Friend WithEvents lblSummary As System.Windows.Forms.Label
    Friend WithEvents panMalware As System.Windows.Forms.Panel
    Friend WithEvents lvwScanners As System.Windows.Forms.ListView
    Friend WithEvents colMalName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colConfig As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents picMalware As System.Windows.Forms.PictureBox
    Friend WithEvents lblRemovals As System.Windows.Forms.Label
    Friend WithEvents pageSettings As System.Windows.Forms.TabPage
    Friend WithEvents rtbSettings As System.Windows.Forms.RichTextBox
    Friend WithEvents imgIcons As System.Windows.Forms.ImageList
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblAutomationTime As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AvertWizardOS_Cleanup As AVERTWizard
    Friend WithEvents pgReport As System.Windows.Forms.TabPage
    Friend WithEvents pgUserSettings As System.Windows.Forms.TabPage
    Friend WithEvents pgStartupItems As System.Windows.Forms.TabPage
    Friend WithEvents btnBackFromUserSettings As System.Windows.Forms.Button
    Friend WithEvents btnNextFromUserSettings As System.Windows.Forms.Button
    Friend WithEvents panInfo As System.Windows.Forms.Panel
    Friend WithEvents lblConfig As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnBackFromStartup As System.Windows.Forms.Button
    Friend WithEvents btnNextFromStartup As System.Windows.Forms.Button
    Friend WithEvents pgGPO As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnBackFromGPO As System.Windows.Forms.Button
    Friend WithEvents btnFinishFromGPO As System.Windows.Forms.Button
    Friend WithEvents lvwStartupItems As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgStartup As System.Windows.Forms.ImageList
    Friend WithEvents btnHijackThis As System.Windows.Forms.Button
    Friend WithEvents lblUserAccount As System.Windows.Forms.Label
    Friend WithEvents btnRemoveWallpaper As System.Windows.Forms.Button
    Friend WithEvents txtWallpaper As System.Windows.Forms.TextBox
    Friend WithEvents lblWallpaper As System.Windows.Forms.Label
    Friend WithEvents picWallpaper As System.Windows.Forms.PictureBox
    Friend WithEvents btnRemoveScreensaver As System.Windows.Forms.Button
    Friend WithEvents txtScreensaver As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnResetIEHomepage As System.Windows.Forms.Button
    Friend WithEvents txtIEHomePage As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnResetIESearchpage As System.Windows.Forms.Button
    Friend WithEvents txtIESearchPage As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lvwGPO As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgGPO As System.Windows.Forms.ImageList
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnRemoveGPO As System.Windows.Forms.Button
    Friend WithEvents pgMalwareLogs As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
