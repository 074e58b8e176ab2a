''' <summary>
''' Stand-ins for the Windows programs AVERT starts by name that this machine lacks: the scanners
''' (A2cmd, clamscan, sysclean, VIPRERescueScanner, sav32cli, pavcl, scancl, vba32w, vbscan,
''' vbscan_x64, SpybotSD, avgscanx, avgscana, MpCmdRun), the signature updaters (a2cmd /u,
''' freshclam, update.bat), CCleaner (ccleaner, ccleaner64), regedit.exe and the browser
''' (xdg-open, which records the address it was asked to open). The links in
''' stubs/path run this program with their own name first. "run" starts AVERT here (see Run.vb).
''' </summary>
Module StandIns
    ' A file holding the EICAR test string is what every stand-in scanner reports as infected.
    Public Const Eicar As String = "X5O!P%@AP[4\PZX54(P^)7CC)7}$EICAR-STANDARD-ANTIVIRUS-TEST-FILE!$H+H*"

    ' Per scanner: the switch that names the folder to scan ("" for a bare folder argument), the
    ' switch that names its log ("" when it logs into its own folder under the name that follows),
    ' and its removal switch ("*" when it always removes).
    Private ReadOnly scanners As New Dictionary(Of String, String()) From {
        {"A2cmd", {"/f=", "/l=", "", "/d"}},
        {"clamscan", {"", "--log=", "", "--remove"}},
        {"sysclean", {"/target=", "", "SYSCLEAN.LOG", "/clean"}},
        {"VIPRERescueScanner", {"/path=", "", "VIPRE_" & Now.ToString("yyyyMMdd_HHmmss") & ".csv", "*"}},
        {"sav32cli", {"", "-p=", "", "-remove"}},
        {"pavcl", {"", "-rpt:", "", "-clv"}},
        {"scancl", {"", "--log=", "", "--defaultaction=clean"}},
        {"vba32w", {"", "/L=", "", "/R+"}},
        {"vbscan", {"", "/LOG=", "", "/CLEAN"}},
        {"vbscan_x64", {"", "/LOG=", "", "/CLEAN"}},
        {"SpybotSD", {"/scanpath=", "/logfile=", "", "/autofix"}},
        {"avgscanx", {"/SCAN=", "/REPORT=", "", "/HEAL"}},
        {"avgscana", {"/SCAN=", "/REPORT=", "", "/HEAL"}},
        {"MpCmdRun", {"", "", "MpCmdRun.log", "*"}}}

    Function Main(ByVal args As String()) As Integer
        Dim rest As String() = args.Skip(1).ToArray()
        Select Case args(0)
            Case "a2cmd"
                If rest.Contains("/u") Then WriteSignatures(Environment.CurrentDirectory & "/SIGNATURES", "a2cmd.sig")
            Case "freshclam"
                WriteSignatures(SwitchValue(rest, "--datadir="), "daily.cvd")
            Case "update.bat"
                WriteSignatures(Environment.CurrentDirectory, "vba32.udb")
            Case "ccleaner", "ccleaner64"
                Dim temp As String = Environment.GetEnvironmentVariable("TEMP")
                If rest.Contains("/AUTO") And Not String.IsNullOrEmpty(temp) Then EmptyFolder(temp)
            Case "xdg-open"
                ' The browser: records the address it was asked to open.
                Dim opened As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "/browser"
                Directory.CreateDirectory(opened)
                File.AppendAllText(opened & "/opened.txt", rest(0) & vbLf)
            Case "regedit.exe"
                Return Regedit.Run(rest)
            Case "run"
                Return Run.Start(rest(0))
            Case Else
                Return Scan(args(0), rest)
        End Select
        Return 0
    End Function

    ''' <summary>The value of the first switch with this prefix, as a path here.</summary>
    Private Function SwitchValue(ByVal args As String(), ByVal prefix As String) As String
        Dim arg As String = args.FirstOrDefault(Function(a) a.StartsWith(prefix))
        If arg Is Nothing Then Return Nothing
        Return arg.Substring(prefix.Length).Replace("\", "/")
    End Function

    Private Sub WriteSignatures(ByVal folder As String, ByVal fileName As String)
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "/" & fileName, "Signatures updated " & Now.ToString("s") & vbLf & "EICAR-Test-File" & vbLf)
    End Sub

    Private Sub EmptyFolder(ByVal folder As String)
        For Each f As String In Directory.GetFiles(folder)
            File.Delete(f)
        Next
        For Each d As String In Directory.GetDirectories(folder)
            Directory.Delete(d, True)
        Next
    End Sub

    ''' <summary>
    ''' Walks the folder it is told to scan and logs every file it read, the ones holding the EICAR
    ''' string as infected, and those it deleted when told to remove.
    ''' </summary>
    Private Function Scan(ByVal name As String, ByVal args As String()) As Integer
        Dim spec As String() = scanners(name)
        Dim target As String
        If spec(0) = "" Then
            target = args.Select(Function(a) a.Replace("\", "/")).FirstOrDefault(Function(a) Directory.Exists(a))
        Else
            target = SwitchValue(args, spec(0))
        End If
        Dim logFile As String = If(spec(1) = "", Environment.CurrentDirectory & "/" & spec(2), SwitchValue(args, spec(1)))
        Dim remove As Boolean = spec(3) = "*" OrElse args.Contains(spec(3))
        Dim signatureFolder As String = If(SwitchValue(args, "--database="), Environment.CurrentDirectory)

        Dim log As New List(Of String) From {name & " scan of " & target, "Switches: " & String.Join(" ", args)}
        If Directory.Exists(signatureFolder) Then
            For Each f As String In Directory.GetFiles(signatureFolder, "*", SearchOption.AllDirectories)
                log.Add("Loaded: " & f.Substring(signatureFolder.Length).TrimStart("/"c))
            Next
        End If
        Dim infected As Integer = 0
        For Each f As String In Directory.GetFiles(target, "*", SearchOption.AllDirectories)
            log.Add("Scanned: " & f)
            If File.ReadAllText(f, Text.Encoding.GetEncoding(28591)).Contains(Eicar) Then
                infected += 1
                log.Add("Infected: " & f & " [EICAR-Test-File]")
                If remove Then
                    File.Delete(f)
                    log.Add("Deleted: " & f)
                End If
            End If
        Next
        log.Add("Infected files: " & infected)
        File.WriteAllLines(logFile, log)
        Return If(infected > 0, 1, 0)
    End Function
End Module
