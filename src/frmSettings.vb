Imports System.Threading

Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        ' Ten rows of frmMain.lvwApps, indexes 0 to 9, must exist, or Items.Item throws. A red row
        ' sets its box to checked with black text. Any other colour clears the box and turns its
        ' text green. Row order is Asquared, ClamWin, TrendMicro, VIPRE, Sophos, Panda, Avira,
        ' Vba32, VirusBuster, Spybot, which is not the order Download uses.
        If frmMain.lvwApps.Items.Item(0).BackColor <> Color.Red Then
            chkAsquared.ForeColor = Color.Green
            ' Setting Checked raises CheckedChanged only when the value actually changes. If a box
            ' already holds the state set here, its handler does not run and its modVariables flag
            ' keeps whatever value it had before.
            chkAsquared.Checked = False
        Else
            chkAsquared.Checked = True
            chkAsquared.ForeColor = Color.Black
        End If

        If frmMain.lvwApps.Items.Item(1).BackColor <> Color.Red Then
            chkClamWin.Checked = False
            chkClamWin.ForeColor = Color.Green
        Else
            chkClamWin.Checked = True
            chkClamWin.ForeColor = Color.Black
        End If

        If frmMain.lvwApps.Items.Item(2).BackColor <> Color.Red Then
            chkTrendMicro.Checked = False
            chkTrendMicro.ForeColor = Color.Green
        Else
            chkTrendMicro.Checked = True
            chkTrendMicro.ForeColor = Color.Black
        End If

        If frmMain.lvwApps.Items.Item(3).BackColor <> Color.Red Then
            chkVIPRE.Checked = False
            chkVIPRE.ForeColor = Color.Green
        Else
            chkVIPRE.Checked = True
            chkVIPRE.ForeColor = Color.Black
        End If

        If frmMain.lvwApps.Items.Item(4).BackColor <> Color.Red Then
            chkSophos.Checked = False
            chkSophos.ForeColor = Color.Green
        Else
            chkSophos.Checked = True
            chkSophos.ForeColor = Color.Black
        End If

        If frmMain.lvwApps.Items.Item(5).BackColor <> Color.Red Then
            chkPanda.Checked = False
            chkPanda.ForeColor = Color.Green
        Else
            chkPanda.Checked = True
            chkPanda.ForeColor = Color.Black
        End If

        If frmMain.lvwApps.Items.Item(6).BackColor <> Color.Red Then
            chkAvira.Checked = False
            chkAvira.ForeColor = Color.Green
        Else
            chkAvira.Checked = True
            chkAvira.ForeColor = Color.Black
        End If

        If frmMain.lvwApps.Items.Item(7).BackColor <> Color.Red Then
            chkVba32.Checked = False
            chkVba32.ForeColor = Color.Green
        Else
            chkVba32.Checked = True
            chkVba32.ForeColor = Color.Black
        End If

        If frmMain.lvwApps.Items.Item(8).BackColor <> Color.Red Then
            chkVirusBuster.Checked = False
            chkVirusBuster.ForeColor = Color.Green
        Else
            chkVirusBuster.Checked = True
            chkVirusBuster.ForeColor = Color.Black
        End If

        If frmMain.lvwApps.Items.Item(9).BackColor <> Color.Red Then
            chkSpybot.Checked = False
            chkSpybot.ForeColor = Color.Green
        Else
            chkSpybot.Checked = True
            chkSpybot.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Download calls this from the worker thread, so the first pass goes to the Else branch only
    ''' when already on the UI thread. Otherwise it re-enters itself through Invoke. Invoke blocks
    ''' the worker until the message box is closed and the restart is requested.
    ''' </summary>
    Private Sub updateUI()
        If Me.InvokeRequired Then
            Dim x As MethodInvoker = New MethodInvoker(AddressOf updateUI)
            Me.Invoke(x)
        Else
            MessageBox.Show("Downloads are complete. AVERT will now restart." & Environment.NewLine & Environment.NewLine & "If there were any complications during the download, you may need to redownload the appropriate scanners", "AVERT Signatures", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Application.Restart shuts this instance down and starts a new one. The form is never
            ' re-enabled after btnDownload_Click disabled it.
            Application.Restart()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the background thread started by btnDownload_Click and reads the modVariables flags
    ''' that the CheckedChanged handlers set. The form is disabled, so no flag can change while this
    ''' runs. Each scanDL call blocks until its wget process exits, so downloads happen one after
    ''' another. With no flags set, it goes straight to updateUI and the restart.
    ''' </summary>
    Private Sub Download()

        If modVariables.DownloadAsquared = True Then
            ' Both the target path after -O and the URL are wrapped in doubled quotes so that a
            ' StartupPath containing spaces stays a single wget argument. -t 50 gives wget up to
            ' 50 attempts.
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\Asquared\a2cmd.zip"" ""https://downloads.example/Scanners/a2cmd.zip""")
        End If

        If modVariables.DownloadClamWin = True Then
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\ClamWin\ClamWin.zip"" ""https://downloads.example/Scanners/ClamWin.zip""")
        End If

        If modVariables.DownloadTrendMicro = True Then
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\TrendMicro\sysclean.zip"" ""https://downloads.example/Scanners/sysclean.zip""")
        End If

        If modVariables.DownloadSophos = True Then
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\Sophos\SAV32CLI.zip"" ""https://downloads.example/Scanners/SAV32CLI.zip""")
        End If

        If modVariables.DownloadPanda = True Then
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\Panda\pavcl.zip"" ""https://downloads.example/Scanners/pavcl.zip""")
        End If

        If modVariables.DownloadAvira = True Then
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\AviraAntivir\scancl.zip"" ""https://downloads.example/Scanners/scancl.zip""")
        End If

        If modVariables.DownloadVba32 = True Then
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\Vba32\vba32.zip"" ""https://downloads.example/Scanners/vba32.zip""")
        End If

        If modVariables.DownloadVirusBuster = True Then
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\VirusBuster\VirusBuster.zip"" ""https://downloads.example/Scanners/VirusBuster.zip""")
        End If

        If modVariables.DownloadSpybot = True Then
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\SpybotSD\SpybotSD.zip"" ""https://downloads.example/Scanners/SpybotSD.zip""")
        End If

        ' VIPRE is checked last here even though it is the fourth row in the load order, so its
        ' download comes after Spybot.
        If modVariables.DownloadVIPRE = True Then
            scanDL("-t 50 -r -O """ & Application.StartupPath & "\Scanners\VIPRE\VIPRE.zip"" ""https://downloads.example/Scanners/VIPRE.zip""")
        End If

        ' Reached only after every selected wget process has exited, whether or not it succeeded.
        updateUI()

    End Sub

    ''' <summary>
    ''' Starts wget with the given argument string from the Utilities\wget folder and waits for it
    ''' to finish. The exit code is not read, so a failed download is indistinguishable from a good
    ''' one to the caller.
    ''' </summary>
    Private Sub scanDL(ByVal args As String)

        Dim scannerDownload As New Process()
        scannerDownload.StartInfo.FileName = "wget.exe"
        scannerDownload.StartInfo.WorkingDirectory = Application.StartupPath & "\Utilities\wget"
        scannerDownload.StartInfo.Arguments = args
        scannerDownload.Start()
        ' WaitForExit keeps downloads sequential and makes Download's final updateUI wait for the
        ' last one. Because this runs on the worker thread, the UI thread is not blocked
        ' meanwhile.
        scannerDownload.WaitForExit()
        scannerDownload.Dispose()

    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click

        ' The local directories are created before the confirmation prompt, so they exist even
        ' when the user answers No.
        Dim processAutomater As New jaldedex
        processAutomater.CreateLocalDirectories()

        Dim result As DialogResult
        Dim dlThread As Thread

        result = MessageBox.Show("Are you sure you want to download and install the selected scanners?" & _
        Environment.NewLine & Environment.NewLine & "AVERT will be inaccessible during this time.", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        Select Case result
            Case Windows.Forms.DialogResult.Yes
                ' Disabling the whole form stops the checkboxes and bxScans from changing the
                ' modVariables flags while Download reads them on the other thread.
                Me.Enabled = False
                ' Download runs on its own thread so wget's blocking waits do not freeze the UI.
                ' The thread is not kept or joined, because updateUI ends the application with a
                ' restart.
                dlThread = New Thread(AddressOf Download)
                dlThread.Start()

            ' A YesNo box can only return Yes or No, so these other branches are never taken and
            ' all of them do nothing.
            Case Windows.Forms.DialogResult.Cancel
            Case Windows.Forms.DialogResult.Abort
            Case Windows.Forms.DialogResult.Retry
            Case Windows.Forms.DialogResult.Ignore
            Case Windows.Forms.DialogResult.No
        End Select

    End Sub


    ''' <summary>
    ''' Each CheckedChanged handler below copies its box's Checked value into the matching
    ''' modVariables flag. These flags are the only input Download uses to decide which scanners to
    ''' fetch. The handlers fire for user clicks and for programmatic changes made by
    ''' frmSettings_Load and bxScans alike.
    ''' </summary>
    Private Sub chkAsquared_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAsquared.CheckedChanged
        If chkAsquared.Checked = True Then
            modVariables.DownloadAsquared = True
        Else
            modVariables.DownloadAsquared = False
        End If
    End Sub

    Private Sub chkTrendMicro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTrendMicro.CheckedChanged
        If chkTrendMicro.Checked = True Then
            modVariables.DownloadTrendMicro = True
        Else
            modVariables.DownloadTrendMicro = False
        End If
    End Sub

    Private Sub chkClamWin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClamWin.CheckedChanged
        If chkClamWin.Checked = True Then
            modVariables.DownloadClamWin = True
        Else
            modVariables.DownloadClamWin = False
        End If
    End Sub

    Private Sub chkVIPRE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVIPRE.CheckedChanged
        If chkVIPRE.Checked = True Then
            modVariables.DownloadVIPRE = True
        Else
            modVariables.DownloadVIPRE = False
        End If
    End Sub

    Private Sub chkSophos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSophos.CheckedChanged
        If chkSophos.Checked = True Then
            modVariables.DownloadSophos = True
        Else
            modVariables.DownloadSophos = False
        End If
    End Sub

    Private Sub chkPanda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPanda.CheckedChanged
        If chkPanda.Checked = True Then
            modVariables.DownloadPanda = True
        Else
            modVariables.DownloadPanda = False
        End If
    End Sub

    Private Sub chkAvira_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAvira.CheckedChanged
        If chkAvira.Checked = True Then
            modVariables.DownloadAvira = True
        Else
            modVariables.DownloadAvira = False
        End If
    End Sub

    Private Sub chkVba32_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVba32.CheckedChanged
        If chkVba32.Checked = True Then
            modVariables.DownloadVba32 = True
        Else
            modVariables.DownloadVba32 = False
        End If
    End Sub

    Private Sub chkVirusBuster_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVirusBuster.CheckedChanged
        If chkVirusBuster.Checked = True Then
            modVariables.DownloadVirusBuster = True
        Else
            modVariables.DownloadVirusBuster = False
        End If
    End Sub

    Private Sub chkSpybot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpybot.CheckedChanged
        If chkSpybot.Checked = True Then
            modVariables.DownloadSpybot = True
        Else
            modVariables.DownloadSpybot = False
        End If
    End Sub


    Private Sub picHelpAvira_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHelpAvira.Click
        ' Opened modally, so the settings form waits until the help form is closed.
        frmHelpAvira.ShowDialog()
    End Sub

    ''' <summary>
    ''' Applies a preset selection of scanners. Every box is set explicitly in each branch, so the
    ''' preset replaces the previous choice rather than adding to it. Because each assignment that
    ''' changes a value raises CheckedChanged, the modVariables flags follow the preset
    ''' automatically. For example, index 1 leaves exactly Asquared, ClamWin, TrendMicro and Spybot
    ''' set to download.
    ''' </summary>
    Private Sub bxScans_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bxScans.SelectedIndexChanged

        ' Index 0 selects five scanners: Asquared, ClamWin, TrendMicro, Sophos and Panda.
        If bxScans.SelectedIndex = 0 Then
            chkAsquared.Checked = True
            chkClamWin.Checked = True
            chkTrendMicro.Checked = True
            chkSophos.Checked = True
            chkPanda.Checked = True
            chkAvira.Checked = False

            chkVba32.Checked = False
            chkVirusBuster.Checked = False
            chkSpybot.Checked = False
            chkVIPRE.Checked = False
        ElseIf bxScans.SelectedIndex = 1 Then
            chkAsquared.Checked = True
            chkClamWin.Checked = True
            chkTrendMicro.Checked = True
            chkSpybot.Checked = True

            chkSophos.Checked = False
            chkPanda.Checked = False
            chkAvira.Checked = False
            chkVba32.Checked = False
            chkVirusBuster.Checked = False
            chkVIPRE.Checked = False


        ElseIf bxScans.SelectedIndex = 2 Then
            chkAsquared.Checked = True
            chkClamWin.Checked = True
            chkSpybot.Checked = True

            chkVIPRE.Checked = False
            chkTrendMicro.Checked = False
            chkSophos.Checked = False
            chkPanda.Checked = False
            chkAvira.Checked = False
            chkVba32.Checked = False
            chkVirusBuster.Checked = False
        End If

    End Sub
End Class
