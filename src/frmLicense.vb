Imports Microsoft.Win32

''' <summary>
''' The licence agreement the startup shows with ShowDialog. I Agree returns OK and I Decline
''' Cancel; either way the choice is stored as License, "1" or "0", under HKCU\SOFTWARE\AVERT\2_2,
''' where the startup reads it on the next start.
''' </summary>
Public Class frmLicense

    Private Sub frmLicense_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Dim licenseRegistryNodeCurrentUser As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\AVERT\2_2")
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            licenseRegistryNodeCurrentUser.SetValue("License", "1")
        Else
            licenseRegistryNodeCurrentUser.SetValue("License", "0")
        End If
        licenseRegistryNodeCurrentUser.Close()
    End Sub

End Class
