Imports System.IO
Imports System.Net

''' <summary>
''' The automation engine. Automate queues the tasks chosen in modVariables as processes and runs
''' them one after another, as jaldedex_asu runs its queue: ProcessStarted names each program as it
''' starts and AllProcessesCompleted follows the last one. Both are raised on process threads.
''' </summary>
Public Class jaldedex
    ''' <summary>
    ''' Programs that have not started yet, in first-in-first-out order. Automate and the helpers it
    ''' passes this queue to add entries, and RunNextProcess removes them one at a time. So programs
    ''' run in the order they were added, and each starts only after the one before it has exited.
    ''' </summary>
    Public processQueue As New Queue(Of Process)
    Public Event ProcessStarted As EventHandler(Of MessageEventArgs)
    Public Event AllProcessesCompleted As EventHandler

    ''' <summary>
    ''' Every path this class builds for extracted scanners, logs, registry exports and CCleaner
    ''' sits under this folder.
    ''' </summary>
    Private avertDirectory As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT"
    ''' <summary>
    ''' Stays empty until Automate sets it, and queueScans builds every log path from it. It ends in
    ''' a backslash so that names such as asquared.log can be appended directly.
    ''' </summary>
    Private logDirectory As String = String.Empty
    ''' <summary>
    ''' Used here only for replaceCharacters_logs, whose result names the log folder and the
    ''' registry export file.
    ''' </summary>
    Private reports As New ralvelinreport

    ''' <summary>
    ''' The folders automation and reports write into. Each scanner's folder is made before any
    ''' unzip has run, because jaldedex_updates writes into some of them while it queues.
    ''' </summary>
    Public Sub CreateDirectories()
        ' These are the folders that 7za extracts into (column 3 of unzipScanners), so Avira's
        ' folder is "Avira" while its download folder is "AviraAntivir". CreateDirectory does
        ' nothing for a folder that already exists, so this loop can run on every start.
        For Each folder As String In New String() {"Logs\IndividualLogs", "Registry", "Asquared", "ClamWin", "TrendMicro", "VIPRE", "Sophos", "Panda", "Avira", "Vba32", "VirusBuster", "SpybotSD", "CCleaner"}
            Directory.CreateDirectory(avertDirectory & "\" & folder)
        Next
    End Sub

    ''' <summary>
    ''' The Scanners folders beside the program that frmSettings downloads the scanners into.
    ''' </summary>
    Public Sub CreateLocalDirectories()
        ' These names match column 2 of unzipScanners, the folders whose zips get extracted.
        For Each folder As String In New String() {"Asquared", "ClamWin", "TrendMicro", "VIPRE", "Sophos", "Panda", "AviraAntivir", "Vba32", "VirusBuster", "SpybotSD"}
            Directory.CreateDirectory(Application.StartupPath & "\Scanners\" & folder)
        Next
    End Sub

    Public Function Is64BitOperatingSystem() As Boolean
        Return Environment.Is64BitOperatingSystem
    End Function

    ''' <summary>
    ''' True when the update server answers at all, even with an error page.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean
        ' A WebException that carries a Response means the server replied with an error status,
        ' such as 404, which still proves the connection works. Timeouts (15000 ms here) and
        ' failures to resolve or connect carry no Response and give False. Exceptions of other
        ' types are not caught here.
        Try
            Dim request As WebRequest = WebRequest.Create("http://updates.example/")
            request.Timeout = 15000
            request.GetResponse().Close()
            Return True
        Catch ex As WebException
            Return ex.Response IsNot Nothing
        End Try
    End Function

#Region "Automation"
    ''' <summary>
    ''' Queue order is the run order. Scanner zips are extracted first, then signature updates (from
    ''' the web, then from the tagged drive) are applied over the extracted files, then the scans
    ''' run, then CCleaner, then the registry export. Nothing starts until the final RunNextProcess
    ''' call.
    ''' </summary>
    Public Sub Automate()
        ' SystemDrive has no trailing backslash (for example C:), so one is added, and every
        ' scanner gets this root as its target.
        Dim scanDrive As String = Environment.GetEnvironmentVariable("SystemDrive") & "\"
        ' StartDateTime is read once here, so all logs of one run share one folder named after it.
        logDirectory = avertDirectory & "\Logs\IndividualLogs\" & reports.replaceCharacters_logs(StartDateTime) & "\"

        If RunScans = True Then
            unzipScanners()

            ' Whatever jaldedex_updates enqueues lands behind the 7za entries, so it runs only
            ' after extraction has finished.
            If DownloadUpdateSignatures = True Then
                Dim updates As New jaldedex_updates
                updates.DownloadUpdateSignatures(processQueue)
            End If

            ' The tagged drive is read when jaldedex_taggedhdd is built, so it is built here.
            If TaggedDriveSignatures = True Then
                Dim taggedhdd As New jaldedex_taggedhdd
                taggedhdd.UpdateViaTaggedDrive(processQueue)
            End If

            ' This is only reached when RunScans is set, so with scans off no unzips, updates or
            ' scans are queued.
            queueScans(quoted(scanDrive))
        End If

        If RunTemps = True Then
            ' The 64-bit or 32-bit CCleaner name is chosen by the operating system's bitness, not
            ' by this process's.
            processQueue.Enqueue(program(CStr(IIf(Is64BitOperatingSystem(), "ccleaner64", "ccleaner")), avertDirectory & "\CCleaner", "/AUTO"))
        End If

        If RegistryCheck = True Then
            ' Given a file and no key, regedit /e exports the whole registry. The file name comes
            ' from the time this line runs, so it differs from the StartDateTime name of the log
            ' folder.
            processQueue.Enqueue(program("regedit.exe", avertDirectory & "\Registry", "/e " & quoted(avertDirectory & "\Registry\" & reports.replaceCharacters_logs(DateTime.Now.ToString) & ".reg")))
        End If

        ' Returns as soon as the first program has started, and the rest follow from Exited
        ' events. With an empty queue, AllProcessesCompleted is raised at once on the calling
        ' thread.
        RunNextProcess()
    End Sub

    Private Sub unzipScanners()
        ' Each row holds the checked flag, the installed flag, the folder under Scanners beside
        ' the program that holds the zips, and the folder under avertDirectory to extract into.
        ' The flags are read when this array is built.
        Dim scanners(,) As Object = {{AsquaredCheck, AsquaredInstalled, "Asquared", "Asquared"}, {ClamWinCheck, ClamWinInstalled, "ClamWin", "ClamWin"},
                                     {TrendMicroCheck, TrendMicroInstalled, "TrendMicro", "TrendMicro"}, {VIPRECheck, VIPREInstalled, "VIPRE", "VIPRE"},
                                     {SophosCheck, SophosInstalled, "Sophos", "Sophos"}, {PandaCheck, PandaInstalled, "Panda", "Panda"},
                                     {AviraAntivirCheck, AviraInstalled, "AviraAntivir", "Avira"}, {Vba32Check, Vba32Installed, "Vba32", "Vba32"},
                                     {VirusBusterCheck, VirusBusterInstalled, "VirusBuster", "VirusBuster"}, {SpybotCheck, SpybotInstalled, "SpybotSD", "SpybotSD"}}
        For i As Integer = 0 To scanners.GetUpperBound(0)
            If scanners(i, 0) = True And scanners(i, 1) = True Then
                ' The wildcard takes every zip in the scanner's folder; -y answers yes to
                ' overwrite prompts, and -o takes its path with no space. For the Avira row, this
                ' extracts Scanners\AviraAntivir\*.zip into AVERT\Avira.
                processQueue.Enqueue(program("7za", Application.StartupPath & "\Utilities\7Zip", "x  -y " & quoted(Application.StartupPath & "\Scanners\" & scanners(i, 2) & "\*.zip") & " -o" & quoted(avertDirectory & "\" & scanners(i, 3))))
            End If
        Next
    End Sub

    ''' <summary>
    ''' One scan for each scanner that is checked and installed, with the switches of its mode and,
    ''' where it has one, its removal switch. Trend Micro and VIPRE log into their own folders.
    ''' </summary>
    Private Sub queueScans(ByVal drive As String)
        ' Each mode chain below takes the first flag that is true, in the order written, and adds
        ' no mode switches when none is set. The removal switch always comes after the mode
        ' switches, and drive arrives already quoted.
        If AsquaredCheck And AsquaredInstalled Then
            Dim args As String = "/f=" & drive & " /l=" & quoted(logDirectory & "asquared.log")
            If AsquaredThorough Then
                args &= " /deep /rk /m /t /a /n"
            ElseIf AsquaredBlended Then
                args &= " /rk /m /t /a"
            ElseIf AsquaredMin Then
                args &= " /m /t"
            End If
            If Removals Then args &= " /d"
            processQueue.Enqueue(program("A2cmd", avertDirectory & "\Asquared", args))
        End If

        If ClamWinCheck And ClamWinInstalled Then
            ' The database path points into the extracted ClamWin\db folder, and the program runs
            ' from ClamWin\bin. The drive is appended last, after every option.
            Dim args As String = "-r --database=" & quoted(avertDirectory & "\ClamWin\db") & " --log=" & quoted(logDirectory & "clamwin.log")
            If ClamWinThorough Then
                args &= " --detect-pua=yes --scan-archive=yes"
            ElseIf ClamWinBlended Then
                args &= " --scan-archive=yes"
            ElseIf ClamWinMin Then
                args &= " --scan-archive=no"
            End If
            If Removals Then args &= " --remove"
            processQueue.Enqueue(program("clamscan", avertDirectory & "\ClamWin\bin", args & " " & drive))
        End If

        If TrendMicroCheck And TrendMicroInstalled Then
            Dim args As String = "/silent /target=" & drive
            If TrendMicroMax Then
                args &= " /scan=full /allfiles"
            ElseIf TrendMicroThorough Then
                args &= " /scan=full"
            ElseIf TrendMicroBlended Then
                args &= " /scan=quick"
            End If
            If Removals Then args &= " /clean"
            processQueue.Enqueue(program("sysclean", avertDirectory & "\TrendMicro", args))
        End If

        ' VIPRE only removes, so it runs only with removals.
        If VIPRECheck And VIPREInstalled And Removals Then
            Dim args As String = "/path=" & drive
            If VIPREMax Then
                args &= " /deep /rootkit"
            ElseIf VIPREThorough Then
                args &= " /deep"
            ElseIf VIPREMin Then
                args &= " /quick"
            End If
            processQueue.Enqueue(program("VIPRERescueScanner", avertDirectory & "\VIPRE", args))
        End If

        If SophosCheck And SophosInstalled Then
            ' Sophos, like ClamWin and Avira, gets the drive after its options, whereas Panda,
            ' Vba32 and VirusBuster take it first.
            Dim args As String = "-p=" & quoted(logDirectory & "sophos.log")
            If SophosMax Then
                args &= " -all -sc -mime -rec"
            ElseIf SophosThorough Then
                args &= " -all -sc -rec"
            ElseIf SophosBlended Then
                args &= " -sc -rec"
            ElseIf SophosMin Then
                args &= " -rec"
            End If
            If Removals Then args &= " -remove"
            processQueue.Enqueue(program("sav32cli", avertDirectory & "\Sophos", args & " " & drive))
        End If

        If PandaCheck And PandaInstalled Then
            Dim args As String = drive & " -aut -rpt:" & quoted(logDirectory & "panda.log")
            If PandaMax Then
                args &= " -cmp -heu -eml -exp"
            ElseIf PandaThorough Then
                args &= " -cmp -heu"
            ElseIf PandaBlended Then
                args &= " -cmp"
            ElseIf PandaMin Then
                args &= " -nos"
            End If
            If Removals Then args &= " -clv"
            processQueue.Enqueue(program("pavcl", avertDirectory & "\Panda", args))
        End If

        If AviraAntivirCheck And AviraInstalled Then
            Dim args As String = "--allfiles --recursion --log=" & quoted(logDirectory & "avira.log")
            If AviraAntivirMax Then
                args &= " --heur-level=3 --scaninarchive=yes"
            ElseIf AviraAntivirThorough Then
                args &= " --heur-level=2 --scaninarchive=yes"
            ElseIf AviraAntivirBlended Then
                args &= " --heur-level=1"
            ElseIf AviraAntivirMin Then
                args &= " --heur-level=0"
            End If
            If Removals Then args &= " --defaultaction=clean"
            processQueue.Enqueue(program("scancl", avertDirectory & "\Avira", args & " " & drive))
        End If

        If Vba32Check And Vba32Installed Then
            Dim args As String = drive & " /L=" & quoted(logDirectory & "vba32.log")
            If Vba32Max Then
                args &= " /M+ /H=3 /AR+"
            ElseIf Vba32Thorough Then
                args &= " /H=2 /AR+"
            ElseIf Vba32Blended Then
                args &= " /H=1"
            ElseIf Vba32Min Then
                args &= " /H=0"
            End If
            If Removals Then args &= " /R+"
            processQueue.Enqueue(program("vba32w", avertDirectory & "\Vba32", args))
        End If

        ' AVG and VirusBuster have a 32- and a 64-bit program, as jaldedexconfig checks.
        If VirusBusterCheck And VirusBusterInstalled Then
            Dim args As String = drive & " /S /LOG=" & quoted(logDirectory & "virusbuster.log")
            If VirusBusterMax Then
                args &= " /ARC /HEUR /ALL"
            ElseIf VirusBusterThorough Then
                args &= " /ARC /HEUR"
            ElseIf VirusBusterBlended Then
                args &= " /HEUR"
            ElseIf VirusBusterMin Then
                args &= " /QUICK"
            End If
            If Removals Then args &= " /CLEAN"
            processQueue.Enqueue(program(CStr(IIf(Is64BitOperatingSystem(), "vbscan_x64", "vbscan")), avertDirectory & "\VirusBuster", args))
        End If

        If SpybotCheck And SpybotInstalled Then
            Dim args As String = "/taskbarhide /autocheck /autoclose /scanpath=" & drive & " /logfile=" & quoted(logDirectory & "spybot.log")
            ' Only SpybotMin changes the scan switches here; there is no other mode chain.
            If SpybotMin Then args &= " /quick"
            If Removals Then args &= " /autofix"
            processQueue.Enqueue(program("SpybotSD", avertDirectory & "\SpybotSD", args))
        End If

        If AVGCheck And AVGInstalled Then
            ' AVG is not extracted by this class but run from its installed folder. On 64-bit
            ' systems that is avgscana.exe under Program Files (x86), otherwise avgscanx.exe under
            ' Program Files, and that folder becomes the working directory.
            Dim avgPath As String = CStr(IIf(Is64BitOperatingSystem(), Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & " (x86)\AVG\AVG10\avgscana.exe", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\AVG\AVG10\avgscanx.exe"))
            Dim args As String = "/SCAN=" & drive & " /REPORT=" & quoted(logDirectory & "avg.log")
            If AVGMax Then
                args &= " /ARC /HEUR /PUP /COO"
            ElseIf AVGThorough Then
                args &= " /ARC /HEUR"
            ElseIf AVGBlended Then
                args &= " /HEUR"
            End If
            If Removals Then args &= " /HEAL"
            processQueue.Enqueue(program(avgPath, Path.GetDirectoryName(avgPath), args))
        End If

        ' MSSE removes what it finds, so it runs only with removals; it logs into its working folder.
        If MSSECheck And MSSEInstalled And Removals Then
            ' ScanType 3 scans only the path given after -File.
            Dim args As String = "-Scan -ScanType 3 -File " & drive
            If MSSEThorough Then args &= " -Full"
            processQueue.Enqueue(program(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Microsoft Security Client\Antimalware\MpCmdRun.exe", logDirectory, args))
        End If
    End Sub

    ''' <summary>
    ''' Only fills StartInfo. Nothing starts until RunNextProcess dequeues this Process, and that
    ''' method or the exit handler disposes it.
    ''' </summary>
    Private Function program(ByVal fileName As String, ByVal workingDirectory As String, ByVal arguments As String) As Process
        Dim automationProcess As New Process
        automationProcess.StartInfo.FileName = fileName
        automationProcess.StartInfo.WorkingDirectory = workingDirectory
        automationProcess.StartInfo.Arguments = arguments
        Return automationProcess
    End Function

    ''' <summary>
    ''' Quotes a path for a command line; a closing backslash is doubled so that it does not escape
    ''' the quote, as in "C:\\" for C:\.
    ''' </summary>
    Private Function quoted(ByVal path As String) As String
        If path.EndsWith("\") Then path &= "\"
        Return """" & path & """"
    End Function

    ''' <summary>
    ''' Starts the next queued program, or reports that all are done. A program that cannot start
    ''' is skipped and the queue goes on.
    ''' </summary>
    Private Sub RunNextProcess()
        If processQueue.Count = 0 Then
            RaiseEvent AllProcessesCompleted(Me, EventArgs.Empty)
            Exit Sub
        End If

        Dim nextProcess As Process = processQueue.Dequeue()
        ' A full path such as ...\AVG\AVG10\avgscana.exe gives avgscana, and regedit.exe gives
        ' regedit. Names queued without an extension, such as A2cmd or ccleaner64, pass through
        ' unchanged.
        Dim programName As String = Path.GetFileName(nextProcess.StartInfo.FileName)
        If programName.EndsWith(".exe") Then programName = Path.GetFileNameWithoutExtension(programName)

        ' Raised before Start, so listeners also hear of a program that then fails to start.
        RaiseEvent ProcessStarted(Me, New MessageEventArgs(programName))
        Try
            ' Without EnableRaisingEvents, Exited never fires and the queue would stop after this
            ' program, so it and the handler are set up before Start.
            nextProcess.EnableRaisingEvents = True
            AddHandler nextProcess.Exited, AddressOf HandleProcessExited
            nextProcess.Start()
        Catch ex As Exception
            ' Start failed, for example because the program file is missing, so Exited will not
            ' come. The handler is removed and the Process disposed here, and the next program is
            ' tried at once; each failure in a row adds one level of recursion.
            RemoveHandler nextProcess.Exited, AddressOf HandleProcessExited
            nextProcess.Dispose()
            RunNextProcess()
        End Try
    End Sub

    Private Sub HandleProcessExited(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs on the thread that reports the exit, not the UI thread, so RunNextProcess and the
        ' events it raises run there too.
        Dim process As Process = DirectCast(sender, Process)

        ' The exited Process is unhooked and disposed before the next one starts, so at most one
        ' started Process is held at a time.
        RemoveHandler process.Exited, AddressOf HandleProcessExited
        process.Dispose()

        RunNextProcess()
    End Sub
#End Region

End Class
