' Holds the main form's shared state (a logs object, a WithEvents asu object whose events form
' handlers can catch, version numbers set to 22 and 0, a custom-scan flag and an empty path) and
' builds the designer layout when constructed.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private logs As New jaldedex_logs()
    Private WithEvents asu As New jaldedex_asu()
    Private currentVersion As Integer = 22
    Private newVersion As Integer = 0
    Private IsCustomScansChosen As Boolean = False
    Private path As String = String.Empty

#Region " Windows Form Designer generated code "
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form is still disposed even if disposing the
            ' designer components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

End Class
