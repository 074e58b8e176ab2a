Public Class jaldedex
    Public Event ProcessStarted As EventHandler(Of MessageEventArgs)
    Public Event AllProcessesCompleted As EventHandler
    Public Sub CreateDirectories()
    End Sub
    Public Sub CreateLocalDirectories()
    End Sub
    Public Sub Automate()
    End Sub
    Public Function Is64BitOperatingSystem() As Boolean
    End Function
    Public Function IsConnectionAvailable() As Boolean
    End Function
End Class
