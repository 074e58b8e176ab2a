Imports System.IO
Imports System.Text
Imports Microsoft.Win32


Public Class ralvelintools


    Public Sub fixSystemTools()

        Try

            ' A missing key or value leaves nothing to remove.
            Using getRegKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", True)
                ' The key is opened writable (True), which DeleteValue needs. A denied open or
                ' delete throws and shows the error box instead of success.
                If getRegKey IsNot Nothing Then getRegKey.DeleteValue("DisableTaskMgr", False)
            End Using
            MessageBox.Show("Success!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

    ''' <summary>
    ''' Picks a hosts template from the OSVersion string and overwrites the hosts file under the
    ''' machine-level windir. The XP template keeps only an IPv4 localhost entry, Vista adds the
    ''' IPv6 loopback, and Windows 7 comments both out. Any write failure, such as missing rights,
    ''' reaches the catch and shows its message.
    ''' </summary>
    Public Sub resetWinHosts()

        Try

            Select Case OSVersion()
                Case "Windows XP"

                    Dim sBuilder As New StringBuilder()
                    ' Each Append followed by AppendLine gives the same text as one AppendLine
                    ' with that string.
                    sBuilder.Append("# Copyright (c) 1993-1999 Microsoft Corp.")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("# This is a sample HOSTS file used by Microsoft TCP/IP for Windows.")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("# This file contains the mappings of IP addresses to host names. Each")
                    sBuilder.AppendLine()
                    sBuilder.Append("# entry should be kept on an individual line. The IP address should")
                    sBuilder.AppendLine()
                    sBuilder.Append("# be placed in the first column followed by the corresponding host name.")
                    sBuilder.AppendLine()
                    sBuilder.Append("# The IP address and the host name should be separated by at least one")
                    sBuilder.AppendLine()
                    sBuilder.Append("# space.")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("# Additionally, comments (such as these) may be inserted on individual")
                    sBuilder.AppendLine()
                    sBuilder.Append("# lines or following the machine name denoted by a '#' symbol.")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("# For example:")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("#      102.54.94.97     rhino.acme.com          # source server")
                    sBuilder.AppendLine()
                    sBuilder.Append("#       38.25.63.10     x.acme.com              # x client host")
                    sBuilder.AppendLine()
                    ' The second AppendLine leaves a blank line before the localhost entry.
                    sBuilder.AppendLine()
                    sBuilder.Append("127.0.0.1       localhost")

                    ' This StreamWriter constructor creates the file or truncates it, and writes
                    ' UTF-8 without a byte order mark. WriteLine writes the builder's text and
                    ' adds one final line break.
                    Dim osWrite As New StreamWriter(Environment.GetEnvironmentVariable("windir", EnvironmentVariableTarget.Machine) & "\System32\Drivers\etc\hosts")
                    osWrite.WriteLine(sBuilder)
                    osWrite.Close()

                Case "Windows Vista"

                    Dim sBuilder As New StringBuilder()
                    sBuilder.Append("# Copyright (c) 1993-2006 Microsoft Corp.")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("# This is a sample HOSTS file used by Microsoft TCP/IP for Windows.")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("# This file contains the mappings of IP addresses to host names. Each")
                    sBuilder.AppendLine()
                    sBuilder.Append("# entry should be kept on an individual line. The IP address should")
                    sBuilder.AppendLine()
                    sBuilder.Append("# be placed in the first column followed by the corresponding host name.")
                    sBuilder.AppendLine()
                    sBuilder.Append("# The IP address and the host name should be separated by at least one")
                    sBuilder.AppendLine()
                    sBuilder.Append("# space.")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("# Additionally, comments (such as these) may be inserted on individual")
                    sBuilder.AppendLine()
                    sBuilder.Append("# lines or following the machine name denoted by a '#' symbol.")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("# For example:")
                    sBuilder.AppendLine()
                    sBuilder.Append("#")
                    sBuilder.AppendLine()
                    sBuilder.Append("#      102.54.94.97     rhino.acme.com          # source server")
                    sBuilder.AppendLine()
                    sBuilder.Append("#       38.25.63.10     x.acme.com              # x client host")
                    sBuilder.AppendLine()
                    sBuilder.AppendLine()
                    sBuilder.Append("127.0.0.1       localhost")
                    sBuilder.AppendLine()
                    ' Vista adds the IPv6 loopback entry alongside the IPv4 one.
                    sBuilder.Append("::1             localhost")

                    Dim osWrite As New StreamWriter(Environment.GetEnvironmentVariable("windir", EnvironmentVariableTarget.Machine) & "\System32\Drivers\etc\hosts")
                    osWrite.WriteLine(sBuilder)
                    osWrite.Close()

                Case "Windows 7"

                    Dim sBuilder As New StringBuilder()
                    sBuilder.AppendLine("# Copyright (c) 1993-2006 Microsoft Corp.")
                    sBuilder.AppendLine("#")
                    sBuilder.AppendLine("# This is a sample HOSTS file used by Microsoft TCP/IP for Windows.")
                    sBuilder.AppendLine("#")
                    sBuilder.AppendLine("# This file contains the mappings of IP addresses to host names. Each")
                    sBuilder.AppendLine("# entry should be kept on an individual line. The IP address should")
                    sBuilder.AppendLine("# be placed in the first column followed by the corresponding host name.")
                    sBuilder.AppendLine("# The IP address and the host name should be separated by at least one")
                    sBuilder.AppendLine("# space.")
                    sBuilder.AppendLine("#")
                    sBuilder.AppendLine("# Additionally, comments (such as these) may be inserted on individual")
                    sBuilder.AppendLine("# lines or following the machine name denoted by a '#' symbol.")
                    sBuilder.AppendLine("#")
                    sBuilder.AppendLine("# For example:")
                    sBuilder.AppendLine("#")
                    sBuilder.AppendLine("#      102.54.94.97     rhino.acme.com          # source server")
                    sBuilder.Append("#       38.25.63.10     x.acme.com              # x client host")
                    sBuilder.AppendLine()
                    sBuilder.AppendLine()
                    ' Every localhost line in this template starts with #, so the written file has
                    ' no active entries.
                    sBuilder.AppendLine("# localhost name resolution is handle within DNS itself.")
                    sBuilder.AppendLine("#       127.0.0.1       localhost")
                    sBuilder.Append("#       ::1             localhost")

                    Dim osWrite As New StreamWriter(Environment.GetEnvironmentVariable("windir", EnvironmentVariableTarget.Machine) & "\System32\Drivers\etc\hosts")
                    osWrite.WriteLine(sBuilder)
                    osWrite.Close()

                Case Else
                    ' Nothing is written, so no success is shown.
                    Throw New PlatformNotSupportedException("AVERT does not know the hosts file of " & OSVersion() & ", so it was not reset.")

            End Select

            ' Reached only after one of the three known templates was written, because any other
            ' OS throws first.
            MessageBox.Show("Success!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Writes three values under the current user's Internet Settings key. For DWord kind, SetValue
    ''' converts the strings "1" and "0" to the numbers 1 and 0. ProxyServer is stored as an empty
    ''' string, and ProxyEnable 0 turns the proxy off.
    ''' </summary>
    Public Sub proxyReset()

        Dim LMproxyen, LMproxysrv As String
        LMproxyen = "0"
        LMproxysrv = ""

        Try
            Dim objRegistryKey As Microsoft.Win32.RegistryKey
            objRegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Internet Settings", True)

            If Not objRegistryKey Is Nothing Then
                objRegistryKey.SetValue("MigrateProxy", "1", RegistryValueKind.DWord)
                objRegistryKey.SetValue("ProxyEnable", LMproxyen, RegistryValueKind.DWord)
                objRegistryKey.SetValue("ProxyServer", LMproxysrv, RegistryValueKind.String)
                objRegistryKey.Close()
            End If

            MessageBox.Show("Success!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Maps Platform and the version numbers to a name, and any pair not listed stays "Unknown".
    ''' For example, Win32NT 6.1 gives "Windows 7" and 6.2 gives "Unknown". resetWinHosts matches
    ''' only the XP, Vista and Windows 7 names.
    ''' </summary>
    Private Function OSVersion() As String

        Dim osVer = "Unknown"

        Select Case Environment.OSVersion.Platform
            Case PlatformID.Win32S
                osVer = "Windows 3.1"
            Case PlatformID.Win32Windows

                Select Case Environment.OSVersion.Version.Minor
                    Case 0
                        osVer = "Windows 95"
                    Case 10
                        ' Minor version 10 is split by build: build 2222 gives the Second Edition
                        ' name, and any other build gives plain Windows 98.
                        If Environment.OSVersion.Version.Build = 2222 Then
                            osVer = "Windows 98 Second Edition"
                        Else
                            osVer = "Windows 98"
                        End If

                    Case 90
                        osVer = "Windows ME"
                End Select
                Exit Select
            Case PlatformID.Win32NT

                Select Case Environment.OSVersion.Version.Major
                    Case 3
                        osVer = "Windows NT 3.51"
                    Case 4
                        osVer = "Windows NT 4.0"
                    Case 5

                        Select Case Environment.OSVersion.Version.Minor
                            Case 0
                                osVer = "Windows 2000"
                            Case 1
                                osVer = "Windows XP"
                            Case 2
                                osVer = "Windows 2003"
                        End Select

                    Case 6

                        ' Under major version 6, only minors 0 and 1 are named; every higher minor
                        ' keeps "Unknown".
                        Select Case Environment.OSVersion.Version.Minor
                            Case 0
                                osVer = "Windows Vista"
                            Case 1
                                osVer = "Windows 7"
                        End Select

                End Select

            Case PlatformID.WinCE
                osVer = "Windows CE"
                Exit Select
            Case PlatformID.Unix
                osVer = "Unix"
        End Select

        Return osVer

    End Function

End Class
