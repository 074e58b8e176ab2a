' Lists every non-CD drive with its total and free space and whether an AVERT_Device.tag marker
' file sits at its root, and lets the user create or delete that marker on selected drives.
' TagDrive rebuilds the list on load and on refresh. The tag, remove and selection handlers keep
' the second column ("Yes" or "No") and the two buttons in step without rescanning. When the form
' closes, the tag state is copied into frmMain's tagged-drive controls.
Imports System.IO

Public Class frmTagDrive

    ''' <summary>
    ''' Each level is the previous one divided by 1024 and rounded by CLng. The unit is KB if that
    ''' value is under 1024, else MB if the MB value is under 1024, else GB. For 5,000,000,000 bytes
    ''' this gives 4882812 KB, 4768 MB and 5 GB, so the result is "5 GB".
    ''' </summary>
    Private Function getSize(ByVal int As Double) As String
        Dim size As String
        Dim divK As Double = CLng(int / 1024)
        Dim divM As Double = CLng(divK / 1024)
        Dim divG As Double = CLng(divM / 1024)
        If divK >= 1024 Then
            If divM >= 1024 Then
                size = Math.Round(divG) & " GB"
            Else
                size = Math.Round(divM) & " MB"
            End If
        Else
            size = Math.Round(divK) & " KB"
        End If
        Return size
    End Function

    Private Sub TagDrive()
        lvwDrives.Items.Clear()
        For Each dd In My.Computer.FileSystem.Drives
            If Not dd.DriveType = IO.DriveType.CDRom Then
                Dim item As New ListViewItem
                item.Text = dd.Name
                ' Drive names are roots such as C:\, so appending the marker name gives its path
                ' at the root of the drive.
                If File.Exists(dd.Name & "AVERT_Device.tag") Then
                    item.SubItems.Add("Yes")
                Else
                    item.SubItems.Add("No")
                End If
                ' TotalSize and TotalFreeSpace throw on a drive that is not ready, such as an
                ' empty card reader. The error is ignored and the row is still added without its
                ' size columns.
                Try
                    item.SubItems.Add(getSize(dd.TotalSize))
                    item.SubItems.Add(getSize(dd.TotalFreeSpace))
                Catch ex As Exception

                End Try
                lvwDrives.Items.Add(item)
            End If
        Next
    End Sub

    Private Sub frmTagDrive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TagDrive()
    End Sub

    Private Sub btnRefreshList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshList.Click
        TagDrive()
    End Sub

    Private Sub btnTagDrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTagDrive.Click
        If lvwDrives.SelectedItems.Count > 0 Then
            For Each Item As ListViewItem In lvwDrives.Items
                If Item.Selected Then
                    Try
                        Dim taggedFile As StreamWriter
                        ' Opening a StreamWriter creates an empty marker or truncates an existing
                        ' one. The immediate Close releases the file so it can be deleted later.
                        taggedFile = New StreamWriter(Item.Text & "AVERT_Device.tag")
                        taggedFile.Close()
                        Item.SubItems(1).Text = "Yes"
                        MessageBox.Show("Successfully tagged drive " & Item.Text, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.btnTagDrive.Enabled = False
                        Me.btnRemoveTag.Enabled = True
                    Catch ex As Exception
                        MessageBox.Show("Error tagging drive", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If
            Next
        Else
            MessageBox.Show("Select a drive!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub lvwDrives_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwDrives.SelectedIndexChanged
        ' Each selected row sets the buttons in turn, so the last selected row decides. With
        ' nothing selected, the buttons keep their state.
        For Each Item As ListViewItem In lvwDrives.Items
            If Item.Selected Then
                If Item.SubItems(1).Text = "Yes" Then
                    Me.btnTagDrive.Enabled = False
                    Me.btnRemoveTag.Enabled = True
                ElseIf Item.SubItems(1).Text = "No" Then
                    Me.btnTagDrive.Enabled = True
                    Me.btnRemoveTag.Enabled = False
                End If
            End If
        Next
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnRemoveTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveTag.Click
        If lvwDrives.SelectedItems.Count > 0 Then
            For Each Item As ListViewItem In lvwDrives.Items
                If Item.Selected Then
                    Try
                        ' File.Delete raises no error when the marker is absent, so an untagged
                        ' drive still reports success.
                        File.Delete(Item.Text & "AVERT_Device.tag")
                        Item.SubItems(1).Text = "No"
                        MessageBox.Show("Successfully removed tag from drive " & Item.Text, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.btnTagDrive.Enabled = True
                        Me.btnRemoveTag.Enabled = False
                    Catch ex As Exception
                        MessageBox.Show("Error removing tag", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End Try
                End If
            Next
        Else
            MessageBox.Show("Select a drive!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmTagDrive_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The first "Yes" row fills and enables frmMain's tagged-drive controls and ends the loop.
        ' Each "No" row before it writes placeholder text, which includes the quote marks, and
        ' disables those controls. Placeholders therefore stay only when no row is "Yes", and an
        ' empty list changes nothing.
        For Each Item As ListViewItem In lvwDrives.Items
            If Item.SubItems(1).Text = "Yes" Then
                frmMain.txtTaggedDrive.Text = Item.Text
                frmMain.txtTaggedDriveASU.Text = Item.Text
                frmMain.txtTaggedDriveASU.Enabled = True
                frmMain.chkTaggedDriveASU.Enabled = True
                frmMain.txtTaggedDriveSubfolderASU.Enabled = True
                frmMain.chkTaggedDriveASU.Checked = True
                Exit For
            Else
                frmMain.txtTaggedDrive.Text = """<No drive tagged>"""
                frmMain.txtTaggedDriveASU.Text = """<Insert Tagged Drive>"""
                frmMain.txtTaggedDriveASU.Enabled = False
                frmMain.chkTaggedDriveASU.Enabled = False
                frmMain.txtTaggedDriveSubfolderASU.Enabled = False
                frmMain.chkFolderASU.Checked = True
            End If
        Next
    End Sub

End Class
