<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicense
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.rtbLicense = New System.Windows.Forms.RichTextBox
        Me.btnAgree = New System.Windows.Forms.Button
        Me.btnDecline = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(9, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Text = "Please read the licence agreement before using AVERT"
        '
        'rtbLicense
        '
        Me.rtbLicense.Location = New System.Drawing.Point(12, 32)
        Me.rtbLicense.Name = "rtbLicense"
        Me.rtbLicense.ReadOnly = True
        Me.rtbLicense.Size = New System.Drawing.Size(460, 250)
        Me.rtbLicense.TabIndex = 0
        Me.rtbLicense.Text = "AVERT v2.2 (Free) licence agreement" & vbCrLf & vbCrLf & _
            "AVERT runs third-party virus scanners and tools on this computer. Each of them is used under its own licence." & vbCrLf & vbCrLf & _
            "AVERT is provided as is, without warranty of any kind. Scans with removals may delete files; back up your data first." & vbCrLf & vbCrLf & _
            "By choosing I Agree you accept these terms. Choosing I Decline closes AVERT."
        '
        'btnAgree
        '
        Me.btnAgree.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAgree.Location = New System.Drawing.Point(316, 292)
        Me.btnAgree.Name = "btnAgree"
        Me.btnAgree.Size = New System.Drawing.Size(75, 23)
        Me.btnAgree.TabIndex = 1
        Me.btnAgree.Text = "I &Agree"
        '
        'btnDecline
        '
        Me.btnDecline.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDecline.Location = New System.Drawing.Point(397, 292)
        Me.btnDecline.Name = "btnDecline"
        Me.btnDecline.Size = New System.Drawing.Size(75, 23)
        Me.btnDecline.TabIndex = 2
        Me.btnDecline.Text = "I &Decline"
        '
        'frmLicense
        '
        Me.AcceptButton = Me.btnAgree
        Me.CancelButton = Me.btnDecline
        Me.ClientSize = New System.Drawing.Size(484, 327)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.rtbLicense)
        Me.Controls.Add(Me.btnAgree)
        Me.Controls.Add(Me.btnDecline)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AVERT License Agreement"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents rtbLicense As System.Windows.Forms.RichTextBox
    Friend WithEvents btnAgree As System.Windows.Forms.Button
    Friend WithEvents btnDecline As System.Windows.Forms.Button
End Class
