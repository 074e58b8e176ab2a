<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutomation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutomation))
        Me.telapsed = New System.Windows.Forms.Timer(Me.components)
        Me.picIcon = New System.Windows.Forms.PictureBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblTask = New System.Windows.Forms.Label
        Me.tsMain = New System.Windows.Forms.ToolStrip
        Me.tsslTime = New System.Windows.Forms.ToolStripLabel
        Me.pnInformation = New System.Windows.Forms.Panel
        Me.tvwTasks = New System.Windows.Forms.TreeView
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsMain.SuspendLayout()
        Me.pnInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'telapsed
        '
        Me.telapsed.Enabled = True
        Me.telapsed.Interval = 1000
        '
        'picIcon
        '
        Me.picIcon.BackColor = System.Drawing.Color.Transparent
        Me.picIcon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picIcon.Location = New System.Drawing.Point(5, 3)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(48, 48)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIcon.TabIndex = 8
        Me.picIcon.TabStop = False
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.ForeColor = System.Drawing.Color.White
        Me.lblDescription.Location = New System.Drawing.Point(64, 26)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(276, 78)
        Me.lblDescription.TabIndex = 7
        Me.lblDescription.Text = "Description"
        '
        'lblTask
        '
        Me.lblTask.AutoSize = True
        Me.lblTask.BackColor = System.Drawing.Color.Transparent
        Me.lblTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTask.ForeColor = System.Drawing.Color.White
        Me.lblTask.Location = New System.Drawing.Point(64, 9)
        Me.lblTask.Name = "lblTask"
        Me.lblTask.Size = New System.Drawing.Size(35, 13)
        Me.lblTask.TabIndex = 6
        Me.lblTask.Text = "Task"
        '
        'tsMain
        '
        Me.tsMain.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tsMain.AutoSize = False
        Me.tsMain.BackColor = System.Drawing.Color.Transparent
        Me.tsMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tsMain.Dock = System.Windows.Forms.DockStyle.None
        Me.tsMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslTime})
        Me.tsMain.Location = New System.Drawing.Point(0, 109)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(345, 20)
        Me.tsMain.TabIndex = 9
        Me.tsMain.Text = "ToolStrip1"
        '
        'tsslTime
        '
        Me.tsslTime.ForeColor = System.Drawing.Color.White
        Me.tsslTime.Name = "tsslTime"
        Me.tsslTime.Size = New System.Drawing.Size(0, 17)
        '
        'pnInformation
        '
        Me.pnInformation.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnInformation.Controls.Add(Me.tvwTasks)
        Me.pnInformation.Location = New System.Drawing.Point(5, 137)
        Me.pnInformation.Name = "pnInformation"
        Me.pnInformation.Size = New System.Drawing.Size(335, 325)
        Me.pnInformation.TabIndex = 10
        '
        'tvwTasks
        '
        Me.tvwTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwTasks.LineColor = System.Drawing.Color.White
        Me.tvwTasks.Location = New System.Drawing.Point(0, 0)
        Me.tvwTasks.Name = "tvwTasks"
        Me.tvwTasks.ShowLines = False
        Me.tvwTasks.ShowPlusMinus = False
        Me.tvwTasks.ShowRootLines = False
        Me.tvwTasks.Size = New System.Drawing.Size(335, 325)
        Me.tvwTasks.TabIndex = 0
        '
        'frmAutomation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.AVERT.My.Resources.Resources.avert_automation_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(345, 129)
        Me.Controls.Add(Me.pnInformation)
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.picIcon)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblTask)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAutomation"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Automation"
        Me.TopMost = True
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.pnInformation.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents telapsed As System.Windows.Forms.Timer
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblTask As System.Windows.Forms.Label
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsslTime As System.Windows.Forms.ToolStripLabel
    Friend WithEvents pnInformation As System.Windows.Forms.Panel
    Friend WithEvents tvwTasks As System.Windows.Forms.TreeView
End Class
