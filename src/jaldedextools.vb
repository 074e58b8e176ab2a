' Runs the maintenance steps picked in frmTools. runTools reads the three shared flags and, in a
' fixed order, exports the whole registry, rewrites the hosts file and clears the current user's
' proxy setting. Each step first puts its own icon, title and description into the controls passed
' in, then does its work on the calling thread. The registry export waits for regedit to exit, the
' hosts step picks a template by the version OSVersion reports, and the proxy step writes three
' values under Internet Settings. Only the hosts step catches errors, recording its outcome in
' winHostsFileAction.
Imports System.IO
Imports Microsoft.Win32

Public Class jaldedextools

    ''' <summary>
    ''' Steps share the same icon and labels, so afterwards these show the last step that ran; with
    ''' no flag set they are left untouched. An exception from the registry or proxy step is not
    ''' caught here, so it reaches the caller and any later step is skipped.
    ''' </summary>
    Sub runTools(ByVal picIcon As PictureBox, ByVal lblTask As Label, ByVal lblDescription As Label)
        If RegistryCheck = True Then
            ' DateTime.Now.ToString follows the current culture, so the file name's shape varies
            ' by locale; replaceCharacters turns its slashes, colons and spaces into characters a
            ' file name can hold.
            exportRegistry(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Registry\" & replaceCharacters(DateTime.Now.ToString) & ".reg", picIcon, lblTask, lblDescription)
        End If

        If WinHostsCheck = True Then
            ' Any exception from the reset, including the PlatformNotSupportedException for an
            ' unlisted Windows version or a denied write to the hosts file, becomes the failure
            ' message; when the flag is off, winHostsFileAction keeps whatever it held before.
            Try
                resetHosts(picIcon, lblTask, lblDescription)
                winHostsFileAction = "Reset successful"
            Catch ex As Exception
                winHostsFileAction = "There was an error and the reset did not complete. Check your AV app."
            End Try
        End If

        If ProxySettingsResetCheck = True Then
            proxyReset(picIcon, lblTask, lblDescription)
        End If
    End Sub

    ''' <summary>
    ''' With a file path and no key name, regedit /e exports the entire registry; the path is
    ''' wrapped in quotes so spaces in it survive. WaitForExit blocks until regedit finishes, so the
    ''' hosts and proxy steps never start while the export is still running.
    ''' </summary>
    Private Sub exportIt(path As String)
        Using reg As New Process()
            reg.StartInfo.FileName = "regedit.exe"
            reg.StartInfo.Arguments = "/e """ & path & """"

            reg.Start()
            reg.WaitForExit()
        End Using
    End Sub

    ''' <summary>
    ''' The labels are set before the export starts, so they describe the step while regedit runs.
    ''' </summary>
    Private Sub exportRegistry(path As String, ByVal picIcon As PictureBox, ByVal lblTask As Label, ByVal lblDescription As Label)
        picIcon.Image = My.Resources.reg
        lblTask.Text = "Registry Export"
        lblDescription.Text = "AVERT is now exporting your registry for backup purposes"
        exportIt(path)
    End Sub

    ''' <summary>
    ''' Unlike the other step helpers this is public and has no handler, so its exceptions reach the
    ''' Try in runTools.
    ''' </summary>
    Sub resetHosts(ByVal picIcon As PictureBox, ByVal lblTask As Label, ByVal lblDescription As Label)
        picIcon.Image = My.Resources.blank_file
        lblTask.Text = "Windows Hosts File"
        lblDescription.Text = "AVERT is now resetting the Windows Hosts File to resolve any potential internet issues."

        resetWinHosts()
    End Sub

    ''' <summary>
    ''' Writes only when OSVersion returns XP, Vista or 7. Any other result, including "Unknown",
    ''' leaves the hosts file as it is and throws, so runTools reports the error.
    ''' </summary>
    Private Sub resetWinHosts()
        ' we handle separate versions here as each version of Windows treats Hosts file differently
        Dim winVersion As String = OSVersion()
        ' Each template line is added with Append then AppendLine, giving a line break after each;
        ' the final entry has no line break of its own because WriteLine adds one. XP gets only
        ' the IPv4 loopback entry.
        If winVersion = "Windows XP" Then
            Dim strBuild As New System.Text.StringBuilder
            strBuild.Append("# Copyright (c) 1993-1999 Microsoft Corp.")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("# This is a sample HOSTS file used by Microsoft TCP/IP for Windows.")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("# This file contains the mappings of IP addresses to host names. Each")
            strBuild.AppendLine()
            strBuild.Append("# entry should be kept on an individual line. The IP address should")
            strBuild.AppendLine()
            strBuild.Append("# be placed in the first column followed by the corresponding host name.")
            strBuild.AppendLine()
            strBuild.Append("# The IP address and the host name should be separated by at least one")
            strBuild.AppendLine()
            strBuild.Append("# space.")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("# Additionally, comments (such as these) may be inserted on individual")
            strBuild.AppendLine()
            strBuild.Append("# lines or following the machine name denoted by a '#' symbol.")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("# For example:")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("#      102.54.94.97     rhino.acme.com          # source server")
            strBuild.AppendLine()
            strBuild.Append("#       38.25.63.10     x.acme.com              # x client host")
            strBuild.AppendLine()
            ' The second AppendLine leaves a blank line between the sample comments and the active
            ' entry.
            strBuild.AppendLine()
            strBuild.Append("127.0.0.1       localhost")

            ' StreamWriter given only a path replaces the whole file and writes UTF-8; the windir
            ' value is read from the machine environment. Writing under System32 needs
            ' administrator rights, and a denial surfaces as an exception that runTools reports.
            Dim hostsWrite As New StreamWriter(Environment.GetEnvironmentVariable("windir", EnvironmentVariableTarget.Machine) & "\System32\Drivers\etc\hosts")
            hostsWrite.WriteLine(strBuild)
            hostsWrite.Close()

        ElseIf winVersion = "Windows Vista" Then
            Dim strBuild As New System.Text.StringBuilder
            strBuild.Append("# Copyright (c) 1993-2006 Microsoft Corp.")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("# This is a sample HOSTS file used by Microsoft TCP/IP for Windows.")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("# This file contains the mappings of IP addresses to host names. Each")
            strBuild.AppendLine()
            strBuild.Append("# entry should be kept on an individual line. The IP address should")
            strBuild.AppendLine()
            strBuild.Append("# be placed in the first column followed by the corresponding host name.")
            strBuild.AppendLine()
            strBuild.Append("# The IP address and the host name should be separated by at least one")
            strBuild.AppendLine()
            strBuild.Append("# space.")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("# Additionally, comments (such as these) may be inserted on individual")
            strBuild.AppendLine()
            strBuild.Append("# lines or following the machine name denoted by a '#' symbol.")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("# For example:")
            strBuild.AppendLine()
            strBuild.Append("#")
            strBuild.AppendLine()
            strBuild.Append("#      102.54.94.97     rhino.acme.com          # source server")
            strBuild.AppendLine()
            strBuild.Append("#       38.25.63.10     x.acme.com              # x client host")
            strBuild.AppendLine()
            strBuild.AppendLine()
            strBuild.Append("127.0.0.1       localhost")
            strBuild.AppendLine()
            ' Vista's template adds the IPv6 loopback entry after the IPv4 one.
            strBuild.Append("::1             localhost")

            Dim hostsWrite As New StreamWriter(Environment.GetEnvironmentVariable("windir", EnvironmentVariableTarget.Machine) & "\System32\Drivers\etc\hosts")
            hostsWrite.WriteLine(strBuild)
            hostsWrite.Close()

        ElseIf winVersion = "Windows 7" Then
            Dim strBuild As New System.Text.StringBuilder
            strBuild.AppendLine("# Copyright (c) 1993-2006 Microsoft Corp.")
            strBuild.AppendLine("#")
            strBuild.AppendLine("# This is a sample HOSTS file used by Microsoft TCP/IP for Windows.")
            strBuild.AppendLine("#")
            strBuild.AppendLine("# This file contains the mappings of IP addresses to host names. Each")
            strBuild.AppendLine("# entry should be kept on an individual line. The IP address should")
            strBuild.AppendLine("# be placed in the first column followed by the corresponding host name.")
            strBuild.AppendLine("# The IP address and the host name should be separated by at least one")
            strBuild.AppendLine("# space.")
            strBuild.AppendLine("#")
            strBuild.AppendLine("# Additionally, comments (such as these) may be inserted on individual")
            strBuild.AppendLine("# lines or following the machine name denoted by a '#' symbol.")
            strBuild.AppendLine("#")
            strBuild.AppendLine("# For example:")
            strBuild.AppendLine("#")
            strBuild.AppendLine("#      102.54.94.97     rhino.acme.com          # source server")
            strBuild.Append("#       38.25.63.10     x.acme.com              # x client host")
            strBuild.AppendLine()
            strBuild.AppendLine()
            ' For Windows 7 both loopback entries are written commented out, so the written file
            ' maps no names at all.
            strBuild.AppendLine("# localhost name resolution is handle within DNS itself.")
            strBuild.AppendLine("#       127.0.0.1       localhost")
            strBuild.Append("#       ::1             localhost")

            Dim hostsWrite As New StreamWriter(Environment.GetEnvironmentVariable("windir", EnvironmentVariableTarget.Machine) & "\System32\Drivers\etc\hosts")
            hostsWrite.WriteLine(strBuild)
            hostsWrite.Close()

        Else
            ' Nothing is written, so runTools reports the error rather than a reset.
            Throw New PlatformNotSupportedException("AVERT does not know the hosts file of " & winVersion & ", so it was not reset.")
        End If
    End Sub

    ''' <summary>
    ''' A missing key is skipped silently, with no error. The string values are stored as DWORDs, so
    ''' ProxyEnable becomes 0 and turns the manual proxy off, ProxyServer is emptied, and
    ''' MigrateProxy is set to 1.
    ''' </summary>
    Private Sub proxyResetIt()
        Dim inetProxyKey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion" _
                                                                          & "\Internet Settings", True)
        If inetProxyKey IsNot Nothing Then
            inetProxyKey.SetValue("MigrateProxy", "1", RegistryValueKind.DWord)
            inetProxyKey.SetValue("ProxyEnable", "0", RegistryValueKind.DWord)
            inetProxyKey.SetValue("ProxyServer", "", RegistryValueKind.String)
            inetProxyKey.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sets the controls first, as the other steps do, then clears the proxy for the current user
    ''' only, since the key is under HKEY_CURRENT_USER.
    ''' </summary>
    Private Sub proxyReset(ByVal picIcon As PictureBox, ByVal lblTask As Label, ByVal lblDescription As Label)
        picIcon.Image = My.Resources.blank_file
        lblTask.Text = "Windows Proxy Reset"
        lblDescription.Text = "AVERT is now resetting the Windows proxy to resolve any potential internet issues."

        proxyResetIt()
    End Sub

    ''' <summary>
    ''' Each Contains check only skips a Replace that would change nothing. For example, "1/2 3:4"
    ''' becomes "1-2_3.4".
    ''' </summary>
    Private Function replaceCharacters(ByVal s As String) As String
        If s.Contains("/") Then
            s = s.Replace("/", "-")
        End If
        If s.Contains(":") Then
            s = s.Replace(":", ".")
        End If
        If s.Contains(" ") Then
            s = s.Replace(" ", "_")
        End If

        Return s
    End Function

    ''' <summary>
    ''' Maps Platform and the version's major, minor and build numbers to a name, starting from
    ''' "Unknown". Any combination not listed keeps that value; for example, a Win32NT version of
    ''' 6.2 or 10.0 matches no inner case and returns "Unknown", which makes resetWinHosts throw.
    ''' </summary>
    Private Function OSVersion() As String
        Dim os As String = "Unknown"
        Select Case Environment.OSVersion.Platform
            Case PlatformID.Win32S
                os = "Windows 3.1"
            Case PlatformID.Win32Windows
                ' A Win32Windows minor other than 0, 10 or 90 leaves "Unknown".
                Select Case Environment.OSVersion.Version.Minor
                    Case 0
                        os = "Windows 95"
                    Case 10
                        ' Build 2222 is the only build told apart; every other minor-10 build is
                        ' reported as plain Windows 98.
                        Select Case Environment.OSVersion.Version.Build
                            Case 2222
                                os = "Windows 98 Second Edition"
                            Case Else
                                os = "Windows 98"
                        End Select
                    Case 90
                        os = "Windows ME"
                End Select
            Case PlatformID.Win32NT
                Select Case Environment.OSVersion.Version.Major
                    Case 3
                        os = "Windows NT 3.51"
                    Case 4
                        os = "Windows NT 4.0"
                    Case 5
                        Select Case Environment.OSVersion.Version.Minor
                            Case 0
                                os = "Windows 2000"
                            Case 1
                                os = "Windows XP"
                            Case 2
                                os = "Windows 2003"
                        End Select
                    Case 6
                        ' Only minors 0 and 1 are named under major 6; resetWinHosts accepts just
                        ' these two and XP.
                        Select Case Environment.OSVersion.Version.Minor
                            Case 0
                                os = "Windows Vista"
                            Case 1
                                os = "Windows 7"
                        End Select
                End Select
            Case PlatformID.WinCE
                os = "Windows CE"
            Case PlatformID.Unix
                os = "Unix"
        End Select
        Return os
    End Function
End Class
