''' <summary>
''' Checks which scanners are present and shows the result in the UI. The portable check looks for
''' each bundled zip under Scanners, colours the missing rows red by a fixed row index, and sets the
''' global Installed flags that DownloadUpdateSignatures reads. The installed check looks under
''' Program Files for two resident scanners, and the AVG path it checks depends on OS bitness.
''' AddTasks builds a task tree from the user's Check and Run flags. Both ListViews must list their
''' rows in the order these indexes assume.
''' </summary>
Public Class jaldedexconfig


    ''' <summary>
    ''' Rows 0 to 9 map to fixed scanners, so the list needs at least 10 items or an
    ''' ArgumentOutOfRangeException is thrown. Only missing rows are recoloured, and a row found
    ''' present keeps whatever colour it already had.
    ''' </summary>
    Public Sub scannerChecksPortable(ByVal lvwApps As System.Windows.Forms.ListView)

        ' Build scanner portable listview
        If Not IO.File.Exists(Application.StartupPath & "\Scanners\Asquared\a2cmd.zip") Then
            lvwApps.Items(0).BackColor = Color.Red
            AsquaredInstalled = False
        Else
            AsquaredInstalled = True
        End If

        If Not IO.File.Exists(Application.StartupPath & "\Scanners\ClamWin\ClamWin.zip") Then
            lvwApps.Items(1).BackColor = Color.Red
            ClamWinInstalled = False
        Else
            ClamWinInstalled = True
        End If

        If Not IO.File.Exists(Application.StartupPath & "\Scanners\TrendMicro\sysclean.zip") Then
            lvwApps.Items(2).BackColor = Color.Red
            TrendMicroInstalled = False
        Else
            TrendMicroInstalled = True
        End If

        If Not IO.File.Exists(Application.StartupPath & "\Scanners\VIPRE\VIPRE.zip") Then
            lvwApps.Items(3).BackColor = Color.Red
            VIPREInstalled = False
        Else
            VIPREInstalled = True
        End If

        If Not IO.File.Exists(Application.StartupPath & "\Scanners\Sophos\SAV32CLI.zip") Then
            lvwApps.Items(4).BackColor = Color.Red
            SophosInstalled = False
        Else
            SophosInstalled = True
        End If


        If Not IO.File.Exists(Application.StartupPath & "\Scanners\Panda\pavcl.zip") Then
            lvwApps.Items(5).BackColor = Color.Red
            PandaInstalled = False
        Else
            PandaInstalled = True
        End If

        If Not IO.File.Exists(Application.StartupPath & "\Scanners\AviraAntivir\scancl.zip") Then
            lvwApps.Items(6).BackColor = Color.Red
            AviraInstalled = False
        Else
            AviraInstalled = True
        End If

        If Not IO.File.Exists(Application.StartupPath & "\Scanners\Vba32\vba32.zip") Then
            lvwApps.Items(7).BackColor = Color.Red
            Vba32Installed = False
        Else
            Vba32Installed = True
        End If

        If Not IO.File.Exists(Application.StartupPath & "\Scanners\VirusBuster\VirusBuster.zip") Then
            lvwApps.Items(8).BackColor = Color.Red
            VirusBusterInstalled = False
        Else
            VirusBusterInstalled = True
        End If

        If Not IO.File.Exists(Application.StartupPath & "\Scanners\SpybotSD\SpybotSD.zip") Then
            lvwApps.Items(9).BackColor = Color.Red
            SpybotInstalled = False
        Else
            SpybotInstalled = True
        End If


    End Sub

    Public Sub scannerChecksInstalled(ByVal lvwApps As System.Windows.Forms.ListView)

        ' A jaldedex instance is created only to ask Is64BitOperatingSystem.
        Dim processAutomater As jaldedex = New jaldedex
        Select Case processAutomater.Is64BitOperatingSystem
            Case False
                If Not IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\AVG\AVG10\avgscanx.exe") Then
                    lvwApps.Items(0).BackColor = Color.Red
                    AVGInstalled = False
                Else

                    ' Unlike the portable check, a present row is set back to White, so a row
                    ' marked red by an earlier run clears.
                    lvwApps.Items(0).BackColor = Color.White
                    AVGInstalled = True
                End If
            Case True
                ' On 64-bit the text " (x86)" is added to the folder path, so "C:\Program Files"
                ' becomes "C:\Program Files (x86)\AVG\AVG10\avgscana.exe". The executable looked
                ' for differs from the 32-bit branch.
                If Not IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & " (x86)\AVG\AVG10\avgscana.exe") Then
                    lvwApps.Items(0).BackColor = Color.Red
                    AVGInstalled = False
                Else

                    lvwApps.Items(0).BackColor = Color.White
                    AVGInstalled = True
                End If
        End Select

        ' Row 1 is checked at one fixed path, whatever the OS bitness.
        If Not IO.File.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Microsoft Security Client\Antimalware\MpCmdRun.exe") Then
            lvwApps.Items(1).BackColor = Color.Red
            MSSEInstalled = False
        Else

            MSSEInstalled = True
        End If

    End Sub

    ''' <summary>
    ''' Children are found by index as Nodes(0) and Nodes(0).Nodes(0). Scanner entries therefore
    ''' depend on "AVERT Scanners" being the root's first child, which holds because it is added
    ''' before any other branch.
    ''' </summary>
    Public Sub AddTasks(ByVal tvwTasks As System.Windows.Forms.TreeView)

        tvwTasks.Nodes.Add("Automation Tasks")

        ' if Scanning Option is checked
        If RunScans = True Then

            tvwTasks.Nodes(0).Nodes.Add("AVERT Scanners")

            If AsquaredCheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("Asquared")
            End If

            If ClamWinCheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("ClamWin")
            End If

            If TrendMicroCheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("Trend Micro")
            End If

            If VIPRECheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("VIPRE")
            End If

            If SophosCheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("Sophos")
            End If

            If PandaCheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("Panda")
            End If

            If AviraAntivirCheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("Avira Antivir")
            End If

            If Vba32Check = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("Vba32")
            End If

            If VirusBusterCheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("Virus Buster")
            End If

            If SpybotCheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("Spybot Search & Destroy")
            End If


            If AVGCheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("AVG")
            End If
            If MSSECheck = True Then
                tvwTasks.Nodes(0).Nodes(0).Nodes.Add("Microsoft Security Essentials")
            End If


        End If

        'if Temporary Option is checked
        If RunTemps = True Then

            ' CCleaner, Registry Backup and OS Cleanup become siblings of the scanner branch, in
            ' that order. When RunScans is False, whichever of them is added first becomes
            ' Nodes(0).Nodes(0).
            tvwTasks.Nodes(0).Nodes.Add("CCleaner")

        End If

        'if Registry Option is checked
        If RegistryCheck = True Then

            tvwTasks.Nodes(0).Nodes.Add("Registry Backup")

        End If

        'if Cleanup Option is checked
        If RunCleanup = True Then

            tvwTasks.Nodes(0).Nodes.Add("OS Cleanup")

        End If

        ' ExpandAll opens every level, so each selected scanner shows without a click.
        tvwTasks.ExpandAll()

    End Sub

End Class
