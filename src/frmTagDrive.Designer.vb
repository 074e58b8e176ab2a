<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTagDrive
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTagDrive))
        Me.lvwDrives = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.panInfo = New System.Windows.Forms.Panel()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.lblConfig = New System.Windows.Forms.Label()
        Me.txtSubfolderPath = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnRefreshList = New System.Windows.Forms.Button()
        Me.btnTagDrive = New System.Windows.Forms.Button()
        Me.btnRemoveTag = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.panInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwDrives
        '
        Me.lvwDrives.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvwDrives.FullRowSelect = True
        Me.lvwDrives.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwDrives.Location = New System.Drawing.Point(17, 61)
        Me.lvwDrives.MultiSelect = False
        Me.lvwDrives.Name = "lvwDrives"
        Me.lvwDrives.Size = New System.Drawing.Size(484, 122)
        Me.lvwDrives.TabIndex = 24
        Me.lvwDrives.UseCompatibleStateImageBehavior = False
        Me.lvwDrives.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Drive"
        Me.ColumnHeader1.Width = 135
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Tagged"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Capacity"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Free Space"
        Me.ColumnHeader5.Width = 82
        '
        'panInfo
        '
        Me.panInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panInfo.Controls.Add(Me.lblSelect)
        Me.panInfo.Controls.Add(Me.lblConfig)
        Me.panInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panInfo.Location = New System.Drawing.Point(0, 0)
        Me.panInfo.Name = "panInfo"
        Me.panInfo.Size = New System.Drawing.Size(513, 55)
        Me.panInfo.TabIndex = 23
        '
        'lblSelect
        '
        Me.lblSelect.BackColor = System.Drawing.Color.Transparent
        Me.lblSelect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelect.Location = New System.Drawing.Point(22, 20)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(479, 34)
        Me.lblSelect.TabIndex = 1
        Me.lblSelect.Text = "AVERT definitions can be updated by accessing them from the local directories, do" & _
            "wnloading them or by accessing them via a tagged drive."
        '
        'lblConfig
        '
        Me.lblConfig.AutoSize = True
        Me.lblConfig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig.Location = New System.Drawing.Point(13, 4)
        Me.lblConfig.Name = "lblConfig"
        Me.lblConfig.Size = New System.Drawing.Size(123, 14)
        Me.lblConfig.TabIndex = 0
        Me.lblConfig.Text = "AVERT Tagged Drives"
        '
        'txtSubfolderPath
        '
        Me.txtSubfolderPath.Location = New System.Drawing.Point(17, 205)
        Me.txtSubfolderPath.Name = "txtSubfolderPath"
        Me.txtSubfolderPath.ReadOnly = True
        Me.txtSubfolderPath.Size = New System.Drawing.Size(484, 20)
        Me.txtSubfolderPath.TabIndex = 29
        Me.txtSubfolderPath.Text = "AVERT_Signatures"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Subfolder Path:"
        '
        'btnRefreshList
        '
        Me.btnRefreshList.Location = New System.Drawing.Point(16, 235)
        Me.btnRefreshList.Name = "btnRefreshList"
        Me.btnRefreshList.Size = New System.Drawing.Size(75, 23)
        Me.btnRefreshList.TabIndex = 31
        Me.btnRefreshList.Text = "Refresh List"
        Me.btnRefreshList.UseVisualStyleBackColor = True
        '
        'btnTagDrive
        '
        Me.btnTagDrive.Location = New System.Drawing.Point(97, 235)
        Me.btnTagDrive.Name = "btnTagDrive"
        Me.btnTagDrive.Size = New System.Drawing.Size(75, 23)
        Me.btnTagDrive.TabIndex = 32
        Me.btnTagDrive.Text = "Tag Drive"
        Me.btnTagDrive.UseVisualStyleBackColor = True
        '
        'btnRemoveTag
        '
        Me.btnRemoveTag.Location = New System.Drawing.Point(178, 235)
        Me.btnRemoveTag.Name = "btnRemoveTag"
        Me.btnRemoveTag.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveTag.TabIndex = 33
        Me.btnRemoveTag.Text = "Remove Tag"
        Me.btnRemoveTag.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(426, 235)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 34
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmTagDrive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(513, 267)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnRemoveTag)
        Me.Controls.Add(Me.btnTagDrive)
        Me.Controls.Add(Me.btnRefreshList)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSubfolderPath)
        Me.Controls.Add(Me.lvwDrives)
        Me.Controls.Add(Me.panInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTagDrive"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configure Tagged Drive"
        Me.panInfo.ResumeLayout(False)
        Me.panInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvwDrives As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents panInfo As System.Windows.Forms.Panel
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents lblConfig As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtSubfolderPath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRefreshList As System.Windows.Forms.Button
    Friend WithEvents btnTagDrive As System.Windows.Forms.Button
    Friend WithEvents btnRemoveTag As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
