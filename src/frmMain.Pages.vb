Imports System.IO
Imports System.Net

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Automation Config"

    ''' <summary>
    ''' Setting bxScans to index 1 raises bxScans_SelectedIndexChanged when the index differs from
    ''' the designer's, so the form opens with the case 1 preset: four scanners ticked and "3-4
    ''' hours" shown. The other three boxes start on their first entry. The config object then fills
    ''' both scanner lists, the portable list first and then the installed list.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = Text + " v2.2 (Free)"
        bxScans.SelectedIndex = 1
        bxCCleaner.SelectedIndex = 0
        bxRegistry.SelectedIndex = 0
        bxCleanup.SelectedIndex = 0
        Dim config As New jaldedexconfig
        config.scannerChecksPortable(lvwApps)
        config.scannerChecksInstalled(lvwAppsInstalled)
    End Sub

    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click
        ' These four flags are the shared ones that the CheckedChanged handlers below keep in step
        ' with chkTemps, chkScans, chkRegistry and chkCleanup. With all four False, nothing runs
        ' and no page changes.
        If RunTemps = False And RunScans = False And RegistryCheck = False And RunCleanup = False Then
            MessageBox.Show("Please select a task to begin.", "No Task Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Custom (bxScans index 3) sets IsCustomScansChosen and turns this button into Next.
            ' It leads to wizard page 2, where each scanner is chosen by hand, rather than
            ' starting the run.
            If IsCustomScansChosen = True Then
                ' Columns 2 to 6 of both lists get header images 12 to 16 from the lists' image
                ' list, the same index for the same column in each list.
                lvwApps.Columns(2).ImageIndex = 12
                lvwApps.Columns(3).ImageIndex = 13
                lvwApps.Columns(4).ImageIndex = 14
                lvwApps.Columns(5).ImageIndex = 15
                lvwApps.Columns(6).ImageIndex = 16

                lvwAppsInstalled.Columns(2).ImageIndex = 12
                lvwAppsInstalled.Columns(3).ImageIndex = 13
                lvwAppsInstalled.Columns(4).ImageIndex = 14
                lvwAppsInstalled.Columns(5).ImageIndex = 15
                lvwAppsInstalled.Columns(6).ImageIndex = 16

                ' Page 2 is the custom-scan page. btnBack returns to page 0, and btnScan2 on that
                ' page starts the run.
                AvertWizard.SelectedIndex = 2

                'get automation drive
                For Each d As DriveInfo In My.Computer.FileSystem.Drives
                    ' CD drives are skipped. The first other drive whose root holds
                    ' AVERT_Device.tag fills txtTaggedDrive; d.Name is a root such as "E:\", so
                    ' the test path becomes "E:\AVERT_Device.tag". If no drive matches, the text
                    ' box keeps its earlier value.
                    If d.DriveType <> DriveType.CDRom Then
                        If System.IO.File.Exists(d.Name & "AVERT_Device.tag") Then
                            txtTaggedDrive.Text = d.Name
                            Exit For
                        End If
                    End If
                Next
            Else
                Dim q As Integer
                ' MessageBox.Show returns a DialogResult, which is stored here as an Integer and
                ' compared with DialogResult.Yes below. Any other answer leaves the form as it is.
                q = MessageBox.Show("Are you sure you want to run the automation process with the selected configurations?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                Select Case q
                    Case DialogResult.Yes
                        Me.Hide()

                        ' When cleanup is the only task ticked, the automation form is skipped.
                        ' The report opens straight away with equal start and end times and an
                        ' automation time of "N/A". This test reads the checkboxes themselves, not
                        ' the Run flags.
                        If chkScans.Checked = False And chkTemps.Checked = False And chkRegistry.Checked = False And chkCleanup.Checked = True Then
                            StartDateTime = DateTime.Now.ToString
                            EndDateTime = DateTime.Now.ToString
                            AutomationTime = "N/A"

                            Dim frm As New frmReport
                            frm.Show()
                        Else
                            Dim frm As New frmAutomation
                            frm.Show()
                        End If
                End Select
            End If
        End If
    End Sub

    Private Sub btnScan2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan2.Click
        ' The placeholder compared here includes the quote marks. A drive is treated as untagged
        ' only while the box reads exactly "<No drive tagged>" with quotes, e.g. as left when the
        ' drive scan in btnScan_Click found no tag file.
        If chkTagDrive.Checked = True And txtTaggedDrive.Text = Chr(34) + "<No drive tagged>" + Chr(34) Then
            MessageBox.Show("You can't choose " & Chr(34) & "Tag Drive" & Chr(34) & " and not tag a drive silly!", "No drive tagged", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim p As Integer
            p = MessageBox.Show("Are you sure you want to run the automation process with the selected configurations?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            Select Case p
                Case DialogResult.Yes
                    ' The tagged drive text is copied into the shared tagged_drive value before
                    ' the form hides, so frmAutomation can read it.
                    tagged_drive = txtTaggedDrive.Text
                    Me.Hide()
                    Dim frm As New frmAutomation
                    frm.Show()
            End Select
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        AvertWizard.SelectedIndex = 0
    End Sub

    Private Sub bxScans_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bxScans.SelectedIndexChanged
        ' Each preset ticks rows by position in lvwApps (indexes 0 to 9) and lvwAppsInstalled (0
        ' and 1), so both lists must hold that many rows. Setting Checked raises ItemChecked,
        ' which sets the same flags by row text; the direct assignments here set them as well.
        ' Case 0 ticks rows 0, 1, 2, 4, 5 and 9, case 1 ticks 0, 1, 2 and 9, and case 2 ticks 0, 1
        ' and 9.
        Select Case bxScans.SelectedIndex
            Case 0
                'check the scanners
                lvwApps.Items(0).Checked = True
                btnThoroughA2.Checked = True
                AsquaredCheck = True

                lvwApps.Items(1).Checked = True
                btnThoroughClamWin.Checked = True
                ClamWinCheck = True

                lvwApps.Items(2).Checked = True
                btnThoroughTrend.Checked = True
                TrendMicroCheck = True

                ' The Thorough preset leaves rows 3, 6, 7 and 8 unticked, along with both
                ' installed scanners.
                lvwApps.Items(3).Checked = False
                VIPRECheck = False

                lvwApps.Items(4).Checked = True
                btnThoroughSophos.Checked = True
                SophosCheck = True

                lvwApps.Items(5).Checked = True
                btnThoroughPanda.Checked = True
                PandaCheck = True

                lvwApps.Items(6).Checked = False
                AviraAntivirCheck = False

                lvwApps.Items(7).Checked = False
                Vba32Check = False

                lvwApps.Items(8).Checked = False
                VirusBusterCheck = False

                lvwApps.Items(9).Checked = True
                btnThoroughSpybot.Checked = True
                SpybotCheck = True

                'uncheck other scanners
                lvwAppsInstalled.Items(0).Checked = False
                AVGCheck = False

                lvwAppsInstalled.Items(1).Checked = False
                MSSECheck = False

                lblAvertScansTime.Text = "10-18 hours"
                IsCustomScansChosen = False
                btnScan.Text = "&Start"
                btnScan.Image = My.Resources.start
                AVGCheck = False

            Case 1
                'check the scanners
                lvwApps.Items(0).Checked = True
                ' Choosing a depth button fires its CheckedChanged handler, which writes that
                ' depth into the row's mode column.
                btnMinA2.Checked = True
                AsquaredCheck = True

                lvwApps.Items(1).Checked = True
                btnMinClamWin.Checked = True
                ClamWinCheck = True

                lvwApps.Items(2).Checked = True
                btnBlendedTrend.Checked = True
                TrendMicroCheck = True

                lvwApps.Items(9).Checked = True
                btnBlendedSpybot.Checked = True
                SpybotCheck = True

                'uncheck other scanners
                lvwApps.Items(3).Checked = False
                VIPRECheck = False

                lvwApps.Items(4).Checked = False
                SophosCheck = False

                lvwApps.Items(5).Checked = False
                PandaCheck = False

                lvwApps.Items(6).Checked = False
                AviraAntivirCheck = False

                lvwApps.Items(7).Checked = False
                Vba32Check = False

                lvwApps.Items(8).Checked = False
                VirusBusterCheck = False

                lvwAppsInstalled.Items(0).Checked = False
                AVGCheck = False

                lvwAppsInstalled.Items(1).Checked = False
                MSSECheck = False

                lblAvertScansTime.Text = "3-4 hours"
                IsCustomScansChosen = False
                btnScan.Text = "&Start"
                btnScan.Image = My.Resources.start
            Case 2
                'check the scanners
                lvwApps.Items(0).Checked = True
                btnMinA2.Checked = True
                AsquaredCheck = True
                lvwApps.Items(1).Checked = True
                btnMinClamWin.Checked = True
                ClamWinCheck = True

                'uncheck other scanners
                lvwApps.Items(2).Checked = False
                TrendMicroCheck = False
                lvwApps.Items(3).Checked = False
                VIPRECheck = False
                lvwApps.Items(4).Checked = False
                SophosCheck = False
                lvwApps.Items(5).Checked = False
                PandaCheck = False
                lvwApps.Items(6).Checked = False
                AviraAntivirCheck = False
                lvwApps.Items(7).Checked = False
                Vba32Check = False
                lvwApps.Items(8).Checked = False
                VirusBusterCheck = False

                lvwApps.Items(9).Checked = True
                btnMinimalSpybot.Checked = True
                SpybotCheck = True

                lvwAppsInstalled.Items(0).Checked = False
                btnThoroughAVG.Checked = False
                AVGCheck = False
                lvwAppsInstalled.Items(1).Checked = False
                MSSECheck = False

                lblAvertScansTime.Text = "0.5-1 hours"
                IsCustomScansChosen = False
                btnScan.Text = "&Start"
                btnScan.Image = My.Resources.start
            ' Custom changes no ticks or depths. It only switches btnScan to Next, so the choice
            ' is made on page 2.
            Case 3
                lblAvertScansTime.Text = "n/a"
                IsCustomScansChosen = True
                btnScan.Text = "&Next"
                btnScan.Image = My.Resources._next
        End Select
    End Sub

#End Region

#Region "Top navigation click events"
    Private Sub picScans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picScans.Click, lblScan.Click
        AvertWizard.SelectedIndex = 0
        ' Each top-navigation handler picks a wizard page and makes its own label bold while the
        ' others go regular. A new Font is built from the current one because a Font's style
        ' cannot be changed in place.
        lblScan.Font = New System.Drawing.Font(lblScan.Font, FontStyle.Bold)
        lblReports.Font = New System.Drawing.Font(lblReports.Font, FontStyle.Regular)
        lblART.Font = New System.Drawing.Font(lblART.Font, FontStyle.Regular)
        lblTools.Font = New System.Drawing.Font(lblTools.Font, FontStyle.Regular)
    End Sub

    Private Sub picReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picReports.Click, lblReports.Click
        AvertWizard.SelectedIndex = 1
        lblReports.Font = New System.Drawing.Font(lblReports.Font, FontStyle.Bold)
        lblScan.Font = New System.Drawing.Font(lblScan.Font, FontStyle.Regular)
        lblART.Font = New System.Drawing.Font(lblART.Font, FontStyle.Regular)
        lblTools.Font = New System.Drawing.Font(lblTools.Font, FontStyle.Regular)

        ' The list is rebuilt on every visit, so reports written since the last visit appear.
        bxReports.Items.Clear()

        ' Reports are the files in AVERT\Logs under the local application-data folder. Only file
        ' names are listed, and a missing folder leaves the list empty, e.g. the label then reads
        ' "Select Report (0)".
        Dim directory As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Logs")
        If directory.Exists = True Then
            For Each file As IO.FileInfo In directory.GetFiles
                bxReports.Items.Add(file.Name)
            Next
        End If

        lblSelectaReport.Text = "Select Report (" & bxReports.Items.Count & ")"
    End Sub

    Private Sub picTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTools.Click, picTools.Click
        ' Page 3 holds the tools, whose own sub-pages are switched by showTool on AvertWizard1.
        ' Page 2 is reached only through btnScan.
        AvertWizard.SelectedIndex = 3
        lblTools.Font = New System.Drawing.Font(lblTools.Font, FontStyle.Bold)
        lblReports.Font = New System.Drawing.Font(lblReports.Font, FontStyle.Regular)
        lblScan.Font = New System.Drawing.Font(lblScan.Font, FontStyle.Regular)
        lblART.Font = New System.Drawing.Font(lblART.Font, FontStyle.Regular)
    End Sub

    Private Sub picHelpConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHelpConfig.Click
        ' Both dialogs are shown modally through their default form instances.
        frmHelpConfig.ShowDialog()
    End Sub

    Private Sub picGear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGear.Click
        frmSettings.ShowDialog()
    End Sub

#End Region

#Region "Reports"
    Private Sub bxReports_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bxReports.SelectedIndexChanged
        Dim report As New ralvelinreport
        ' The selected file name, not a full path, is passed on together with the labels, list and
        ' text box that readReport fills. gatherLogs then fills lvwLogs and also receives the
        ' report box.
        report.readReport(bxReports.Text, lblStartDateTime, lblEndDateTime, lblAutomationTime, lvwScanners, rtbSettings)
        logs.gatherLogs(lvwLogs, bxReports)
    End Sub

    Private Sub lvwLogs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwLogs.SelectedIndexChanged
        If lvwLogs.SelectedItems.Count <> 0 Then
            ' The selected row's Tag is read as a file path, and the whole file is shown. With no
            ' selection, for example while the selection is being replaced, the text is left as it
            ' was.
            rtbLogs.Text = File.ReadAllText(lvwLogs.SelectedItems(0).Tag.ToString)
        End If
    End Sub
#End Region

#Region "Checked and unchecked events"
    Private Sub chkScans_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkScans.CheckedChanged
        Select Case chkScans.Checked
            Case False
                RunScans = False
                bxScans.Enabled = False
                chkRemoveInfections.Enabled = False
                lblAvertScansTime.Enabled = False
                ' Unticking scans also resets the preset to index 1. That reruns the case 1 preset
                ' and changes the scanner ticks even though scans are now off.
                bxScans.SelectedIndex = 1
            Case True
                RunScans = True
                bxScans.Enabled = True
                chkRemoveInfections.Enabled = True
                lblAvertScansTime.Enabled = True
        End Select
    End Sub
    Private Sub chkTemps_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTemps.CheckedChanged
        Select Case chkTemps.Checked
            Case False
                RunTemps = False
                bxCCleaner.Enabled = False
                lblCCleanerTime.Enabled = False
            Case True
                RunTemps = True
                bxCCleaner.Enabled = True
                lblCCleanerTime.Enabled = True
        End Select
    End Sub
    Private Sub chkTools_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRegistry.CheckedChanged
        Select Case chkRegistry.Checked
            Case False
                RegistryCheck = False
                bxRegistry.Enabled = False
                lblRegistryTime.Enabled = False
            Case True
                RegistryCheck = True
                bxRegistry.Enabled = True
                lblRegistryTime.Enabled = True
        End Select
    End Sub
    Private Sub chkCleanup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCleanup.CheckedChanged
        Select Case chkCleanup.Checked
            Case False
                RunCleanup = False
                bxCleanup.Enabled = False
                lblOSCleanup.Enabled = False
            Case True
                RunCleanup = True
                bxCleanup.Enabled = True
                lblOSCleanup.Enabled = True
        End Select
    End Sub
    Private Sub chkRemoveInfections_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoveInfections.CheckedChanged
        ' These four handlers copy a checkbox straight into a shared flag. Only chkTagDrive also
        ' enables another control.
        Removals = chkRemoveInfections.Checked
    End Sub
    Private Sub chkUpdates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpdates.CheckedChanged
        DownloadUpdateSignatures = chkUpdates.Checked
    End Sub
    Private Sub chkTagDrive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTagDrive.CheckedChanged
        TaggedDriveSignatures = chkTagDrive.Checked
        bxTaggedDrive.Enabled = chkTagDrive.Checked
    End Sub
    Private Sub chkLocalDirectories_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLocalDirectories.CheckedChanged
        LocalDirectoriesSignatures = chkLocalDirectories.Checked
    End Sub
#End Region

#Region "Update"

    Private Sub picUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUpdate.Click
        Dim processAutomater As New jaldedex

        'Check our Internet connection
        If processAutomater.IsConnectionAvailable = False Then
            MessageBox.Show("An internet connection could not be established! Please check the connection and try again.", "AVERT Internet Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Read the text file from our server
        Try
            Using Client As New WebClient
                ' The version file is saved next to the program and replaces any copy already
                ' there. Any download failure shows its message and ends the check.
                Client.DownloadFile("Http://updates.example/Update/2_2/free/update.txt", Application.StartupPath & "\update.txt")
            End Using
        Catch ex As Exception
            MessageBox.Show("The update information could not be downloaded. Please try again later." & Environment.NewLine & Environment.NewLine & ex.Message, "AVERT Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        'Store the value of it in the variable
        Using ReadFile As New StreamReader(Application.StartupPath & "\update.txt")
            ' The first line is converted to an Integer on assignment, so it must hold a whole
            ' number. E.g. "23" is greater than currentVersion 22 and leads to the update prompt,
            ' while "22" leads to the up-to-date message.
            newVersion = ReadFile.ReadLine
        End Using

        'Check current update value to server update value
        If newVersion > currentVersion Then
            'It's greater than our current version, so ask the user if they want to download it
            Dim c As DialogResult
            c = MessageBox.Show("An update for AVERT is available." & Environment.NewLine & Environment.NewLine & "Would you like to update now?", "Update", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

            Select Case c
                Case DialogResult.Yes
                    'Start the update process
                    Using StartSetup As New Process
                        ' The updater runs from Utilities\Update under the startup folder. It is
                        ' given "/u, " followed by the full path of AVERT.exe and ",/free" as one
                        ' argument string. Disposing the Process object releases only the handle,
                        ' not the started updater.
                        StartSetup.StartInfo.WorkingDirectory = Application.StartupPath & "\Utilities\Update"
                        StartSetup.StartInfo.Arguments = "/u, " + Application.StartupPath + "\AVERT.exe,/free"
                        StartSetup.StartInfo.FileName = "update.exe"
                        StartSetup.Start()
                    End Using

                    'Close this program so the update can install
                    Me.Close()
            End Select

        Else
            MessageBox.Show("AVERT is up to date", "Update", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

        'Now delete the update version text file that was downloaded from the server as we're done with it
        Try
            ' Deletion is attempted once the version check has run, whether the answer was Yes, No
            ' or up to date. A failure to delete is ignored.
            IO.File.Delete(Application.StartupPath & "\update.txt")
        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "Tools navigation"
    Private Sub lblFixes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFixes.Click, pnFixes.Click
        ' Tool pages are 0 Fixes, 1 ART, 2 Startup and 3 ASU on AvertWizard1, the same order
        ' showTool uses for its labels.
        showTool(0, lblFixes)
    End Sub

    Private Sub lblART_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblART.Click, pnART.Click
        showTool(1, lblART)
        ' Each backup file becomes a row with image 0, and its Tag holds the full path. lblDelete
        ' and btnImport read that Tag later.
        lvwReg.Items.Clear()
        Dim directory As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Registry")
        If directory.Exists = True Then
            For Each file As IO.FileInfo In directory.GetFiles
                Dim item As New ListViewItem(file.Name, 0)
                item.Tag = file.FullName
                lvwReg.Items.Add(item)
            Next
        End If
    End Sub

    Private Sub lblStartup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartup.Click, pnStartup.Click
        showTool(2, lblStartup)
        ' A new startup loader is made on each visit and bound to the list and image list before
        ' loading. btnCommit uses the instance made here.
        StartUpLoad = New ralvelin_startup
        StartUpLoad.Init(lvwStartupItems, imgStartup)
        StartUpLoad.Load()
    End Sub

    Private Sub lblASU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblASU.Click, pnASU.Click
        showTool(3, lblASU)
    End Sub

    ''' <summary>Shows a page of the Tools wizard; its label turns bold and the other three regular.</summary>
    Private Sub showTool(ByVal page As Integer, ByVal chosen As Label)
        ' The label array fixes which four labels take part; a new tool label has to be added to
        ' it to switch style.
        AvertWizard1.SelectedIndex = page
        For Each toolLabel As Label In New Label() {lblFixes, lblART, lblStartup, lblASU}
            toolLabel.Font = New System.Drawing.Font(toolLabel.Font, CType(IIf(toolLabel Is chosen, FontStyle.Bold, FontStyle.Regular), FontStyle))
        Next
    End Sub
#End Region

#Region "Fixes"
    Private Sub lblFix_SysTools_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lblFix_SysTools.LinkClicked
        Dim tools As New ralvelintools
        tools.fixSystemTools()
    End Sub

    Private Sub lblFix_WinHosts_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lblFix_WinHosts.LinkClicked
        Dim tools As New ralvelintools
        tools.resetWinHosts()
    End Sub

    Private Sub lblFix_Proxy_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lblFix_Proxy.LinkClicked
        Dim tools As New ralvelintools
        tools.proxyReset()
    End Sub
#End Region

#Region "Startup"
    Private Sub btnCommit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommit.Click
        ' Changes are applied first and then reloaded, so the list shows the state after Apply.
        StartUpLoad.Apply()
        StartUpLoad.Load()
    End Sub
#End Region

#Region "ASU"
    Private Sub btnBrowseDirASU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseDirASU.Click
        If fbd.ShowDialog() = DialogResult.OK Then
            txtUpdateDirASU.Text = fbd.SelectedPath
        End If
    End Sub

    Private Sub lblTagDriveASU_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lblTagDriveASU.LinkClicked
        frmTagDrive.ShowDialog()
    End Sub

    Private Sub btnDownloadSigsTagged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadSigsTagged.Click
        If chkTaggedDriveASU.Checked = True Then
            ' With the tagged drive chosen, the folder is the drive text joined directly to the
            ' subfolder text, e.g. "E:\" and "Sigs" give "E:\Sigs". The subfolder text therefore
            ' needs no leading separator.
            asu.downloadToDirectory = txtTaggedDriveASU.Text & txtTaggedDriveSubfolderASU.Text
        Else
            asu.downloadToDirectory = txtUpdateDirASU.Text
        End If
        ' The task list is emptied before the downloads start, because asu_ProcessStarted adds a
        ' row for each process.
        lvwTasks.Items.Clear()
        asu.downloadSignatures()
    End Sub

    ''' <summary>Both ASU events arrive on process threads, so they are handed to this form's thread.</summary>
    Private Sub asu_ProcessStarted(ByVal sender As Object, ByVal e As MessageEventArgs) Handles asu.ProcessStarted
        ' Invoke calls this same method again on the form's thread, where InvokeRequired is False
        ' and the else branch adds the row.
        If Me.InvokeRequired Then
            Me.Invoke(New EventHandler(Of MessageEventArgs)(AddressOf asu_ProcessStarted), sender, e)
        Else
            lvwTasks.Items.Add(e.Message)
        End If
    End Sub

    Private Sub asu_AllProcessesCompleted(ByVal sender As Object, ByVal e As EventArgs) Handles asu.AllProcessesCompleted
        If Me.InvokeRequired Then
            Me.Invoke(New EventHandler(AddressOf asu_AllProcessesCompleted), sender, e)
        Else
            MessageBox.Show("The signature downloads are done.", "ASU", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region "ART"
    Private Sub lblDelete_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lblDelete.LinkClicked
        If MessageBox.Show("Are you sure you want to delete all registry backups?", "ART", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            ' Each row's Tag is the full path stored by lblART_Click, so only the files listed are
            ' deleted.
            For Each item As ListViewItem In lvwReg.Items
                IO.File.Delete(item.Tag.ToString)
            Next
            lvwReg.Items.Clear()
        End If
    End Sub

    Private Sub updateUI()
        ' Import calls this from its worker thread, and Invoke runs the same method again on the
        ' form's thread. There the form is re-enabled and the title rebuilt; with currentVersion
        ' 22 it reads "AVERT v22".
        If Me.InvokeRequired Then
            Dim d As New MethodInvoker(AddressOf updateUI)
            Me.Invoke(d)
        Else
            Me.Enabled = True
            Text = "AVERT v" & currentVersion.ToString
        End If
    End Sub

    Private Sub Import()
        Try
            Using RegistryImport As New Process
                RegistryImport.StartInfo.FileName = "regedit.exe"
                ' The /s switch makes regedit import without asking. The path is wrapped in quotes
                ' so a path with spaces stays one argument. WaitForExit blocks only this worker
                ' thread, which keeps the window responsive while it stays disabled.
                RegistryImport.StartInfo.Arguments = "/s """ & path & """"
                RegistryImport.Start()
                RegistryImport.WaitForExit()
            End Using
            MessageBox.Show("Registry import was successful! You'll need to restart your PC.", "ART", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("An error occurred when trying to import the registry backup:" & Environment.NewLine & Environment.NewLine & ex.Message, "ART", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' updateUI runs after both success and failure, so the form is always re-enabled once the
        ' import ends.
        Call updateUI()
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim answer As Integer
        If lvwReg.SelectedItems.Count = 0 Then
            MessageBox.Show("No registry file chosen!", "Invalid Selection", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            answer = MessageBox.Show("Are you sure you'd like to import this registry backup?" & Environment.NewLine & Environment.NewLine & "AVERT will be inaccesible until finished", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            Select Case answer
                Case DialogResult.Yes
                    ' The path field carries the chosen file to Import, so it is set before the
                    ' thread starts.
                    path = lvwReg.SelectedItems(0).Tag.ToString
                    ' The form stays disabled and its title ends in " - Please wait..." until
                    ' updateUI runs at the end of Import.
                    Me.Enabled = False
                    Text = Text & " - Please wait..."
                    Dim importThread As New Threading.Thread(AddressOf Import)
                    importThread.Start()
            End Select
        End If
    End Sub
#End Region

End Class
