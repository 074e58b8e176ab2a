Imports System.IO.Compression

''' <summary>
''' The run of AVERT here, for the README's start command and the tests. It lays out the program's
''' folder as a user has it (scanner zips under Scanners\, Utilities\7Zip\7za.exe and
''' Utilities\wget\wget.exe leading to Debian's programs), fills the local server's folder by host
''' and path with what the download and update hosts serve, starts nginx on it (stubs/nginx.conf,
''' reached through http_proxy), and plants an EICAR test file in the folder that SystemDrive names.
''' </summary>
Public Module Run
    Public ReadOnly StubsFolder As String = Path.GetFullPath(AppDomain.CurrentDomain.BaseDirectory & "/../../stubs")
    Public Const Proxy As String = "http://127.0.0.1:8731"
    Public Const TlsProxy As String = "http://127.0.0.1:8733"
    Private tunnel As Net.Sockets.TcpListener

    ' Per scanner: its folder under Scanners, its zip, and the files the zip holds.
    Public ReadOnly Scanners As New Dictionary(Of String, String()) From {
        {"Asquared", {"a2cmd.zip", "a2cmd.exe"}}, {"ClamWin", {"ClamWin.zip", "bin/clamscan.exe", "db/main.cvd"}},
        {"TrendMicro", {"sysclean.zip", "sysclean.com"}}, {"VIPRE", {"VIPRE.zip", "VIPRERescueScanner.exe"}},
        {"Sophos", {"SAV32CLI.zip", "SAV32CLI.EXE"}}, {"Panda", {"pavcl.zip", "pavcl.exe"}},
        {"AviraAntivir", {"scancl.zip", "scancl.exe"}}, {"Vba32", {"vba32.zip", "vba32w.exe"}},
        {"VirusBuster", {"VirusBuster.zip", "vbscan.exe"}}, {"SpybotSD", {"SpybotSD.zip", "SpybotSD.exe"}}}

    ''' <summary>Sets what the program and the stand-ins need to find each other.</summary>
    Public Sub SetEnvironment(ByVal runFolder As String)
        Environment.SetEnvironmentVariable("PATH", StubsFolder & "/path:" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("http_proxy", Proxy)
        Environment.SetEnvironmentVariable("https_proxy", TlsProxy)
        ' wget trusts the run's certificate, as a machine trusts the real hosts' ones.
        Environment.SetEnvironmentVariable("WGETRC", runFolder & "/wgetrc")
        Environment.SetEnvironmentVariable("MONO_IOMAP", "all")
        Environment.SetEnvironmentVariable("SystemDrive", runFolder & "/C")
        Environment.SetEnvironmentVariable("TEMP", runFolder & "/Temp")
    End Sub

    ''' <summary>Zips the named scanners into Scanners\ and puts 7za and wget into Utilities\.</summary>
    Public Sub LayOutProgram(ByVal programFolder As String, ByVal offered As IEnumerable(Of String))
        If Directory.Exists(programFolder & "/Scanners") Then Directory.Delete(programFolder & "/Scanners", True)
        For Each name As String In offered
            MakeZip(programFolder & "/Scanners/" & name & "/" & Scanners(name)(0), Scanners(name).Skip(1).ToArray())
        Next
        Directory.CreateDirectory(programFolder & "/Utilities/7Zip")
        Directory.CreateDirectory(programFolder & "/Utilities/wget")
        File.Copy(StubsFolder & "/path/7za", programFolder & "/Utilities/7Zip/7za.exe", True)
        File.Copy(StubsFolder & "/path/wget", programFolder & "/Utilities/wget/wget.exe", True)
    End Sub

    ''' <summary>A zip holding the named files, each saying what it stands for.</summary>
    Public Sub MakeZip(ByVal zipPath As String, ByVal entries As String())
        Directory.CreateDirectory(Path.GetDirectoryName(zipPath))
        Using zip As ZipArchive = ZipFile.Open(zipPath, ZipArchiveMode.Create)
            For Each entry As String In entries
                Using writer As New StreamWriter(zip.CreateEntry(entry).Open())
                    writer.Write("Stand-in for " & entry)
                End Using
            Next
        End Using
    End Sub

    ''' <summary>Fills www\host\path with what the download and update hosts serve.</summary>
    Public Sub FillServer(ByVal www As String)
        Directory.CreateDirectory(www & "/updates.example/Update/2_2/free")
        File.WriteAllText(www & "/updates.example/Update/2_2/free/update.txt", "22")
        For Each scanner As String() In Scanners.Values
            MakeZip(www & "/downloads.example/Scanners/" & scanner(0), scanner.Skip(1).ToArray())
        Next
        Dim pattern As String = www & "/www.trendmicro.com/ftp/products/pattern/"
        Directory.CreateDirectory(pattern)
        File.WriteAllLines(pattern & "opr.ini", {"[INFO]", "Version=1", "Date=20261215", "", "[PATTERN]", "Name=lpt$vpn", "Count=1", "PtnFile=lpt12345.zip"})
        MakeZip(pattern & "lpt12345.zip", {"lpt$vpn.12345"})
        MakeZip(www & "/www.sophos.com/downloads/ide/458_ides.zip", {"sophos.ide"})
        MakeZip(www & "/dl.antivir.de/down/vdf/ivdf_fusebundle_nt_en.zip", {"antivir.vdf"})
        MakeZip(www & "/acs.pandasoftware.com/member/pavsig/pav.zip", {"pav.sig"})
        MakeZip(www & "/live.sunbeltsoftware.com/Download/index.html", {"Definitions/vipre.def"})
        MakeZip(www & "/www.spybotupdates.biz/updates/files/spybotsd_includes.exe", {"Includes/spybotsd.sbi"})
        Directory.CreateDirectory(www & "/update.virusbuster.hu/pub12/vbuster/vdb12")
        File.WriteAllText(www & "/update.virusbuster.hu/pub12/vbuster/vdb12/vbuster.vdb", "VirusBuster signatures")
    End Sub

    ''' <summary>
    ''' Starts (or with stop, stops) nginx on the run folder's www, with a certificate for the hosts
    ''' AVERT reaches over https, and the tunnel that leads https_proxy's CONNECT requests to it.
    ''' </summary>
    Public Sub Server(ByVal runFolder As String, Optional ByVal stopIt As Boolean = False)
        Directory.CreateDirectory(runFolder & "/tmp")
        If Not stopIt AndAlso Not File.Exists(runFolder & "/tls/cert.pem") Then
            Directory.CreateDirectory(runFolder & "/tls")
            Dim request As String = "req -x509 -newkey rsa:2048 -nodes -days 30 -subj /CN=downloads.example -addext subjectAltName=DNS:downloads.example"
            Using openssl As Process = Process.Start(New ProcessStartInfo("openssl", request & " -keyout """ & runFolder & "/tls/key.pem"" -out """ & runFolder & "/tls/cert.pem""") With {.UseShellExecute = False, .RedirectStandardError = True})
                openssl.StandardError.ReadToEnd()
                openssl.WaitForExit()
            End Using
            File.WriteAllText(runFolder & "/wgetrc", "ca_certificate = " & runFolder & "/tls/cert.pem" & vbLf)
        End If
        File.Copy(StubsFolder & "/nginx.conf", runFolder & "/nginx.conf", True)
        Dim nginx As String = If(File.Exists("/usr/sbin/nginx"), "/usr/sbin/nginx", "nginx")
        Dim args As String = "-p """ & runFolder & "/"" -c """ & runFolder & "/nginx.conf""" & If(stopIt, " -s stop", "")
        Using p As Process = Process.Start(New ProcessStartInfo(nginx, args) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        If Not stopIt AndAlso tunnel Is Nothing Then
            tunnel = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, New Uri(TlsProxy).Port)
            tunnel.Start()
            Dim accept As New Threading.Thread(Sub()
                                                   While True
                                                       Dim client As Net.Sockets.TcpClient = tunnel.AcceptTcpClient()
                                                       Threading.ThreadPool.QueueUserWorkItem(Sub() Join(client))
                                                   End While
                                               End Sub) With {.IsBackground = True}
            accept.Start()
        End If
        ' nginx removes its pid file once it has stopped.
        Dim until As Date = Now.AddSeconds(10)
        While stopIt AndAlso File.Exists(runFolder & "/nginx.pid") AndAlso Now < until
            Threading.Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' Answers a CONNECT request as a proxy does, then passes the bytes both ways between the client
    ''' and nginx's TLS port until one side closes; while nginx is stopped the client is closed.
    ''' </summary>
    Private Sub Join(ByVal client As Net.Sockets.TcpClient)
        Try
            Using client
                Dim fromClient As Net.Sockets.NetworkStream = client.GetStream()
                Dim head As New Text.StringBuilder
                While Not head.ToString().EndsWith(vbCrLf & vbCrLf)
                    Dim b As Integer = fromClient.ReadByte()
                    If b < 0 Then Exit Sub
                    head.Append(ChrW(b))
                End While
                If Not head.ToString().StartsWith("CONNECT ") Then Exit Sub
                Using server As New Net.Sockets.TcpClient("127.0.0.1", 8732)
                    Dim established As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    fromClient.Write(established, 0, established.Length)
                    Dim toServer As Net.Sockets.NetworkStream = server.GetStream()
                    Threading.Tasks.Task.WaitAny(fromClient.CopyToAsync(toServer), toServer.CopyToAsync(fromClient))
                End Using
            End Using
        Catch ex As Exception
            ' nginx is stopped or a side closed: the client sees its connection end.
        End Try
    End Sub

    ''' <summary>The system drive: an EICAR test file among clean ones. TEMP gets an old file.</summary>
    Public Sub PlantSystemDrive(ByVal runFolder As String)
        Directory.CreateDirectory(runFolder & "/C/Users/Public/Downloads")
        Directory.CreateDirectory(runFolder & "/C/Windows")
        File.WriteAllText(runFolder & "/C/Users/Public/Downloads/eicar.com", Eicar)
        File.WriteAllText(runFolder & "/C/Windows/notepad.exe", "A clean program")
        Directory.CreateDirectory(runFolder & "/Temp")
        File.WriteAllText(runFolder & "/Temp/old.tmp", "left over")
    End Sub

    ''' <summary>Stops a server left running on the run folder and deletes the folder.</summary>
    Public Sub EmptyRunFolder(ByVal runFolder As String)
        If Directory.Exists(runFolder) Then
            Server(runFolder, True)
            Directory.Delete(runFolder, True)
        End If
    End Sub

    ''' <summary>Starts AVERT as a user has it here and waits until it ends.</summary>
    Function Start(ByVal avertExe As String) As Integer
        Dim runFolder As String = Path.Combine(Path.GetTempPath(), "avert-run")
        EmptyRunFolder(runFolder)
        Dim programFolder As String = Path.GetDirectoryName(Path.GetFullPath(avertExe))
        LayOutProgram(programFolder, {"Asquared", "ClamWin", "TrendMicro", "SpybotSD"})
        ' Beside the program, where CreateObject finds the WScript.Shell stand-in.
        File.Copy(AppDomain.CurrentDomain.BaseDirectory & "/Stubs.exe", programFolder & "/Stubs.exe", True)
        FillServer(runFolder & "/www")
        PlantSystemDrive(runFolder)
        SetEnvironment(runFolder)
        Server(runFolder)
        Try
            Using avert As Process = Process.Start(New ProcessStartInfo("mono", """" & avertExe & """") With {.UseShellExecute = False})
                avert.WaitForExit()
                Return avert.ExitCode
            End Using
        Finally
            Server(runFolder, True)
        End Try
    End Function
End Module
