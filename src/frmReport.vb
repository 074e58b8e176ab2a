' Shows the end-of-run report and, when RunCleanup is set, continues as a wizard whose pages are
' chosen through AvertWizardOS_Cleanup.SelectedIndex: 0 is the report, 1 the user settings, 2 the
' startup items and 3 the GPO keys. On load it builds the settings summary from shared flags,
' makes the needed directories and lists the scanners in lvwScanners. Page 2 creates and loads
' StartUpLoad, and leaving it forward applies it. Closing the form at any point writes the report
' from the labels and settings text, resets frmMain and shows it again.
Imports Microsoft.Win32
Imports System.IO
Imports System.Threading

Public Class frmReport
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' A new instance is made each time page 2 is entered, from page 1 Next or page 3 Back;
  ''' btnNextFromStartup_Click applies whichever instance was loaded last, so page 2 must be entered
  ''' before its Next is pressed.
  ''' </summary>
  Private StartUpLoad As ralvelin_startup
  Private oscleanup As New jaldedex_oscleanup
  Private processAutomater As New jaldedex
  ''' <summary>
  ''' Win32 SystemParametersInfo action that sets the desktop wallpaper.
  ''' </summary>
  Const SPI_SETDESKWALLPAPER As Integer = 20
  ''' <summary>
  ''' Flag that writes the change to the user profile so it persists.
  ''' </summary>
  Const SPIF_UPDATEINIFILE As Integer = &H1

  Public Sub New()
    InitializeComponent()
    ' btnNextFromStartup has no Handles clause, so without this line the button would do nothing.
    AddHandler btnNextFromStartup.Click, AddressOf btnNextFromStartup_Click
  End Sub

#Region "Form Load"
  ''' <summary>
  ''' Shared by load (directory creation, scanner listing) and FormClosed (createReport).
  ''' </summary>
  Dim reports As New ralvelinreport

  Private Sub fmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    'Commit important settings information to the display panel
    commitSettings()

    'We need to create the logs, reports, certificates, etc.
    '   directories if they arent already in existance
    processAutomater.CreateDirectories()

    'We need to create the report directory if it isnt already
    '   present
    reports.createReportDirectory()

    'Umm, more of the same, as everything before was working fine ;-)
    reports.registerScanners(lvwScanners)

    'This code displays start and end time on load

    lblStartDateTime.Text = StartDateTime
    lblEndDateTime.Text = EndDateTime
    lblAutomationTime.Text = AutomationTime

    ' The button label tells the user whether pressing it continues into the cleanup pages or ends
    ' the run.
    If RunCleanup = True Then
      btnClose.Text = "&Next"
    Else
      btnClose.Text = "&Close"
    End If
  End Sub
#End Region

#Region "Membership Management"
  ''' <summary>
  ''' With RunCleanup set, the report is not closed; the current user, wallpaper, screensaver and IE
  ''' pages are read into page 1 first, then the wizard moves there.
  ''' </summary>
  Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
    If RunCleanup = True Then
      Dim userName As String
      userName = Environment.UserName
      'Display the current user for that registry hack thing
      lblUserAccount.Text = "User Account: " & userName
      txtWallpaper.Text = jaldedex_oscleanup.WallpaperPath()
      ' An empty path or a missing file skips the preview, since Image.FromFile throws on a file
      ' that does not exist.
      If jaldedex_oscleanup.WallpaperPath() <> String.Empty AndAlso File.Exists(jaldedex_oscleanup.WallpaperPath()) Then
        picWallpaper.Image = Image.FromFile(jaldedex_oscleanup.WallpaperPath())
      End If
      ' True is passed here to fill the boxes; the button handlers pass False and show whatever
      ' value comes back.
      txtScreensaver.Text = jaldedex_oscleanup.IE_ScreenSaver(True)
      txtIEHomePage.Text = jaldedex_oscleanup.IE_HomePage(True)
      txtIESearchPage.Text = jaldedex_oscleanup.IE_SearchPage(True)
      Me.Text = "OS Cleanup Wizard"
      ' With no screensaver text there is nothing to remove, so both the button and the box are
      ' disabled.
      If txtScreensaver.Text = "" Then
        btnRemoveScreensaver.Enabled = False
        txtScreensaver.Enabled = False
      End If
      AvertWizardOS_Cleanup.SelectedIndex = 1
    Else
      Me.Close()
    End If
  End Sub
  Private Sub btnBackFromUserSettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackFromUserSettings.Click
    AvertWizardOS_Cleanup.SelectedIndex = 0
    Me.Text = "Report"
  End Sub
  ''' <summary>
  ''' Binds a new StartUpLoad to the list view and image list and loads its entries before showing
  ''' page 2.
  ''' </summary>
  Private Sub btnNextFromUserSettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNextFromUserSettings.Click
    StartUpLoad = New ralvelin_startup
    StartUpLoad.Init(lvwStartupItems, imgStartup)
    StartUpLoad.Load()
    AvertWizardOS_Cleanup.SelectedIndex = 2
  End Sub

  Private Sub btnBackFromStartup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackFromStartup.Click
    AvertWizardOS_Cleanup.SelectedIndex = 1
  End Sub
  Private Sub btnNextFromStartup_Click(ByVal sender As Object, ByVal e As EventArgs)
    StartUpLoad.Apply()
    ' Clearing first keeps repeat visits to page 3 from adding the keys a second time.
    lvwGPO.Items.Clear()
    oscleanup.EnumerateKeys(lvwGPO)
    AvertWizardOS_Cleanup.SelectedIndex = 3
  End Sub
  ''' <summary>
  ''' Creates and loads a fresh StartUpLoad as on the forward path, so page 2 shows newly loaded
  ''' entries.
  ''' </summary>
  Private Sub btnBackFromGPO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBackFromGPO.Click
    StartUpLoad = New ralvelin_startup
    StartUpLoad.Init(lvwStartupItems, imgStartup)
    StartUpLoad.Load()
    AvertWizardOS_Cleanup.SelectedIndex = 2
  End Sub
  Private Sub btnFinishFromGPO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFinishFromGPO.Click
    ' Closing raises FormClosed, which writes the report and returns to frmMain.
    Me.Close()
  End Sub

#End Region

#Region "OS Settings"
  Private Sub btnRemoveWallpaper_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveWallpaper.Click
    ' An empty path with SPI_SETDESKWALLPAPER clears the wallpaper; the text box is then emptied
    ' to match.
    jaldedex_oscleanup.SystemParametersInfo(SPI_SETDESKWALLPAPER, 0, "", SPIF_UPDATEINIFILE)
    txtWallpaper.Text = ""

  End Sub
  Private Sub btnRemoveScreensaver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveScreensaver.Click
    txtScreensaver.Text = jaldedex_oscleanup.IE_ScreenSaver(False)
  End Sub
  Private Sub btnResetIEHomepage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetIEHomepage.Click
    txtIEHomePage.Text = jaldedex_oscleanup.IE_HomePage(False)
  End Sub

  Private Sub btnResetIESearchpage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetIESearchpage.Click
    txtIESearchPage.Text = jaldedex_oscleanup.IE_SearchPage(False)
  End Sub

#End Region
  ''' <summary>
  ''' Maps SystemInformation.BootMode to the text shown on the Boot Mode row; any value other than
  ''' the three listed falls to Case Else.
  ''' </summary>
  Private Function bootMode() As String
    Select Case SystemInformation.BootMode
      Case System.Windows.Forms.BootMode.Normal
        Return "Normal"
      Case System.Windows.Forms.BootMode.FailSafe
        Return "Safe Mode"
      Case System.Windows.Forms.BootMode.FailSafeWithNetwork
        Return "Safe Mode w/ Networking"
      Case Else
        Return "I have no idea what boot mode this is, Jim!"
    End Select
  End Function

  ''' <summary>
  ''' Turns the RunTemps flag into the text for the settings row built by commitSettings.
  ''' </summary>
  Private Function wasCCleanerUtilized() As String
    Select Case RunTemps
      Case False
        Return "Not utilized"
      Case True
        Return "Ran successfully"
    End Select
    Return String.Empty
  End Function

  ''' <summary>
  ''' Builds the summary shown in rtbSettings: a title, a blank line, a System Information section
  ''' and a Tasks section, with tab-aligned rows such as a tab, "User:", two tabs and the user name.
  ''' The last row gets no trailing newline. FormClosed later passes this same text to createReport.
  ''' </summary>
  Private Sub commitSettings()
    Dim settingsBuilder As New System.Text.StringBuilder
    settingsBuilder.Append("AVERT Automation Settings")
    settingsBuilder.AppendLine()
    settingsBuilder.AppendLine()

    settingsBuilder.Append("System Information")
    settingsBuilder.AppendLine()

    settingsBuilder.Append(vbTab & "User:" & vbTab & vbTab & Environment.UserName)
    settingsBuilder.AppendLine()

    settingsBuilder.Append(vbTab & "OS:" & vbTab & vbTab & My.Computer.Info.OSFullName)
    settingsBuilder.AppendLine()

    settingsBuilder.Append(vbTab & "Boot Mode:" & vbTab & bootMode())
    settingsBuilder.AppendLine()

    settingsBuilder.Append("Tasks")
    settingsBuilder.AppendLine()

    ' Each task flag picks one of two fixed phrases for its row.
    If RunScans = True Then
      settingsBuilder.Append(vbTab & "Scans:" & vbTab & vbTab & "Scans utilized")
    Else
      settingsBuilder.Append(vbTab & "Scans:" & vbTab & vbTab & "Scans not utilized")
    End If
    settingsBuilder.AppendLine()

    settingsBuilder.Append(vbTab & "CCleaner:" & vbTab & wasCCleanerUtilized())
    settingsBuilder.AppendLine()

    If RegistryCheck = True Then
      settingsBuilder.Append(vbTab & "Registry:" & vbTab & "Backed up")
    Else
      settingsBuilder.Append(vbTab & "Registry:" & vbTab & "Not utilized")
    End If
    settingsBuilder.AppendLine()

    If RunCleanup = True Then
      settingsBuilder.Append(vbTab & "OS Cleanup:" & vbTab & "Utilized")
    Else
      settingsBuilder.Append(vbTab & "OS Cleanup:" & vbTab & "Not utilized")
    End If

    rtbSettings.Text = settingsBuilder.ToString
  End Sub

#Region "Form Closed"
  Private Sub frmReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    ' The report is written from the label texts, which still hold the run's times even though
    ' StartDateTime and EndDateTime are cleared just below.
    reports.createReport(lblStartDateTime.Text, lblEndDateTime.Text, lblAutomationTime.Text, rtbSettings.Text, lvwScanners)
    ' Returns frmMain to its first page with the three task boxes checked again, ready for another
    ' run.
    frmMain.AvertWizard.SelectedIndex = 0
    frmMain.chkScans.Checked = True
    frmMain.chkTemps.Checked = True
    frmMain.chkRegistry.Checked = True
    ' Cleared after the report is written so the next run starts without the old times.
    StartDateTime = String.Empty
    EndDateTime = String.Empty
    frmMain.Show()
  End Sub
#End Region

  ''' <summary>
  ''' Runs on its own thread from btnHijackThis_Click, launching the tool from the Utilities folder
  ''' under the application's startup path.
  ''' </summary>
  Private Sub StartHijackThis()
    Process.Start(Application.StartupPath & "\Utilities\HijackThis\HijackThis.exe")
  End Sub

    Private Sub btnHijackThis_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHijackThis.Click
        Dim hijackThisPath As String = Application.StartupPath & "\Utilities\HijackThis\HijackThis.exe"
        ' The existence check turns a missing tool into a message box instead of an exception from
        ' Process.Start.
        If File.Exists(hijackThisPath) = False Then
            MessageBox.Show("HijackThis is missing!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim t As New Threading.Thread(AddressOf StartHijackThis)
            t.Start()
        End If
    End Sub


    ''' <summary>
    ''' After confirmation, each checked row is handled: the SubItems(2) prefix picks the hive, Tag
    ''' holds the subkey path and the row text is the value name that gets deleted. Rows whose path
    ''' starts with neither prefix are left alone, and a failed delete shows the error and keeps the
    ''' row.
    ''' </summary>
    Private Sub btnRemoveGPO_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveGPO.Click
        Dim answer As DialogResult = MessageBox.Show("Are you sure you want to delete this key?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        Select Case answer
            Case DialogResult.Yes
                For Each item As ListViewItem In Me.lvwGPO.Items
                    If item.Checked = True Then
                        If item.SubItems(2).Text.StartsWith("HKLM\") = True Then
                            Try
                                ' The key is opened writable (True) because DeleteValue needs
                                ' write access.
                                Using regKey As RegistryKey = Registry.LocalMachine.OpenSubKey(item.Tag.ToString, True)
                                    regKey.DeleteValue(item.Text)
                                End Using
                                Me.lvwGPO.Items.Remove(item)
                            Catch ex As Exception
                                MessageBox.Show("That registry key could not be deleted. See the error message below:" & System.Environment.NewLine() & System.Environment.NewLine & ex.Message)
                            End Try
                        ElseIf item.SubItems(2).Text.StartsWith("HKCU\") = True Then
                            Try
                                Using regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(item.Tag.ToString, True)
                                    regKey.DeleteValue(item.Text)
                                End Using
                                Me.lvwGPO.Items.Remove(item)
                            Catch ex As Exception
                                MessageBox.Show("That registry key could not be deleted. See the error message below:" & System.Environment.NewLine() & System.Environment.NewLine & ex.Message)
                            End Try
                        End If
                    End If
                Next
        End Select
    End Sub

End Class
