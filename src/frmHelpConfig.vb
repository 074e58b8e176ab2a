''' <summary>
''' A plain help dialog; all controls and text are set in the Designer partial class.
''' </summary>
Public Class frmHelpConfig

End Class
