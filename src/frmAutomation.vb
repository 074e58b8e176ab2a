' Shows a small status window that drives an automated run of external command-line tools through
' processAutomater and reports progress as each one starts. Loading the form starts the run: it
' starts the timer, records the start time, prepares directories and the task tree, then calls
' Automate. Each ProcessStarted event swaps the task label, description and icon, and each timer
' tick refreshes the elapsed time shown and stored in AutomationTime. When AllProcessesCompleted
' fires, Complete moves to the UI thread, records the end time, opens the report form, moves two
' logs, closes this form and deletes the working directories on a background thread.
Imports System.IO
Imports System.Threading

Public Class frmAutomation

    'Class Variables
    Private WithEvents processAutomater As New jaldedex
    Private reports As New ralvelinreport
    Private logs As New jaldedex_logs
    Private config As New jaldedexconfig

    'Clicking
    Private _Clicked As Boolean = False

    'We need to kill virtual directories created by Automation, these store the locations of these directories.

    Dim asquared As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\Asquared"
    Dim clamwin As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\ClamWin"
    Dim vipre As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\VIPRE"
    Dim trend As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\TrendMicro"
    Dim sophos As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\Sophos"
    Dim panda As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\Panda"
    Dim avira As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\Avira"
    Dim vba32 As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\Vba32"
    Dim virusbuster As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\VirusBuster"
    Dim spybot As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\SpybotSD"
    ''' <summary>
    ''' Instance field initializers run in declaration order, so these path fields must stay above
    ''' the directories array; moving the array above them would fill it with Nothing, because the
    ''' strings would not be set yet.
    ''' </summary>
    Dim ccleaner As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\CCleaner"

    'Array of directories
    Dim directories() As String = {asquared, clamwin, vipre, trend, sophos, panda, avira, vba32, virusbuster, spybot, ccleaner}

    'Automation Time
    Dim sec As Integer = 0

    'Scanner Start
    Private Sub processAutomater_ProcessStarted(ByVal sender As Object, ByVal e As MessageEventArgs) Handles processAutomater.ProcessStarted
        ' e.Message carries the started process name, matched exactly against each case; several
        ' names share one display, and a name with no case leaves the previous task, text and icon
        ' on screen.
        Select Case e.Message
            Case "7za"
                lblTask.Text = "7za"
                lblDescription.Text = "AVERT is unzipping all of the required files to a temporary location"
                picIcon.Image = My.Resources._7zip_48x48
            Case "A2cmd"
                lblTask.Text = "Asquared"
                lblDescription.Text = "Asquared scans are commencing"
                picIcon.Image = My.Resources.a2_cmd_icon
            Case "clamscan"
                lblTask.Text = "ClamWin"
                picIcon.Image = My.Resources.clamwin_icon
                lblDescription.Text = "ClamWin scans are commencing"
            Case "sysclean"
                lblTask.Text = "Trend Micro"
                picIcon.Image = My.Resources.icon_trendmicro
                lblDescription.Text = "Trend Micro scans are commencing"
            Case "VIPRERescueScanner"
                lblTask.Text = "VIPRE"
                picIcon.Image = My.Resources.vipre_icon_48x48
                lblDescription.Text = "VIPRE scans are commencing"
            Case "sav32cli"
                lblTask.Text = "Sophos"
                picIcon.Image = My.Resources.sophos_logo
                lblDescription.Text = "Sophos scans are commencing"
            Case "pavcl"
                lblTask.Text = "Panda"
                picIcon.Image = My.Resources.panda_icon_50x50
                lblDescription.Text = "Panda scans are commencing"
            Case "scancl"
                lblTask.Text = "Avira Antivir"
                picIcon.Image = My.Resources.avira_icon
                lblDescription.Text = "Avira Antivir scans are commencing"
            Case "vba32w"
                lblTask.Text = "Vba32"
                picIcon.Image = My.Resources.vba_logo
                lblDescription.Text = "Vba32 scans are commencing"
            Case "avgscana"
                lblTask.Text = "AVG"
                picIcon.Image = My.Resources.avg_icon_50x50
                lblDescription.Text = "AVG scans are commencing"
            Case "avgscanx"
                lblTask.Text = "AVG"
                picIcon.Image = My.Resources.avg_icon_50x50
                lblDescription.Text = "AVG scans are commencing"
            Case "vbscan"
                lblTask.Text = "VirusBuster"
                picIcon.Image = My.Resources.virusbuster
                lblDescription.Text = "VirusBuster scans are commencing"
            Case "vbscan_x64"
                lblTask.Text = "VirusBuster"
                picIcon.Image = My.Resources.virusbuster
                lblDescription.Text = "VirusBuster scans are commencing"
            Case "SpybotSD"
                lblTask.Text = "Spybot S&D"
                picIcon.Image = My.Resources.SpybotSD
                lblDescription.Text = "Spybot S&D scans are commencing" + Environment.NewLine + Environment.NewLine + "You will not see any windows during the scan."
            Case "ccleaner"
                lblTask.Text = "CCleaner"
                picIcon.Image = My.Resources.ccleaner
                lblDescription.Text = "AVERT is running CCleaner"
            Case "ccleaner64"
                lblTask.Text = "CCleaner"
                picIcon.Image = My.Resources.ccleaner
                lblDescription.Text = "AVERT is running CCleaner"
            Case "wget"
                lblTask.Text = "Signature Updates"
                picIcon.Image = My.Resources.download_icon_48x48
                lblDescription.Text = "AVERT is updating signatures for the chosen scanners via wget"
            Case "a2cmd"
                lblTask.Text = "Signature Updates"
                lblDescription.Text = "AVERT is utilizing Asquared to update its signature files"
                picIcon.Image = My.Resources.download_icon_48x48
            Case "freshclam"
                lblTask.Text = "Signature Updates"
                lblDescription.Text = "AVERT is utilizing ClamWin to update its signature files"
                picIcon.Image = My.Resources.download_icon_48x48
            Case "SDUpdate"
                lblTask.Text = "Signature Updates"
                lblDescription.Text = "AVERT is utilizing Spybot to update its signature files"
                picIcon.Image = My.Resources.download_icon_48x48
            Case "regedit"
                picIcon.Image = My.Resources.reg
                lblTask.Text = "Registry Export"
                lblDescription.Text = "AVERT is now exporting your registry for backup purposes"
            Case "MpCmdRun"
                lblTask.Text = "Microsoft Security Essentials"
                picIcon.Image = My.Resources.microsoft_security_essentials_48x48
                lblDescription.Text = "Microsoft Security Essentials v2 scans are commencing"
            Case "update.bat"
                lblTask.Text = "Signature Updates"
                lblDescription.Text = "AVERT is updating signatures for Vba32"
                picIcon.Image = My.Resources.download_icon_48x48
        End Select
    End Sub

    'Automation Complete
    Private Sub Complete()

        'This is primary to fix a crash occuring for some users

        If Me.InvokeRequired Then
            Try
                ' The completion event can arrive off the UI thread, so Complete re-invokes itself
                ' on the form's thread, where InvokeRequired is False and the Else branch runs;
                ' any exception from Invoke is caught and dropped here.
                Dim d As New MethodInvoker(AddressOf Complete)
                Me.Invoke(d)
            Catch ex As Exception

            End Try
        Else
            'Stop the timer
            telapsed.Stop()

            ''Take the end date and time
            EndDateTime = DateTime.Now.ToString

            'Create and show the automation report
            Dim report As New frmReport
            ' The timer is already stopped and EndDateTime is set before the report opens, so the
            ' elapsed time and the end time no longer change once the report exists.
            report.Show()

            'Move the logfiles to report directory, this is only necessary for the logs created by Automation
            logs.moveRenameTrendLog()
            logs.moveRenameVIPRElog()

            'Close this form
            Close()

            ' Deletion runs on its own thread so the UI thread is not blocked by recursive
            ' deletes; IsBackground lets the process exit without waiting for it to finish.
            Dim deleteThread As New Thread(AddressOf deleteDirectories)
            deleteThread.IsBackground = True
            deleteThread.Start()
        End If
    End Sub

    'Delete the virtual directories
    Private Sub deleteDirectories()
        For i As Integer = 0 To directories.Length - 1
            'Run through the array and delete each directory
            Try
                ' Recursive delete of one working directory; a directory that is missing or locked
                ' throws, and the catch moves on to the next entry, so one failure does not stop
                ' the others.
                Directory.Delete(directories(i), True)
            Catch ex As Exception
                'This is placed in a try catch to prevent an exception from killing the thread
            End Try
        Next
    End Sub

    ''All Processes Completed

    Private Sub processAutomater_AllProcessesCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles processAutomater.AllProcessesCompleted
        'Run the complete sub
        Complete()
    End Sub

    ''Starts the automation

    Private Sub Automation()
        'Start the timer
        telapsed.Start()

        ''Take the start date and time
        StartDateTime = DateTime.Now.ToString


        'Create the required directories for automation
        processAutomater.CreateDirectories()

        'Create the required directories for reports, this is necessary for the following function.
        reports.createReportDirectory()

        'Add the classes to the tvwTasks
        config.AddTasks(tvwTasks)

        'Start the automation
        processAutomater.Automate()
    End Sub

    ''Kills spybot processes after the update

    Private Sub killSpybotAfterUpdate()

        ' GetProcessesByName matches the process name without its .exe extension and returns every
        ' running instance, so each one found is killed.
        For Each proc As Process In System.Diagnostics.Process.GetProcessesByName("spybotsd")
            If proc IsNot Nothing Then
                proc.Kill()
            End If
        Next
    End Sub

    Private Sub frmAutomation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Puts the window's left edge 365 pixels in from the right of the working area and 30
        ' pixels from the top; with the 345-pixel width this leaves a 20-pixel margin, e.g. x =
        ' 1555 on a 1920-wide working area.
        Me.SetDesktopLocation(My.Computer.Screen.WorkingArea.Width - 365, 30)

        'Start everything off at 0.2, so that the interface appears faded
        Me.Opacity = 0.2

        ' The run starts directly from Load, so the timer and the first ProcessStarted updates
        ' begin before the user touches the form.
        Automation()
    End Sub

    Private Sub frmAutomation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click, lblDescription.Click, lblTask.Click, picIcon.Click, tsMain.Click, tsslTime.Click
        ' _Clicked records whether the window is expanded; the first click grows it to 471 pixels
        ' high to show the task tree, and the next click shrinks it back to the 129-pixel status
        ' strip.
        If Not _Clicked Then
            Me.Size = New Size(345, 471)
            _Clicked = True
        Else
            Me.Size = New Size(345, 129)
            _Clicked = False
        End If
    End Sub

    Private Sub frmAutomation_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, pnInformation.MouseEnter, tvwTasks.MouseEnter, picIcon.MouseEnter, lblDescription.MouseEnter, lblTask.MouseEnter, tsMain.MouseEnter, tsslTime.MouseEnter
        ' Entering the form or any listed child restores full opacity; moving between children
        ' raises a MouseLeave and then a MouseEnter, so the opacity briefly drops and comes back.
        Me.Opacity = 1
    End Sub

    Private Sub frmAutomation_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, pnInformation.MouseLeave, tvwTasks.MouseLeave, picIcon.MouseLeave, lblDescription.MouseLeave, lblTask.MouseLeave, tsMain.MouseLeave, tsslTime.MouseLeave
        ' Returns to the faded 0.2 level set in Load whenever the pointer leaves the form or one
        ' of these controls.
        Me.Opacity = 0.2
    End Sub

    'Seconds converter for use in the timer
    Private Function elapsed_time(ByVal seconds As Integer) As String
        ' TimeSpan splits the second count into components, e.g. 3725 seconds gives 1 hour, 2
        ' minutes, 5 seconds.
        Dim t As TimeSpan = TimeSpan.FromSeconds(seconds)
        ' D2 pads each part to two digits, so 3725 becomes "01 Hours 02 Minutes 05 Seconds"; Hours
        ' is only the hours component, so at 90000 seconds the whole day is not shown and the text
        ' reads "01 Hours 00 Minutes 00 Seconds".
        Dim answer As String = String.Format("{0:D2} Hours {1:D2} Minutes {2:D2} Seconds", t.Hours, t.Minutes, t.Seconds)
        Return answer
    End Function

    'Timer tick is used to automation time in the bottom right corner, useful and imperative feature
    Private Sub telapsed_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles telapsed.Tick
        ' sec counts ticks, so the displayed time equals real seconds only when the timer interval
        ' is one second; it starts at zero and is never reset, because the form runs once.
        sec += 1
        ' The same formatted text goes to AutomationTime and to the status label, so both always
        ' hold the latest elapsed time.
        AutomationTime = elapsed_time(sec)
        tsslTime.Text = elapsed_time(sec)
    End Sub
End Class
