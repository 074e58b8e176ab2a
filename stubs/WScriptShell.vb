Imports System.Runtime.InteropServices

''' <summary>
''' Stand-in for the COM object WScript.Shell that the startup manager makes with CreateObject.
''' Mono's CreateObject finds this class by its ProgId among the assemblies in the program's folder,
''' where Run puts Stubs.exe. A shortcut keeps its fields in the .lnk file as name=value lines.
''' </summary>
<ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function CreateShortcut(ByVal linkPath As String) As Object
        Return New WshShortcut(linkPath)
    End Function
End Class

Public Class WshShortcut
    Public Property TargetPath As String = ""
    Public Property Arguments As String = ""
    Public Property WindowStyle As Integer = 1
    Public Property Description As String = ""
    Public Property WorkingDirectory As String = ""
    Public Property IconLocation As String = ""
    Private ReadOnly linkFile As String

    Sub New(ByVal linkPath As String)
        linkFile = linkPath.Replace("\", "/")
        If File.Exists(linkFile) Then
            For Each line As String In File.ReadAllLines(linkFile)
                Dim cut As Integer = line.IndexOf("="c)
                Dim field As Reflection.PropertyInfo = If(cut > 0, GetType(WshShortcut).GetProperty(line.Substring(0, cut)), Nothing)
                If field IsNot Nothing Then field.SetValue(Me, Convert.ChangeType(line.Substring(cut + 1), field.PropertyType))
            Next
        End If
    End Sub

    Public Sub Save()
        File.WriteAllLines(linkFile, GetType(WshShortcut).GetProperties().Select(Function(p) p.Name & "=" & CStr(p.GetValue(Me))))
    End Sub
End Class
