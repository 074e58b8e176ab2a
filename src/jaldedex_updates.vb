Imports System.IO
Imports System.Net

''' <summary>
''' Lets the user pick which bundled scanners get updated, then each chosen scanner's update is
''' added to a queue as one or two processes that are built here but not started. Most scanners take
''' two steps: a wget download, then a 7za extract. The TrendMicro branch first downloads and parses
''' an ini file to learn the name of its pattern file. The class only builds and orders these steps,
''' so running them in queue order is left to whoever drains the queue.
''' </summary>
Public Class jaldedex_updates

#Region "Declarations, et al"
    ''' <summary>
    ''' Each wget argument line is built once, when the instance is created. -t 50 allows up to 50
    ''' tries, -O names the file to save under LocalApplicationData\AVERT\&lt;scanner&gt;, and the
    ''' last quoted token is the source to fetch.
    ''' </summary>
    Dim SophosUpdateURL As String = "-t 50 -O """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Sophos\signatures.zip"" ""http://www.sophos.com/downloads/ide/458_ides.zip"""
    Dim AviraAntivirUpdateURL As String = "-t 50 -O """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Avira\ivdf_fusebundle_nt_en.zip"" ""http://dl.antivir.de/down/vdf/ivdf_fusebundle_nt_en.zip"""
    Dim VIPREUpdateURL As String = "-t 50 -O """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\VIPRE\vipre_sigs.zip"" ""http://live.sunbeltsoftware.com/Download/"""
    ''' <summary>
    ''' This one has no -O. -r with --no-parent fetches the listed folder recursively without
    ''' climbing above it, and --directory-prefix roots the saved tree in the VirusBuster folder, so
    ''' files land in host-named subfolders rather than in one file.
    ''' </summary>
    Dim VirusBusterUpdateURL As String = "-t 50 -r --no-parent --directory-prefix=""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\VirusBuster"" ""http://update.virusbuster.hu/pub12/vbuster/vdb12/"""
    Dim SpybotUpdateUrl As String = "-t 50 -O """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\SpybotSD\spybotsd_sigs.exe"" ""http://www.spybotupdates.biz/updates/files/spybotsd_includes.exe"""

    ''' <summary>
    ''' In these 7za arguments, x extracts with full paths and -y answers yes to overwrite prompts.
    ''' -o is followed directly by the output folder, with no space between them. The *.zip wildcard
    ''' extracts every zip lying in that scanner's folder, not only the one just downloaded.
    ''' </summary>
    Dim TrendMicroZipUpdateURL As String = "x  -y """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\TrendMicro\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\TrendMicro"""
    Dim VIPREZipUpdateURL As String = "x  -y """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\VIPRE\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\VIPRE"""
    Dim SophosZipUpdateURL As String = "x  -y """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Sophos\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Sophos"""
    Dim PandaZipUpdateURL As String = "x  -y """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Panda\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Panda"""
    Dim AviraAntivirZipUpdateURL As String = "x  -y """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Avira\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Avira"""
    Dim Vba32ZipUpdateURL As String = "x  -y """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Vba32\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Vba32"""
    Dim VirusBusterZipUpdateURL As String = "x  -y """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\VirusBuster\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\VirusBuster"""
    ''' <summary>
    ''' The input here is the .exe that SpybotUpdateUrl saves, not a zip, so the two paths must stay
    ''' in step.
    ''' </summary>
    Dim SpybotZipUpdateUrl As String = "x  -y """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\SpybotSD\spybotsd_sigs.exe"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\SpybotSD"""

    ''' <summary>
    ''' Writes the freshclam.conf file again on every call and replaces any earlier content. The bin
    ''' folder is created first because StreamWriter does not create missing directories. The db
    ''' folder named in the file is not created here.
    ''' </summary>
    Private Sub createConfClamWin()

        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\ClamWin\bin") Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\ClamWin\bin")
        End If

        Dim strWriter As New StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\ClamWin\bin\" & "freshclam.conf")

        strWriter.WriteLine("##")
        strWriter.WriteLine("## config file for freshclam")
        strWriter.WriteLine("##")
        ' WriteLine of a NewLine writes two line breaks, which leaves one blank line between
        ' sections.
        strWriter.WriteLine(Environment.NewLine)
        strWriter.WriteLine("# Path to the directory containing your Virus database files")
        strWriter.WriteLine("DatabaseDirectory " & Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\ClamWin\db")
        strWriter.WriteLine(Environment.NewLine)
        strWriter.WriteLine("# FQDN of Clam database mirror to download definitions")
        strWriter.WriteLine("DatabaseMirror database.clamav.net")
        strWriter.WriteLine(Environment.NewLine)
        strWriter.WriteLine("# Log file path")
        strWriter.WriteLine("UpdateLogFile " & Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\ClamWin\db\ClamUpdateLog.txt")
        strWriter.WriteLine(Environment.NewLine)
        strWriter.WriteLine("# Number of connection attempts to make before giving up")
        strWriter.WriteLine("MaxAttempts 3")
        strWriter.WriteLine(Environment.NewLine)
        strWriter.Close()
    End Sub

    ''' <summary>
    ''' Returns an unstarted Process whose whole argument string is passed through unchanged, so all
    ''' quoting must already be inside the field strings. The process runs from the bundled
    ''' Utilities\wget folder under the application's startup path.
    ''' </summary>
    Private Function updateSignaturesIt(ByVal url As String) As Process

        Dim wget_gen As New Process()
        wget_gen.StartInfo.WorkingDirectory = Application.StartupPath & "\Utilities\wget"
        wget_gen.StartInfo.FileName = "wget"
        wget_gen.StartInfo.Arguments = url

        Return wget_gen

    End Function

    ''' <summary>
    ''' Works the same way as updateSignaturesIt, but it builds a 7za process that runs from
    ''' Utilities\7Zip.
    ''' </summary>
    Private Function updateSignaturesZip(ByVal zip As String) As Process

        Dim zip_gen As New Process()
        zip_gen.StartInfo.WorkingDirectory = Application.StartupPath & "\Utilities\7Zip"
        zip_gen.StartInfo.FileName = "7za"
        zip_gen.StartInfo.Arguments = zip

        Return zip_gen

    End Function

    ''' <summary>
    ''' The config file is written as soon as this is called, before the process object exists. It
    ''' is therefore on disk by the time the queue starts freshclam. --datadir points at the same db
    ''' folder as DatabaseDirectory in that file.
    ''' </summary>
    Private Function updateClamWin() As Process

        createConfClamWin()
        Dim clamwin_gen As New Process()
        clamwin_gen.StartInfo.WorkingDirectory = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\ClamWin\bin"
        clamwin_gen.StartInfo.FileName = "freshclam"
        clamwin_gen.StartInfo.Arguments = "--datadir=""" & Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\ClamWin\db"""

        Return clamwin_gen

    End Function

    Private Function updateA2cmd() As Process

        Dim a2cmd_gen As New Process()
        ' a2cmd runs with /u from the scanner's own folder under LocalApplicationData, not from
        ' the startup path.
        a2cmd_gen.StartInfo.WorkingDirectory = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Asquared"
        a2cmd_gen.StartInfo.FileName = "a2cmd"
        a2cmd_gen.StartInfo.Arguments = "/u"

        Return a2cmd_gen


    End Function


    ''' <summary>
    ''' DownloadFile is synchronous: it returns only after opr.ini is saved, and it throws on a
    ''' network or file error. The TrendMicro folder must already exist, because the download does
    ''' not create it.
    ''' </summary>
    Private Sub downloadFile()
        Dim webClient As New WebClient()
        webClient.DownloadFile(New Uri("http://www.trendmicro.com/ftp/products/pattern/opr.ini"), Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\TrendMicro\opr.ini")
        AddHandler webClient.DownloadFileCompleted, AddressOf wc_exited
    End Sub

    ''' <summary>
    ''' Reads the saved opr.ini, takes its eighth line (index 7) and drops the first 8 characters to
    ''' get the pattern file name. For example, a line "abcdefghpattern.zip" gives "pattern.zip". If
    ''' the file has fewer than 8 lines, or that line is shorter than 8 characters, an exception is
    ''' thrown before any check runs.
    ''' </summary>
    Private Function wc_exited(ByVal sender As System.Object, ByVal e As System.EventArgs) As Process
        Dim ptnFilename = String.Empty
        Dim TextLine = File.ReadAllLines(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\TrendMicro\opr.ini")
        ptnFilename = TextLine(7).Substring(8)
        ' GetInvalidFileNameChars includes both slash characters, so a name that passes cannot
        ' point outside the TrendMicro folder. Dot names are rejected separately.
        If ptnFilename.Length = 0 OrElse ptnFilename = "." OrElse ptnFilename = ".." OrElse ptnFilename.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0 Then
            Throw New InvalidDataException("Unexpected pattern file name in opr.ini.")
        End If
        ' The same name is used for the local -O file and for the remote path. With no -t given,
        ' wget uses its default number of tries.
        Return updateSignaturesIt("-O """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\TrendMicro\" & ptnFilename & """ ""http://www.trendmicro.com/ftp/products/pattern/" & ptnFilename & """")
    End Function

    ''' <summary>
    ''' Only downloads opr.ini. It queues neither the pattern download nor the extract step that
    ''' DownloadUpdateSignatures adds.
    ''' </summary>
    Private Sub updateTrend()
        downloadFile()
    End Sub

    Private Function updateVba32() As Process

        Dim vba32 As New Process()
        vba32.StartInfo.WorkingDirectory = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Vba32"
        ' Runs the scanner's own update.bat from its folder, with no arguments.
        vba32.StartInfo.FileName = "update.bat"

        Return vba32

    End Function

#End Region

    ''' <summary>
    ''' A scanner is queued only when its user-selected Check flag and its Installed flag are both
    ''' True. The Installed flags for these scanners are set by scannerChecksPortable. For each
    ''' two-step scanner the download is queued before the extract, because the extract only finds
    ''' its file if the download has finished before it starts.
    ''' </summary>
    Public Sub DownloadUpdateSignatures(ByVal processQueue As Queue(Of Process))

        If (AsquaredCheck.Equals(True) And AsquaredInstalled.Equals(True)) Then
            processQueue.Enqueue(updateA2cmd())
        End If

        If (ClamWinCheck.Equals(True) And ClamWinInstalled.Equals(True)) Then
            processQueue.Enqueue(updateClamWin())
        End If

        If (SpybotCheck.Equals(True) And SpybotInstalled.Equals(True)) Then
            processQueue.Enqueue(updateSignaturesIt(SpybotUpdateUrl))
            processQueue.Enqueue(updateSignaturesZip(SpybotZipUpdateUrl))
        End If

        If (TrendMicroCheck.Equals(True) And TrendMicroInstalled.Equals(True)) Then
            ' Without its configuration file Trend Micro keeps its signatures; the rest of the run goes on.
            Try
                ' downloadFile and wc_exited run right here, so a network or parse failure throws
                ' before anything is queued. Either both TrendMicro steps are queued or neither
                ' is.
                downloadFile()
                processQueue.Enqueue(wc_exited(Me, Nothing))
                processQueue.Enqueue(updateSignaturesZip(TrendMicroZipUpdateURL))
            Catch ex As Exception
            End Try
        End If

        If (SophosCheck.Equals(True) And SophosInstalled.Equals(True)) Then
            processQueue.Enqueue(updateSignaturesIt(SophosUpdateURL))
            processQueue.Enqueue(updateSignaturesZip(SophosZipUpdateURL))
        End If

        If (PandaCheck.Equals(True) And PandaInstalled.Equals(True)) Then
            ' The argument line is built inline with user and password placeholders, and -t 0
            ' tells wget to retry without limit.
            processQueue.Enqueue(updateSignaturesIt("-t 0 --user=YOUR_PANDA_USER --password=YOUR_PANDA_PASSWORD -O """ & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Panda\signatures.zip"" ""http://acs.pandasoftware.com/member/pavsig/pav.zip"""))
            processQueue.Enqueue(updateSignaturesZip(PandaZipUpdateURL))
        End If

        If (AviraAntivirCheck.Equals(True) And AviraInstalled.Equals(True)) Then
            processQueue.Enqueue(updateSignaturesIt(AviraAntivirUpdateURL))
            processQueue.Enqueue(updateSignaturesZip(AviraAntivirZipUpdateURL))
        End If

        If (VIPRECheck.Equals(True) And VIPREInstalled.Equals(True)) Then
            processQueue.Enqueue(updateSignaturesIt(VIPREUpdateURL))
            processQueue.Enqueue(updateSignaturesZip(VIPREZipUpdateURL))
        End If

        If (Vba32Check.Equals(True) And Vba32Installed.Equals(True)) Then
            processQueue.Enqueue(updateVba32())
        End If

        If (VirusBusterCheck.Equals(True) And VirusBusterInstalled.Equals(True)) Then
            ' Only the recursive download is queued for this scanner, and no extract step follows
            ' it.
            processQueue.Enqueue(updateSignaturesIt(VirusBusterUpdateURL))
        End If

    End Sub

End Class
