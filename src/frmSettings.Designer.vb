<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.scMain = New System.Windows.Forms.SplitContainer
        Me.lblDownloads = New System.Windows.Forms.Label
        Me.picTools = New System.Windows.Forms.PictureBox
        Me.panTools = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.bxScans = New System.Windows.Forms.ComboBox
        Me.chkSpybot = New System.Windows.Forms.CheckBox
        Me.chkVirusBuster = New System.Windows.Forms.CheckBox
        Me.picHelpAvira = New System.Windows.Forms.PictureBox
        Me.chkVba32 = New System.Windows.Forms.CheckBox
        Me.btnDownload = New System.Windows.Forms.Button
        Me.chkClamWin = New System.Windows.Forms.CheckBox
        Me.chkAvira = New System.Windows.Forms.CheckBox
        Me.chkPanda = New System.Windows.Forms.CheckBox
        Me.chkVIPRE = New System.Windows.Forms.CheckBox
        Me.chkTrendMicro = New System.Windows.Forms.CheckBox
        Me.chkSophos = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkAsquared = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.scMain.Panel1.SuspendLayout()
        Me.scMain.Panel2.SuspendLayout()
        Me.scMain.SuspendLayout()
        CType(Me.picTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTools.SuspendLayout()
        CType(Me.picHelpAvira, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'scMain
        '
        Me.scMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scMain.IsSplitterFixed = True
        Me.scMain.Location = New System.Drawing.Point(0, 0)
        Me.scMain.Name = "scMain"
        '
        'scMain.Panel1
        '
        Me.scMain.Panel1.Controls.Add(Me.lblDownloads)
        Me.scMain.Panel1.Controls.Add(Me.picTools)
        '
        'scMain.Panel2
        '
        Me.scMain.Panel2.Controls.Add(Me.panTools)
        Me.scMain.Size = New System.Drawing.Size(689, 356)
        Me.scMain.SplitterDistance = 129
        Me.scMain.TabIndex = 0
        Me.scMain.TabStop = False
        '
        'lblDownloads
        '
        Me.lblDownloads.AutoSize = True
        Me.lblDownloads.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDownloads.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDownloads.Location = New System.Drawing.Point(44, 24)
        Me.lblDownloads.Name = "lblDownloads"
        Me.lblDownloads.Size = New System.Drawing.Size(80, 16)
        Me.lblDownloads.TabIndex = 5
        Me.lblDownloads.Text = "  Download"
        '
        'picTools
        '
        Me.picTools.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTools.Image = Global.AVERT.My.Resources.Resources.download_icon_2
        Me.picTools.Location = New System.Drawing.Point(12, 16)
        Me.picTools.Name = "picTools"
        Me.picTools.Size = New System.Drawing.Size(32, 32)
        Me.picTools.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTools.TabIndex = 4
        Me.picTools.TabStop = False
        '
        'panTools
        '
        Me.panTools.Controls.Add(Me.Label3)
        Me.panTools.Controls.Add(Me.Label2)
        Me.panTools.Controls.Add(Me.Label1)
        Me.panTools.Controls.Add(Me.bxScans)
        Me.panTools.Controls.Add(Me.chkSpybot)
        Me.panTools.Controls.Add(Me.chkVirusBuster)
        Me.panTools.Controls.Add(Me.picHelpAvira)
        Me.panTools.Controls.Add(Me.chkVba32)
        Me.panTools.Controls.Add(Me.btnDownload)
        Me.panTools.Controls.Add(Me.chkClamWin)
        Me.panTools.Controls.Add(Me.chkAvira)
        Me.panTools.Controls.Add(Me.chkPanda)
        Me.panTools.Controls.Add(Me.chkVIPRE)
        Me.panTools.Controls.Add(Me.chkTrendMicro)
        Me.panTools.Controls.Add(Me.chkSophos)
        Me.panTools.Controls.Add(Me.Label14)
        Me.panTools.Controls.Add(Me.chkAsquared)
        Me.panTools.Controls.Add(Me.Label13)
        Me.panTools.Controls.Add(Me.Label12)
        Me.panTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panTools.Location = New System.Drawing.Point(0, 0)
        Me.panTools.Name = "panTools"
        Me.panTools.Size = New System.Drawing.Size(556, 356)
        Me.panTools.TabIndex = 172
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(519, 30)
        Me.Label2.TabIndex = 177
        Me.Label2.Text = "If you are unsure what  scanners you need to download, just select a template from" & _
            " below. AVERT will download the scanners for the chosen template and you can sel" & _
            "ect that option on the main window."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 15)
        Me.Label1.TabIndex = 176
        Me.Label1.Text = "Scanner Templates"
        '
        'bxScans
        '
        Me.bxScans.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bxScans.ForeColor = System.Drawing.Color.Black
        Me.bxScans.FormattingEnabled = True
        Me.bxScans.Items.AddRange(New Object() {"Heavy Scans", "Balanced Scans", "Quick Scans"})
        Me.bxScans.Location = New System.Drawing.Point(11, 125)
        Me.bxScans.Name = "bxScans"
        Me.bxScans.Size = New System.Drawing.Size(287, 21)
        Me.bxScans.TabIndex = 175
        '
        'chkSpybot
        '
        Me.chkSpybot.AutoSize = True
        Me.chkSpybot.Checked = True
        Me.chkSpybot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSpybot.Location = New System.Drawing.Point(137, 329)
        Me.chkSpybot.Name = "chkSpybot"
        Me.chkSpybot.Size = New System.Drawing.Size(126, 17)
        Me.chkSpybot.TabIndex = 174
        Me.chkSpybot.Text = "Spybot S&&D -  30 MB"
        Me.chkSpybot.UseVisualStyleBackColor = True
        '
        'chkVirusBuster
        '
        Me.chkVirusBuster.AutoSize = True
        Me.chkVirusBuster.Checked = True
        Me.chkVirusBuster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVirusBuster.Location = New System.Drawing.Point(11, 329)
        Me.chkVirusBuster.Name = "chkVirusBuster"
        Me.chkVirusBuster.Size = New System.Drawing.Size(119, 17)
        Me.chkVirusBuster.TabIndex = 173
        Me.chkVirusBuster.Text = "VirusBuster - 51 MB"
        Me.chkVirusBuster.UseVisualStyleBackColor = True
        '
        'picHelpAvira
        '
        Me.picHelpAvira.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.picHelpAvira.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picHelpAvira.Image = Global.AVERT.My.Resources.Resources.help_16x16
        Me.picHelpAvira.Location = New System.Drawing.Point(103, 297)
        Me.picHelpAvira.Name = "picHelpAvira"
        Me.picHelpAvira.Size = New System.Drawing.Size(16, 16)
        Me.picHelpAvira.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picHelpAvira.TabIndex = 172
        Me.picHelpAvira.TabStop = False
        '
        'chkVba32
        '
        Me.chkVba32.AutoSize = True
        Me.chkVba32.Checked = True
        Me.chkVba32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVba32.Location = New System.Drawing.Point(137, 297)
        Me.chkVba32.Name = "chkVba32"
        Me.chkVba32.Size = New System.Drawing.Size(97, 17)
        Me.chkVba32.TabIndex = 161
        Me.chkVba32.Text = "Vba32 - 93 MB"
        Me.chkVba32.UseVisualStyleBackColor = True
        '
        'btnDownload
        '
        Me.btnDownload.Location = New System.Drawing.Point(469, 323)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(75, 23)
        Me.btnDownload.TabIndex = 160
        Me.btnDownload.Text = "&Download"
        Me.btnDownload.UseVisualStyleBackColor = True
        '
        'chkClamWin
        '
        Me.chkClamWin.AutoSize = True
        Me.chkClamWin.Checked = True
        Me.chkClamWin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClamWin.Location = New System.Drawing.Point(137, 189)
        Me.chkClamWin.Name = "chkClamWin"
        Me.chkClamWin.Size = New System.Drawing.Size(108, 17)
        Me.chkClamWin.TabIndex = 159
        Me.chkClamWin.Text = "ClamWin - 33 MB"
        Me.chkClamWin.UseVisualStyleBackColor = True
        '
        'chkAvira
        '
        Me.chkAvira.AutoSize = True
        Me.chkAvira.Checked = True
        Me.chkAvira.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAvira.Location = New System.Drawing.Point(11, 297)
        Me.chkAvira.Name = "chkAvira"
        Me.chkAvira.Size = New System.Drawing.Size(90, 17)
        Me.chkAvira.TabIndex = 158
        Me.chkAvira.Text = "Avira - 39 MB"
        Me.chkAvira.UseVisualStyleBackColor = True
        '
        'chkPanda
        '
        Me.chkPanda.AutoSize = True
        Me.chkPanda.Checked = True
        Me.chkPanda.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPanda.Location = New System.Drawing.Point(137, 261)
        Me.chkPanda.Name = "chkPanda"
        Me.chkPanda.Size = New System.Drawing.Size(97, 17)
        Me.chkPanda.TabIndex = 157
        Me.chkPanda.Text = "Panda - 28 MB"
        Me.chkPanda.UseVisualStyleBackColor = True
        '
        'chkVIPRE
        '
        Me.chkVIPRE.AutoSize = True
        Me.chkVIPRE.Checked = True
        Me.chkVIPRE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVIPRE.Location = New System.Drawing.Point(137, 224)
        Me.chkVIPRE.Name = "chkVIPRE"
        Me.chkVIPRE.Size = New System.Drawing.Size(101, 17)
        Me.chkVIPRE.TabIndex = 156
        Me.chkVIPRE.Text = "VIPRE -  78 MB"
        Me.chkVIPRE.UseVisualStyleBackColor = True
        '
        'chkTrendMicro
        '
        Me.chkTrendMicro.AutoSize = True
        Me.chkTrendMicro.Checked = True
        Me.chkTrendMicro.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTrendMicro.Location = New System.Drawing.Point(11, 225)
        Me.chkTrendMicro.Name = "chkTrendMicro"
        Me.chkTrendMicro.Size = New System.Drawing.Size(123, 17)
        Me.chkTrendMicro.TabIndex = 155
        Me.chkTrendMicro.Text = "Trend Micro - 32 MB"
        Me.chkTrendMicro.UseVisualStyleBackColor = True
        '
        'chkSophos
        '
        Me.chkSophos.AutoSize = True
        Me.chkSophos.Checked = True
        Me.chkSophos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSophos.Location = New System.Drawing.Point(11, 261)
        Me.chkSophos.Name = "chkSophos"
        Me.chkSophos.Size = New System.Drawing.Size(102, 17)
        Me.chkSophos.TabIndex = 154
        Me.chkSophos.Text = "Sophos - 61 MB"
        Me.chkSophos.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 165)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 15)
        Me.Label14.TabIndex = 153
        Me.Label14.Text = "Scanners"
        '
        'chkAsquared
        '
        Me.chkAsquared.AutoSize = True
        Me.chkAsquared.Checked = True
        Me.chkAsquared.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAsquared.Location = New System.Drawing.Point(11, 189)
        Me.chkAsquared.Name = "chkAsquared"
        Me.chkAsquared.Size = New System.Drawing.Size(111, 17)
        Me.chkAsquared.TabIndex = 152
        Me.chkAsquared.Text = "Asquared - 66 MB"
        Me.chkAsquared.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(8, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(519, 43)
        Me.Label13.TabIndex = 151
        Me.Label13.Text = resources.GetString("Label13.Text")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(162, 15)
        Me.Label12.TabIndex = 150
        Me.Label12.Text = "Download AVERT Scanners"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(73, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 178
        Me.Label3.Text = "green"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(689, 356)
        Me.Controls.Add(Me.scMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AVERT Settings"
        Me.scMain.Panel1.ResumeLayout(False)
        Me.scMain.Panel1.PerformLayout()
        Me.scMain.Panel2.ResumeLayout(False)
        Me.scMain.ResumeLayout(False)
        CType(Me.picTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTools.ResumeLayout(False)
        Me.panTools.PerformLayout()
        CType(Me.picHelpAvira, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents scMain As System.Windows.Forms.SplitContainer
    Friend WithEvents lblDownloads As System.Windows.Forms.Label
    Friend WithEvents picTools As System.Windows.Forms.PictureBox
    Friend WithEvents panTools As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkClamWin As System.Windows.Forms.CheckBox
    Friend WithEvents chkAvira As System.Windows.Forms.CheckBox
    Friend WithEvents chkPanda As System.Windows.Forms.CheckBox
    Friend WithEvents chkVIPRE As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrendMicro As System.Windows.Forms.CheckBox
    Friend WithEvents chkSophos As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkAsquared As System.Windows.Forms.CheckBox
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents chkVba32 As System.Windows.Forms.CheckBox
    Friend WithEvents picHelpAvira As System.Windows.Forms.PictureBox
    Friend WithEvents chkVirusBuster As System.Windows.Forms.CheckBox
    Friend WithEvents chkSpybot As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bxScans As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
