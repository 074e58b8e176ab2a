<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTools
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
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Registry Backup", "Used to backup your registry in case any issues occur from scanning."}, -1)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Windows Hosts File", "Resets Windows Hosts file to resolve potential internet issues"}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Windows Proxy Reset", "Resets Windows proxy to resolve potential internet issues"}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTools))
        Me.panInfo = New System.Windows.Forms.Panel()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.lblConfig = New System.Windows.Forms.Label()
        Me.lvwTools = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.panInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'panInfo
        '
        Me.panInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panInfo.Controls.Add(Me.lblSelect)
        Me.panInfo.Controls.Add(Me.lblConfig)
        Me.panInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.panInfo.Location = New System.Drawing.Point(0, 0)
        Me.panInfo.Name = "panInfo"
        Me.panInfo.Size = New System.Drawing.Size(523, 55)
        Me.panInfo.TabIndex = 20
        '
        'lblSelect
        '
        Me.lblSelect.BackColor = System.Drawing.Color.Transparent
        Me.lblSelect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelect.Location = New System.Drawing.Point(22, 20)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(479, 34)
        Me.lblSelect.TabIndex = 1
        Me.lblSelect.Text = "Select the additional tools you would like AVERT to run while performing scans. T" & _
            "hese tools will help fix potential issues caused by malware."
        '
        'lblConfig
        '
        Me.lblConfig.AutoSize = True
        Me.lblConfig.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfig.Location = New System.Drawing.Point(13, 4)
        Me.lblConfig.Name = "lblConfig"
        Me.lblConfig.Size = New System.Drawing.Size(77, 14)
        Me.lblConfig.TabIndex = 0
        Me.lblConfig.Text = "AVERT Tools"
        '
        'lvwTools
        '
        Me.lvwTools.CheckBoxes = True
        Me.lvwTools.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvwTools.FullRowSelect = True
        ListViewItem3.Checked = True
        ListViewItem3.StateImageIndex = 1
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        Me.lvwTools.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem3, ListViewItem1, ListViewItem2})
        Me.lvwTools.Location = New System.Drawing.Point(17, 71)
        Me.lvwTools.MultiSelect = False
        Me.lvwTools.Name = "lvwTools"
        Me.lvwTools.Size = New System.Drawing.Size(484, 160)
        Me.lvwTools.TabIndex = 21
        Me.lvwTools.UseCompatibleStateImageBehavior = False
        Me.lvwTools.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tool"
        Me.ColumnHeader1.Width = 135
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 341
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(225, 245)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 22
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmTools
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(523, 277)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lvwTools)
        Me.Controls.Add(Me.panInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTools"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tools"
        Me.panInfo.ResumeLayout(False)
        Me.panInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panInfo As System.Windows.Forms.Panel
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents lblConfig As System.Windows.Forms.Label
    Friend WithEvents lvwTools As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
