' Runs at application startup to decide whether the program may continue. It maps the running
' operating system to a display name, checks whether the current user is an administrator, makes
' sure the application's key under HKEY_CURRENT_USER exists, and then reads its "License" value. A
' missing or "0" value shows the license dialog, and choosing Cancel there cancels startup.
' Non-administrators are first asked whether to continue, and answering No cancels startup.
' Systems other than XP, Vista or 7 only get a warning, and startup continues without the
' administrator or license checks.
Imports Microsoft.Win32

Namespace My
    Partial Class MyApplication

        ''' <summary>
        ''' Builds its result by assigning to the function name, so any platform or version without
        ''' a matching Case returns "Unknown". For example, Win32NT with major 6 and minor 2 matches
        ''' no inner Case and yields "Unknown". Startup compares this exact string.
        ''' </summary>
        Private Function OSVersion() As String
            'Creates a string to test against
            OSVersion = "Unknown"

            'Tests the operating system environment.
            Select Case Environment.OSVersion.Platform


                Case PlatformID.Win32S
                    OSVersion = "Windows 3.1"


                Case PlatformID.Win32Windows
                    ' The Win32Windows family is told apart by the minor version alone: 0, 10 and
                    ' 90 are the recognised values.
                    Select Case Environment.OSVersion.Version.Minor


                        Case 0
                            OSVersion = "Windows 95"


                        Case 10
                            If Environment.OSVersion.Version.Revision.ToString = "2222A" Then
                                OSVersion = "Windows 98 Second Edition"
                            Else
                                OSVersion = "Windows 98"
                            End If


                        Case 90
                            OSVersion = "Windows ME"


                    End Select


                Case PlatformID.Win32NT
                    ' NT versions are chosen by major version, then by minor version for majors 5
                    ' and 6. For example, 5.1 gives "Windows XP" and 6.1 gives "Windows 7".
                    Select Case Environment.OSVersion.Version.Major


                        Case 3
                            OSVersion = "Windows NT 3.51"


                        Case 4
                            OSVersion = "Windows NT 4.0"


                        Case 5
                            Select Case Environment.OSVersion.Version.Minor


                                Case 0
                                    OSVersion = "Windows 2000"


                                Case 1
                                    OSVersion = "Windows XP"


                                Case 2
                                    OSVersion = "Windows 2003"


                            End Select


                        Case 6
                            Select Case Environment.OSVersion.Version.Minor


                                Case 0
                                    OSVersion = "Windows Vista"

                                Case 1
                                    OSVersion = "Windows 7"

                            End Select


                    End Select


                Case PlatformID.WinCE
                    OSVersion = "Windows CE"


                Case PlatformID.Unix
                    OSVersion = "Unix"


            End Select
        End Function

        ''' <summary>
        ''' Returns True only when the current user is authenticated and is also in the role named
        ''' "Administrators". Every other case returns False.
        ''' </summary>
        Public Function isAdministrator() As Boolean
            Dim validAdmin As Boolean = False
            If My.User.IsAuthenticated Then
                If My.User.IsInRole("Administrators") Then
                    validAdmin = True
                End If
            End If

            Return validAdmin

        End Function

        ''' <summary>
        ''' Reads no license value. It only creates the key when OpenSubKey returns Nothing because
        ''' the key is missing. Startup calls it first so that the OpenSubKey call that follows
        ''' finds the key, instead of returning Nothing and failing on GetValue.
        ''' </summary>
        Private Sub HasLicenseBeenAgreedUpon()
            Dim licenseRegistryNodeCurrentUser As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\AVERT\2_2", True)

            If licenseRegistryNodeCurrentUser Is Nothing Then
                Registry.CurrentUser.CreateSubKey("SOFTWARE\AVERT\2_2", RegistryKeyPermissionCheck.Default)
            End If
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Or does not short-circuit, so OSVersion is evaluated three times. Only these three
            ' names enter the administrator and license checks.
            If OSVersion() = "Windows Vista" Or OSVersion() = "Windows XP" Or OSVersion() = "Windows 7" Then
                If isAdministrator() = True Then
                    'Program is launched with admin access
                    Call HasLicenseBeenAgreedUpon()

                    ' Reopened with write access. The key is expected to exist because
                    ' HasLicenseBeenAgreedUpon has just run.
                    Dim licenseResultCurrentUser As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\AVERT\2_2", True)

                    ' A missing "License" value shows the license dialog. OK lets startup go on,
                    ' Cancel sets e.Cancel so the application exits, and any other result
                    ' continues startup.
                    If licenseResultCurrentUser.GetValue("License") Is Nothing Then
                        Select Case frmLicense.ShowDialog
                            Case Windows.Forms.DialogResult.OK
                            Case Windows.Forms.DialogResult.Cancel
                                e.Cancel = True
                        End Select
                    Else
                        ' "1" continues silently and "0" shows the dialog again. Any other stored
                        ' value matches neither branch, so startup continues without a prompt.
                        If licenseResultCurrentUser.GetValue("License").ToString = "1" Then
                            'User agrees with the license agreement
                            'We can continue on with the startup process
                        ElseIf licenseResultCurrentUser.GetValue("License").ToString = "0" Then
                            'User disagrees with the license agreement
                            'Startup process cannot continue
                            Select Case frmLicense.ShowDialog
                                Case Windows.Forms.DialogResult.OK
                                Case Windows.Forms.DialogResult.Cancel
                                    e.Cancel = True
                            End Select
                        End If
                    End If
                Else
                    'Program is launched without admin access
                    Select Case MessageBox.Show("AVERT has detected that you are NOT an Administrator. AVERT must have admin access to perform most of its tasks." & _
                                                " You can still run all of the scans without issue, but without admin access, the additional tools might not work correctly." _
                                                & Environment.NewLine & Environment.NewLine & "Are you sure you want to continue?", "Admin Access", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                        ' When the user chooses to continue without administrator rights, the same
                        ' registry and license steps as in the administrator branch run here.
                        Case Windows.Forms.DialogResult.Yes
                            Call HasLicenseBeenAgreedUpon()

                            Dim licenseResultCurrentUser As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\AVERT\2_2", True)

                            If licenseResultCurrentUser.GetValue("License") Is Nothing Then
                                Select Case frmLicense.ShowDialog
                                    Case Windows.Forms.DialogResult.OK
                                    Case Windows.Forms.DialogResult.Cancel
                                        e.Cancel = True
                                End Select
                            Else
                                ' The same outcomes apply as in the administrator branch: "1"
                                ' proceeds, "0" re-prompts, and other values fall through.
                                If licenseResultCurrentUser.GetValue("License").ToString = "1" Then
                                    'User agrees with the license agreement
                                    'We can continue on with the startup process

                                ElseIf licenseResultCurrentUser.GetValue("License").ToString = "0" Then
                                    'User disagrees with the license agreement
                                    'Startup process cannot continue
                                    Select Case frmLicense.ShowDialog
                                        Case Windows.Forms.DialogResult.OK
                                        Case Windows.Forms.DialogResult.Cancel
                                            e.Cancel = True
                                    End Select
                                End If
                            End If
                        ' Declining to run without administrator rights cancels startup before any
                        ' license check takes place.
                        Case Windows.Forms.DialogResult.No
                            e.Cancel = True
                    End Select
                End If

            Else
                'Program is not being started on Windows XP, Vista or Windows 7
                'Inform user that the program is launching on an incompatible OS

                MessageBox.Show("AVERT only supports Windows XP, Vista, and Windows 7. You can still run it on this incompatible OS, " _
                                & "but it has not been tested.", "Incompatible OS", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End Sub

    End Class
End Namespace
