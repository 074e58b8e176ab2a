Imports System


Public Class MessageEventArgs
    Inherits EventArgs
    Private _message As String

    Public Sub New(ByVal message As String)
        _message = message
    End Sub

    Public ReadOnly Property Message() As String
        Get
            Return _message
        End Get
    End Property
End Class

Public Class jaldedex_asu
    ''' <summary>
    ''' Pending external programs, run strictly one at a time. executeTasks fills the queue,
    ''' RunNextProcess takes from the front, and each Exited handler starts the next one, so each
    ''' scanner's steps run in the order they were enqueued. The queue is public, so outside code
    ''' can also add or inspect items.
    ''' </summary>
    Public processQueue As New Queue(Of Process)
    ''' <summary>
    ''' Raised just before each queued program starts, with its argument string. It is raised again
    ''' with the program name and error text if that program fails to start.
    ''' </summary>
    Public Event ProcessStarted As EventHandler(Of MessageEventArgs)
    ''' <summary>
    ''' Raised once the queue is found empty. This includes right away when nothing was enqueued.
    ''' </summary>
    Public Event AllProcessesCompleted As EventHandler

    ''' <summary>
    ''' Full paths of the bundled 7za and wget executables, used only by downloadSignatures to check
    ''' that both exist. The process builders start the tools by bare name with these folders as the
    ''' working directory.
    ''' </summary>
    Private _SevenZipDirectoryPath As String = Application.StartupPath + "\Utilities\7Zip\7za.exe"
    Private _wgetDirectoryPath As String = Application.StartupPath + "\Utilities\wget\wget.exe"

    ''' <summary>
    ''' Root under which one subfolder per enabled scanner is created. It must be set before
    ''' downloadSignatures runs.
    ''' </summary>
    Private _downloadToDirectory As String = String.Empty
    Private _downloadToDirectoryTagged As String = String.Empty

    Private Property SevenZIPDirectoryPath() As String
        Get
            Return _SevenZipDirectoryPath
        End Get
        Set(ByVal value As String)
            _SevenZipDirectoryPath = value
        End Set
    End Property

    Private Property wgetDirectoryPath() As String
        Get
            Return _wgetDirectoryPath
        End Get
        Set(ByVal value As String)
            _wgetDirectoryPath = value
        End Set
    End Property

    Public Property downloadToDirectory() As String
        Get
            Return _downloadToDirectory
        End Get
        Set(ByVal value As String)
            _downloadToDirectory = value
        End Set
    End Property

    Public Property downloadToDirectoryTagged() As String
        Get
            Return _downloadToDirectoryTagged
        End Get
        Set(ByVal value As String)
            _downloadToDirectoryTagged = value
        End Set
    End Property

    ''' <summary>
    ''' Checks the tools, prepares folders, fills the queue and starts the first program. The
    ''' remaining programs run asynchronously through Exited events, so this returns before the work
    ''' is finished.
    ''' </summary>
    Public Sub downloadSignatures()
        ' If either tool is missing, a dialog is shown and nothing is queued, so neither queue
        ' event is raised.
        If IO.File.Exists(SevenZIPDirectoryPath) = False Or IO.File.Exists(wgetDirectoryPath) = False Then
            MessageBox.Show("7zip or wget are missing from their inital directories. Please redownload the AVERT package to restore these files.", "Missing Files", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If System.IO.Directory.Exists(downloadToDirectory) = False Then System.IO.Directory.CreateDirectory(downloadToDirectory)

        ' Folders must exist before executeTasks, because one step writes its ini file immediately
        ' and the queued wget and 7za steps write into these folders.
        createSigDirectories()
        executeTasks()

        RunNextProcess()
    End Sub

    ''' <summary>
    ''' Creates a subfolder for each scanner whose flag is set. Directory.CreateDirectory does
    ''' nothing when the folder already exists.
    ''' </summary>
    Private Sub createSigDirectories()
        If AsquaredInstalled = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\Asquared")
        If ClamWinInstalled = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\ClamWin")
        If TrendMicroInstalled = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\TrendMicro")
        If VIPREInstalled = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\VIPRE")
        If SophosInstalled = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\Sophos")
        If PandaInstalled = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\Panda")
        If AviraInstalled = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\Avira")
        If Vba32Installed = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\Vba32")
        If VirusBusterInstalled = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\VirusBuster")
        If SpybotInstalled = True Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\SpybotSD")
    End Sub

    ''' <summary>
    ''' Writes a freshclam configuration into ClamWin\bin, overwriting any earlier one. It is called
    ''' from updateClamWin while the queue is being built, which is before the queued extraction
    ''' into that folder has run.
    ''' </summary>
    Private Sub createConfClamWin()
        If System.IO.Directory.Exists(downloadToDirectory + "\ClamWin\bin") = False Then System.IO.Directory.CreateDirectory(downloadToDirectory + "\ClamWin\bin")
        Dim writingStream As New System.IO.StreamWriter(downloadToDirectory + "\ClamWin\bin\freshclam.conf")

        writingStream.WriteLine("##")
        writingStream.WriteLine("## config file for freshclam")
        writingStream.WriteLine("##")

        writingStream.WriteLine(vbNewLine)

        writingStream.WriteLine("# Path to the directory containing your Virus database files")
        ' The database and log paths here point under the user's local application data folder.
        ' updateClamWin separately passes a --datadir under the download folder on the command
        ' line.
        writingStream.WriteLine("DatabaseDirectory " + Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\ClamWin\db")

        ' WriteLine of vbNewLine emits two line breaks, leaving a blank line between sections.
        writingStream.WriteLine(vbNewLine)

        writingStream.WriteLine("# FQDN of Clam database mirror to download definitions")
        writingStream.WriteLine("DatabaseMirror database.clamav.net")

        writingStream.WriteLine(vbNewLine)

        writingStream.WriteLine("# Log file path")
        writingStream.WriteLine("UpdateLogFile " + Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\ClamWin\db\ClamUpdateLog.txt")

        writingStream.WriteLine(vbNewLine)

        writingStream.WriteLine("# Number of connection attempts to make before giving up")
        writingStream.WriteLine("MaxAttempts 3")

        writingStream.WriteLine(vbNewLine)

        writingStream.Close()
    End Sub

    ''' <summary>
    ''' Builds, but does not start, a wget process whose argument string carries every option, the
    ''' output path and the URL. The working directory is the bundled wget folder.
    ''' </summary>
    Private Function downloadSigsFromURL(ByVal url As String) As Process
        Dim downloadProcess As New Process
        downloadProcess.StartInfo.WorkingDirectory = Application.StartupPath + "\Utilities\wget"
        downloadProcess.StartInfo.FileName = "wget"
        downloadProcess.StartInfo.Arguments = url

        Return downloadProcess
    End Function

    ''' <summary>
    ''' Returns an unstarted 7za process. Callers pass "x -y archive -oFolder" to extract, where -y
    ''' answers yes to every overwrite prompt.
    ''' </summary>
    Private Function unZipIt(ByVal zipArgument As String) As Process
        Dim zipProcess As New Process
        zipProcess.StartInfo.WorkingDirectory = Application.StartupPath + "\Utilities\7Zip"
        zipProcess.StartInfo.FileName = "7za"
        zipProcess.StartInfo.Arguments = zipArgument

        Return zipProcess
    End Function

    ''' <summary>
    ''' Same construction as unZipIt. Callers pass "a -tzip archive source", so repeated calls
    ''' naming the same archive add to it, as the Vba32 steps do.
    ''' </summary>
    Private Function zipIt(ByVal zipArgument As String) As Process
        Dim zipProcess As New Process
        zipProcess.StartInfo.WorkingDirectory = Application.StartupPath + "\Utilities\7Zip"
        zipProcess.StartInfo.FileName = "7za"
        zipProcess.StartInfo.Arguments = zipArgument

        Return zipProcess
    End Function

    ''' <summary>
    ''' Advances the queue by one program, or reports completion when the queue is empty.
    ''' </summary>
    Private Sub RunNextProcess()
        If processQueue.Count = 0 Then
            RaiseEvent AllProcessesCompleted(Me, EventArgs.Empty)
        Else
            Dim nextProcess As Process = processQueue.Dequeue()

            RaiseEvent ProcessStarted(Me, New MessageEventArgs(nextProcess.StartInfo.Arguments))
            ' EnableRaisingEvents must be set before Start, or Exited never fires and the chain
            ' stalls.
            nextProcess.EnableRaisingEvents = True
            ' The handler is attached per process and removed when that process exits, so a
            ' disposed process keeps no reference to this object.
            AddHandler nextProcess.Exited, AddressOf HandleProcessExited
            Try
                nextProcess.Start()
            Catch ex As Exception
                ' A program that cannot start raises no Exited: its error is listed and the queue goes on.
                RemoveHandler nextProcess.Exited, AddressOf HandleProcessExited
                RaiseEvent ProcessStarted(Me, New MessageEventArgs(nextProcess.StartInfo.FileName + ": " + ex.Message))
                nextProcess.Dispose()
                ' Recursive call: each further program that also fails to start adds one more
                ' stack level.
                RunNextProcess()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' With no SynchronizingObject set, Process raises Exited on a thread-pool thread. Subscribers
    ''' of both events are therefore called off the UI thread for every step after the first.
    ''' </summary>
    Private Sub HandleProcessExited(sender As Object, e As EventArgs)
        Dim process As Process = DirectCast(sender, Process)

        RemoveHandler process.Exited, AddressOf HandleProcessExited
        process.Dispose()

        RunNextProcess()
    End Sub

    ''' <summary>
    ''' Builds, but does not start, the programs for each enabled scanner. Order within a scanner
    ''' matters: extract, then update, then zip.
    ''' </summary>
    Private Sub executeTasks()
        If TrendMicroInstalled = True Then
            ' The ini file is downloaded synchronously here, outside the queue. If it exists
            ' afterwards, wc_exited is called directly with Nothing to build the wget step whose
            ' URL depends on that file's content.
            Me.downloadFile()
            If IO.File.Exists(downloadToDirectory + "\TrendMicro\opr.ini") Then processQueue.Enqueue(Me.wc_exited(Me, Nothing))
        End If

        If PandaInstalled = True Then
            processQueue.Enqueue(downloadSigsFromURL("t 50 --user=YOUR_PANDA_USER --password=YOUR_PANDA_PASSWORD -O """ + downloadToDirectory + "\Panda\panda_signatures.zip"" ""http://acs.pandasoftware.com/member/pavsig/pav.zip"""))
        End If

        If AsquaredInstalled = True Then
            ' The package bundled with the application is extracted into the download folder. The
            ' scanner's own updater then refreshes signatures there, and the resulting signature
            ' folder is zipped.
            processQueue.Enqueue(unZipIt("x  -y """ + Application.StartupPath + "\Scanners\Asquared\*.zip"" -o""" + downloadToDirectory + "\Asquared"""))
            processQueue.Enqueue(updateA2cmd)
            processQueue.Enqueue(zipIt("a -tzip """ + downloadToDirectory + "\Asquared\asquared_signatures.zip"" """ + downloadToDirectory + "\Asquared\SIGNATURES\"""))
        End If

        If ClamWinInstalled = True Then
            processQueue.Enqueue(unZipIt("x  -y """ + Application.StartupPath + "\Scanners\ClamWin\*.zip"" -o""" + downloadToDirectory + "\ClamWin"""))
            ' updateClamWin writes freshclam.conf at enqueue time, so the file exists before any
            ' queued program runs.
            processQueue.Enqueue(updateClamWin)
            processQueue.Enqueue(zipIt("a -tzip """ + downloadToDirectory + "\ClamWin\clamwin_signatures.zip"" """ + downloadToDirectory + "\ClamWin\db\"""))
        End If

        If SophosInstalled = True Then
            processQueue.Enqueue(downloadSigsFromURL("t 50 -O """ + downloadToDirectory + "\Sophos\sophos_signatures.zip"" ""http://www.sophos.com/downloads/ide/458_ides.zip"""))
        End If

        If VIPREInstalled = True Then
            processQueue.Enqueue(downloadSigsFromURL("t 50 -O """ + downloadToDirectory + "\VIPRE\vipre.zip"" ""http://live.sunbeltsoftware.com/Download/"""))
            ' The wildcard extracts every zip in the folder, including the one the previous step
            ' downloads.
            processQueue.Enqueue(unZipIt("x  -y """ + downloadToDirectory + "\VIPRE\*.zip"" -o""" + downloadToDirectory + "\VIPRE"""))
            processQueue.Enqueue(zipIt("a -tzip """ + downloadToDirectory + "\VIPRE\vipre_signatures.zip"" """ + downloadToDirectory + "\VIPRE\Definitions\"""))
        End If

        If Vba32Installed = True Then
            processQueue.Enqueue(unZipIt("x  -y """ + Application.StartupPath + "\Scanners\Vba32\*.zip"" -o""" + downloadToDirectory + "\Vba32"""))
            processQueue.Enqueue(updateVba32)
            ' These four adds to the same archive collect the .udb, .ini and .krn files and the
            ' executable in turn.
            processQueue.Enqueue(zipIt("a -tzip """ + downloadToDirectory + "\Vba32\vba32_signatures.zip"" """ + downloadToDirectory + "\Vba32\*.udb"""))
            processQueue.Enqueue(zipIt("a -tzip """ + downloadToDirectory + "\Vba32\vba32_signatures.zip"" """ + downloadToDirectory + "\Vba32\*.ini"""))
            processQueue.Enqueue(zipIt("a -tzip """ + downloadToDirectory + "\Vba32\vba32_signatures.zip"" """ + downloadToDirectory + "\Vba32\*.krn"""))
            processQueue.Enqueue(zipIt("a -tzip """ + downloadToDirectory + "\Vba32\vba32_signatures.zip"" """ + downloadToDirectory + "\Vba32\Vba32w.exe"""))
        End If

        If VirusBusterInstalled = True Then
            ' -r with --no-parent mirrors the remote directory without climbing above it. wget
            ' stores files under a host-and-path tree inside the prefix, which is why the zip step
            ' below points into that nested folder.
            processQueue.Enqueue(downloadSigsFromURL("t 50 -r --no-parent --directory-prefix=""" + downloadToDirectory + "\VirusBuster"" ""http://update.virusbuster.hu/pub12/vbuster/vdb12/"""))
            processQueue.Enqueue(zipIt("a -tzip """ + downloadToDirectory + "\VirusBuster\virusbuster_signatures.zip"" """ + downloadToDirectory + "\VirusBuster\update.virusbuster.hu\pub12\vbuster\vdb12\"""))
        End If

        If AviraInstalled = True Then
            processQueue.Enqueue(downloadSigsFromURL("t 50 -O """ + downloadToDirectory + "\Avira\avira_signatures.zip"" ""http://dl.antivir.de/down/vdf/ivdf_fusebundle_nt_en.zip"""))
        End If

        If SpybotInstalled = True Then
            processQueue.Enqueue(downloadSigsFromURL("-t 50 -O """ + downloadToDirectory + "\SpybotSD\spybotsd_sigs.exe"" ""http://www.spybotupdates.biz/updates/files/spybotsd_includes.exe"""))
            ' 7za opens the downloaded .exe as an archive, and the next step zips the Includes
            ' folder it yields.
            processQueue.Enqueue(unZipIt("x  -y """ + downloadToDirectory + "\SpybotSD\spybotsd_sigs.exe"" -o""" + downloadToDirectory + "\SpybotSD"""))
            processQueue.Enqueue(zipIt("a -tzip """ + downloadToDirectory + "\SpybotSD\spybotsd_signatures.zip"" """ + downloadToDirectory + "\SpybotSD\Includes\"""))
        End If
    End Sub

    ''' <summary>
    ''' Runs the extracted command-line tool with /u. The extracted folder is its working directory.
    ''' </summary>
    Private Function updateA2cmd() As Process
        Dim downloadProcess As New Process
        downloadProcess.StartInfo.WorkingDirectory = downloadToDirectory + "\Asquared"
        downloadProcess.StartInfo.FileName = "a2cmd"
        downloadProcess.StartInfo.Arguments = "/u"

        Return downloadProcess
    End Function

    ''' <summary>
    ''' Side effect: writes freshclam.conf at call time, not when the process starts.
    ''' </summary>
    Private Function updateClamWin() As Process
        createConfClamWin()
        Dim downloadProcess As New Process
        downloadProcess.StartInfo.WorkingDirectory = downloadToDirectory + "\ClamWin\bin"
        downloadProcess.StartInfo.FileName = "freshclam"
        downloadProcess.StartInfo.Arguments = "--datadir=""" + downloadToDirectory + "\ClamWin\db"""

        Return downloadProcess
    End Function

    ''' <summary>
    ''' Runs the batch file with no arguments, using the extracted folder as its working directory.
    ''' </summary>
    Private Function updateVba32() As Process
        Dim downloadProcess As New Process
        downloadProcess.StartInfo.WorkingDirectory = downloadToDirectory + "\Vba32"
        downloadProcess.StartInfo.FileName = "update.bat"

        Return downloadProcess
    End Function

    ''' <summary>
    ''' On failure a dialog is shown and the error goes no further. The caller then skips the
    ''' dependent step unless an ini file from an earlier run is still present.
    ''' </summary>
    Private Sub downloadFile()
        Try
            Dim webClient As New System.Net.WebClient
            webClient.DownloadFile(New Uri("http://www.trendmicro.com/ftp/products/pattern/opr.ini"), downloadToDirectory + "\TrendMicro\opr.ini")
            AddHandler webClient.DownloadFileCompleted, AddressOf wc_exited
        Catch ex As Exception
            MessageBox.Show("There was an issue downloading the configuration file for Trend Micro, which is needed to grab updates. Please see the error message below:" + Environment.NewLine + Environment.NewLine + ex.Message, "Error!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the ini file, takes its eighth line (index 7), drops that line's first eight
    ''' characters and appends the rest to the pattern URL. A file with fewer than eight lines, or a
    ''' line shorter than eight characters, throws, and nothing in the shown code catches it.
    ''' </summary>
    Private Function wc_exited(ByVal sender As Object, ByVal e As EventArgs) As Process
        Dim trendFileString As String = String.Empty
        Dim trendFileStringIniContents As String() = IO.File.ReadAllLines(downloadToDirectory + "\TrendMicro\opr.ini")

        trendFileString = trendFileStringIniContents(7)
        trendFileString = trendFileString.Substring(8)

        Return downloadSigsFromURL("-t 50 -O """ + downloadToDirectory + "\TrendMicro\trend_signatures.zip"" http://www.trendmicro.com/ftp/products/pattern/" + trendFileString)
    End Function
End Class
