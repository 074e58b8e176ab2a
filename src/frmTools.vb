''' <summary>
''' Lets the user pick which maintenance tools to run: selecting a row checks it, and each check
''' change sets or clears one of three shared flags that runTools in jaldedextools reads. OK only
''' closes the form, leaving the flags as the list last set them.
''' </summary>
Public Class frmTools

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub lvwTools_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwTools.SelectedIndexChanged
        If lvwTools.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            ' Selecting only ever checks a row; unchecking is done through the checkbox.
            lvwTools.SelectedItems(0).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Rows are matched by exact text, so renaming one stops its flag changing.
    ''' </summary>
    Private Sub lvwTools_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvwTools.ItemChecked
        ' handles a checked items of the tools
        If e.Item.Text = "Registry Backup" And e.Item.Checked = True Then
            RegistryCheck = True
        ElseIf e.Item.Text = "Registry Backup" And e.Item.Checked = False Then
            RegistryCheck = False
        End If

        If e.Item.Text = "Windows Hosts File" And e.Item.Checked = True Then
            WinHostsCheck = True
        ElseIf e.Item.Text = "Windows Hosts File" And e.Item.Checked = False Then
            WinHostsCheck = False
        End If

        If e.Item.Text = "Windows Proxy Reset" And e.Item.Checked = True Then
            ProxySettingsResetCheck = True
        ElseIf e.Item.Text = "Windows Proxy Reset" And e.Item.Checked = False Then
            ProxySettingsResetCheck = False
        End If
    End Sub

End Class
