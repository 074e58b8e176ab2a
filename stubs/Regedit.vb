Imports Microsoft.Win32
Imports System.Text

''' <summary>
''' Stand-in for regedit.exe over Mono's registry store: /e FILE writes the keys and values of
''' HKEY_CURRENT_USER and HKEY_LOCAL_MACHINE to FILE as .reg text; /s FILE writes the keys and
''' values of a .reg file into the store.
''' </summary>
Module Regedit
    ''' <summary>
    ''' Unlike regedit.exe, which exports every root key when /e is given no key, this stub exports
    ''' only HKEY_CURRENT_USER and HKEY_LOCAL_MACHINE. A key named as a third argument is ignored
    ''' here, while regedit exports just that key.
    ''' </summary>
    Function Run(ByVal args As String()) As Integer
        Dim regFile As String = args(1).Replace("\", "/")
        Select Case args(0).ToLower()
            Case "/e"
                Using writer As New StreamWriter(regFile, False, Encoding.Unicode)
                    writer.WriteLine("Windows Registry Editor Version 5.00")
                    ExportKey(writer, Registry.CurrentUser, "HKEY_CURRENT_USER")
                    ExportKey(writer, Registry.LocalMachine, "HKEY_LOCAL_MACHINE")
                End Using
            Case "/s"
                Import(regFile)
            ' Any switch other than /e or /s returns 1 here, whereas regedit.exe also imports a
            ' file named without a switch.
            Case Else
                Return 1
        End Select
        Return 0
    End Function

    Private Sub ExportKey(ByVal writer As StreamWriter, ByVal key As RegistryKey, ByVal keyPath As String)
        writer.WriteLine()
        writer.WriteLine("[" & keyPath & "]")
        For Each name As String In key.GetValueNames()
            writer.WriteLine(If(name = "", "@", Quote(name)) & "=" & ValueText(key, name))
        Next
        For Each subName As String In key.GetSubKeyNames()
            Using subKey As RegistryKey = key.OpenSubKey(subName)
                If subKey IsNot Nothing Then ExportKey(writer, subKey, keyPath & "\" & subName)
            End Using
        Next
    End Sub

    Private Function ValueText(ByVal key As RegistryKey, ByVal name As String) As String
        Dim value As Object = key.GetValue(name, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames)
        Select Case key.GetValueKind(name)
            Case RegistryValueKind.String
                Return Quote(CStr(value))
            Case RegistryValueKind.DWord
                Return "dword:" & BitConverter.ToUInt32(BitConverter.GetBytes(CInt(value)), 0).ToString("x8")
            Case RegistryValueKind.QWord
                Return HexText("hex(b):", BitConverter.GetBytes(CLng(value)))
            Case RegistryValueKind.ExpandString
                Return HexText("hex(2):", Encoding.Unicode.GetBytes(CStr(value) & vbNullChar))
            Case RegistryValueKind.MultiString
                Return HexText("hex(7):", Encoding.Unicode.GetBytes(String.Join(vbNullChar, CType(value, String())) & vbNullChar & vbNullChar))
            Case Else
                Return HexText("hex:", CType(value, Byte()))
        End Select
    End Function

    Private Function Quote(ByVal s As String) As String
        Return """" & s.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

    Private Function HexText(ByVal prefix As String, ByVal bytes As Byte()) As String
        Return prefix & String.Join(",", bytes.Select(Function(b) b.ToString("x2")))
    End Function

    Private Sub Import(ByVal regFile As String)
        Dim key As RegistryKey = Nothing
        ' Hex data ending in ",\" goes on in the next line.
        Dim text As String = File.ReadAllText(regFile).Replace(vbCr, "").Replace(",\" & vbLf, ",")
        For Each rawLine As String In text.Split(ControlChars.Lf)
            Dim line As String = rawLine.Trim()
            If line.StartsWith("[-") Then
                Dim hive As RegistryKey = Nothing
                Dim subPath As String = SplitKey(line.Substring(2, line.Length - 3), hive)
                If hive IsNot Nothing Then hive.DeleteSubKeyTree(subPath, False)
                key = Nothing
            ElseIf line.StartsWith("[") Then
                Dim hive As RegistryKey = Nothing
                Dim subPath As String = SplitKey(line.Substring(1, line.Length - 2), hive)
                key = If(hive Is Nothing, Nothing, If(subPath = "", hive, hive.CreateSubKey(subPath)))
            ElseIf key IsNot Nothing AndAlso (line.StartsWith("@=") OrElse line.StartsWith("""")) Then
                Dim name As String = ""
                Dim data As String
                If line.StartsWith("@=") Then
                    data = line.Substring(2)
                Else
                    data = ReadQuoted(line, name)
                    data = data.Substring(data.IndexOf("="c) + 1)
                End If
                SetValue(key, name, data)
            End If
        Next
    End Sub

    ''' <summary>The key path below its hive; hive is set to the hive the path names.</summary>
    Private Function SplitKey(ByVal keyPath As String, ByRef hive As RegistryKey) As String
        Dim cut As Integer = keyPath.IndexOf("\"c)
        Dim hiveName As String = If(cut < 0, keyPath, keyPath.Substring(0, cut))
        Select Case hiveName
            Case "HKEY_CURRENT_USER" : hive = Registry.CurrentUser
            Case "HKEY_LOCAL_MACHINE" : hive = Registry.LocalMachine
            Case "HKEY_CLASSES_ROOT" : hive = Registry.ClassesRoot
            Case "HKEY_USERS" : hive = Registry.Users
        End Select
        Return If(cut < 0, "", keyPath.Substring(cut + 1))
    End Function

    ''' <summary>Reads the quoted string at the start of line into value; returns what follows.</summary>
    Private Function ReadQuoted(ByVal line As String, ByRef value As String) As String
        Dim result As New StringBuilder
        Dim i As Integer = 1
        While i < line.Length AndAlso line(i) <> """"c
            If line(i) = "\"c AndAlso i + 1 < line.Length Then i += 1
            result.Append(line(i))
            i += 1
        End While
        value = result.ToString()
        Return line.Substring(Math.Min(i + 1, line.Length))
    End Function

    Private Sub SetValue(ByVal key As RegistryKey, ByVal name As String, ByVal data As String)
        If data = "-" Then
            key.DeleteValue(name, False)
        ElseIf data.StartsWith("""") Then
            Dim value As String = Nothing
            ReadQuoted(data, value)
            key.SetValue(name, value, RegistryValueKind.String)
        ElseIf data.StartsWith("dword:") Then
            key.SetValue(name, BitConverter.ToInt32(BitConverter.GetBytes(Convert.ToUInt32(data.Substring(6), 16)), 0), RegistryValueKind.DWord)
        ElseIf data.StartsWith("hex") Then
            Dim kind As String = data.Substring(0, data.IndexOf(":"c))
            Dim hex As String = data.Substring(kind.Length + 1).Replace(" ", "")
            Dim bytes As Byte() = If(hex = "", New Byte() {}, hex.Split(","c).Select(Function(h) Convert.ToByte(h, 16)).ToArray())
            Select Case kind
                Case "hex(b)"
                    key.SetValue(name, BitConverter.ToInt64(bytes, 0), RegistryValueKind.QWord)
                Case "hex(2)"
                    key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(ChrW(0)), RegistryValueKind.ExpandString)
                Case "hex(7)"
                    key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(ChrW(0)).Split(ChrW(0)), RegistryValueKind.MultiString)
                Case Else
                    key.SetValue(name, bytes, RegistryValueKind.Binary)
            End Select
        End If
    End Sub
End Module
