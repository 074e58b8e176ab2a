''' <summary>
''' The wizard control of frmMain and frmReport: a TabControl whose pages the code switches with
''' SelectedIndex. While the program runs each page fills the whole control, so the tab strip does
''' not show; the designer still shows the tabs.
''' </summary>
Public Class AVERTWizard
    Inherits TabControl

    Public Overrides ReadOnly Property DisplayRectangle() As Rectangle
        Get
            If DesignMode Then
                Return MyBase.DisplayRectangle
            End If
            Return ClientRectangle
        End Get
    End Property

End Class
