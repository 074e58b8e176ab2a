Imports Microsoft.Win32

''' <summary>
''' The collection name matches the CollectionDefinition on Program, so xUnit builds one Program for
''' these tests and for those in MainWindowTests, and it runs tests in the same collection one at a
''' time rather than in parallel.
''' </summary>
<Collection("AVERT")>
Public Class AutomationTests

    ''' <summary>Runs Start on the Automation page and answers Yes; returns the steps shown.</summary>
    Private Shared Function RunAutomation(ByVal main As AVERT.frmMain, ByVal start As Button) As List(Of String)
        ' Holds the task texts in the order they appeared. Every add is made under a lock on the
        ' list itself.
        Dim steps As New List(Of String)
        Whenever(Function()
                     Dim progress As AVERT.frmAutomation = OpenForm(Of AVERT.frmAutomation)()
                     If progress Is Nothing Then Return False
                     ' Each later change of the progress label appends the new task text, so the
                     ' list follows the run step by step.
                     AddHandler progress.lblTask.TextChanged, Sub()
                                                                  SyncLock steps
                                                                      steps.Add(progress.lblTask.Text)
                                                                  End SyncLock
                                                              End Sub
                     ' The task shown when the window is found; repeats of it raise no TextChanged.
                     SyncLock steps
                         ' This is the text the label already shows when the window is found.
                         ' Without this add, a first step that was set before the handler was
                         ' attached would be missing from the list.
                         steps.Add(progress.lblTask.Text)
                     End SyncLock
                     Return True
                 End Function)
        ' Every message box raised during the run is answered Yes, whatever its text.
        Dim boxes As New Boxes(Function(text) DialogResult.Yes)
        start.PerformClick()
        ' The report window opening marks the end of the run. The list returned holds every step
        ' shown up to that point.
        WaitFor(Function() OpenForm(Of AVERT.frmReport)() IsNot Nothing)
        Return steps
    End Function

    ''' <summary>
    ''' Single throws unless exactly one run folder exists under IndividualLogs. This relies on
    ''' Prepare deleting AppData before each test, so only the current run's folder is there.
    ''' </summary>
    Private Shared Function RunLogs() As String
        Return Directory.GetDirectories(AppData & "/Logs/IndividualLogs").Single()
    End Function

    ''' <summary>
    ''' The two cases are removal on with opr.ini served, and removal off with opr.ini moved away.
    ''' </summary>
    <Theory>
    <InlineData(True, True)>
    <InlineData(False, False)>
    Sub BalancedRunSavesReportLogsAndRegistryBackup(ByVal removeInfections As Boolean, ByVal trendConfigServed As Boolean)
        ' Offers only these four scanners' zips beside the program.
        Program.Prepare("Asquared", "ClamWin", "TrendMicro", "SpybotSD")
        ' The marker's value carries the case, so the exported .reg file checked at the end must
        ' come from this run's registry backup.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\AVERT Test")
            key.SetValue("Marker", "removals " & removeInfections)
        End Using
        ' Without Trend Micro's configuration on the server its update is left out and the run goes on.
        Dim opr As String = Program.RunFolder & "/www/www.trendmicro.com/ftp/products/pattern/opr.ini"
        ' The file is moved back in the Finally block, so later tests find opr.ini whatever
        ' happens here.
        If Not trendConfigServed Then File.Move(opr, opr & ".away")
        Dim steps As List(Of String) = Nothing
        Try
            RunUI(Sub()
                      Dim main As AVERT.frmMain = ShowMain()
                      main.chkRemoveInfections.Checked = removeInfections
                      ' Preset index 1 must run exactly the four offered scanners. The report rows
                      ' are checked against them in order below.
                      main.bxScans.SelectedIndex = 1
                      steps = RunAutomation(main, main.btnScan)
                      Dim report As AVERT.frmReport = OpenForm(Of AVERT.frmReport)()
                      Assert.Equal({"Asquared Quick", "ClamWin Quick", "Trend Micro Blended", "Spybot S&D Quick"},
                                   report.lvwScanners.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text))
                      report.btnClose.PerformClick()
                      ' Closing the report must bring the main window back.
                      Assert.True(main.Visible)
                  End Sub)
        Finally
            If Not trendConfigServed Then File.Move(opr & ".away", opr)
        End Try

        ' The expected steps must appear in this order, but other steps may come between them.
        Dim expected As String() = {"7za", "Signature Updates", "Asquared", "ClamWin", "Trend Micro", "Spybot S&D", "CCleaner", "Registry Export"}
        Dim at As Integer = 0
        For Each shown As String In steps
            ' The index moves on only when the next expected step is seen. For example, the list
            ' "7za, Extract, Signature Updates, …" still brings the index to 8. A step that
            ' appears out of order leaves the index short, and the assertion fails.
            If at < expected.Length AndAlso shown = expected(at) Then at += 1
        Next
        Assert.True(at = expected.Length, "Steps shown: " & String.Join(", ", steps))

        ' Single also asserts that the run wrote exactly one XML report.
        Dim xml As String = File.ReadAllText(Directory.GetFiles(AppData & "/Logs", "*.xml").Single())
        Assert.Contains("<ScannerName>Trend Micro</ScannerName>", xml)
        Dim logs As String = RunLogs()
        ' Each of the four scanners leaves exactly one log in the run folder. The names are sorted
        ' so their order on disk does not matter.
        Assert.Equal({"asquared.log", "clamwin.log", "spybot.log", "trendmicro.log"}, Directory.GetFiles(logs).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        ' The scanner program writes "Infected: " and the full path for each file holding the
        ' EICAR string. Program.Eicar is that planted file.
        Assert.Contains("Infected: " & Program.Eicar, File.ReadAllText(logs & "/asquared.log"))
        ' The scanner logs "Loaded: " for every file in its signature folder. The lpt$vpn.12345
        ' file is present only when the update ran, and the update runs only when opr.ini was
        ' served.
        Assert.Equal(trendConfigServed, File.ReadAllText(logs & "/trendmicro.log").Contains("Loaded: lpt$vpn.12345"))
        ' The planted file survives exactly when removal is off.
        Assert.Equal(Not removeInfections, File.Exists(Program.Eicar))
        Assert.Equal(removeInfections, File.ReadAllText(logs & "/asquared.log").Contains("Deleted: " & Program.Eicar))
        ' The marker string, for example "removals True", must appear as a quoted name=value pair
        ' in the single .reg export.
        Assert.Contains("""Marker""=""removals " & removeInfections & """", File.ReadAllText(Directory.GetFiles(AppData & "/Registry", "*.reg").Single()))
        ' The cleanup step must leave the Temp folder under RunFolder empty.
        Assert.Empty(Directory.GetFileSystemEntries(Program.RunFolder & "/Temp"))
    End Sub

    ''' <summary>
    ''' Tagged case: the scanners must load tagged.sig and tagged.ide from the drive's zips.
    ''' Untagged case: a2cmd /u writes SIGNATURES/a2cmd.sig under its working folder, and the other
    ''' scanner keeps its bundled sophos.ide.
    ''' </summary>
    <Theory>
    <InlineData(True, "tagged.sig", "tagged.ide")>
    <InlineData(False, "SIGNATURES/a2cmd.sig", "sophos.ide")>
    Sub CustomRunUsesTheChosenSignatures(ByVal tagged As Boolean, ByVal asquaredSignature As String, ByVal sophosSignature As String)
        Program.Prepare("Asquared", "Sophos", "VIPRE")
        ' VIPRE's folder already holds a log: both end in vipre.log.
        Directory.CreateDirectory(AppData & "/VIPRE")
        ' An earlier log already sits in that folder, so the vipre.log collected must hold both
        ' the earlier text and this run's scan.
        File.WriteAllText(AppData & "/VIPRE/VIPRE_earlier.csv", "Earlier VIPRE log" & vbLf)
        ' Builds the signature zips under /AVERT_Signatures on the root drive, one per scanner,
        ' each holding the named file.
        Stubs.Run.MakeZip("/AVERT_Signatures/Asquared/signatures.zip", {"tagged.sig"})
        Stubs.Run.MakeZip("/AVERT_Signatures/Sophos/signatures.zip", {"tagged.ide"})
        ' An empty tag file at the root makes "/" the tagged drive, as the txtTaggedDrive
        ' assertion confirms.
        File.WriteAllText("/AVERT_Device.tag", "")
        Try
            RunUI(Sub()
                      Dim main As AVERT.frmMain = ShowMain()
                      ' Preset 3 makes btnScan open the wizard's page 2 instead of starting a run.
                      main.bxScans.SelectedIndex = 3
                      main.btnScan.PerformClick()
                      Assert.Equal(2, main.AvertWizard.SelectedIndex)
                      Assert.Equal("/", main.txtTaggedDrive.Text)
                      main.lvwApps.Items(3).Checked = True
                      main.lvwApps.Items(4).Checked = True
                      main.btnThoroughSophos.Checked = True
                      ' Tagged-drive signatures stay disabled in the Free edition; the test sets them behind that gate.
                      Assert.False(main.chkTagDrive.Enabled)
                      If tagged Then main.chkTagDrive.Checked = True
                      ' bxTaggedDrive follows the checkbox. The run is then started with the
                      ' second page's button.
                      Assert.Equal(tagged, main.bxTaggedDrive.Enabled)
                      RunAutomation(main, main.btnScan2)
                      OpenForm(Of AVERT.frmReport)().Close()
                  End Sub)
        Finally
            ' Both root entries are removed even on failure, so no later test sees a tagged drive.
            File.Delete("/AVERT_Device.tag")
            Directory.Delete("/AVERT_Signatures", True)
        End Try
        Dim logs As String = RunLogs()
        ' The log lists signature files relative to the signature folder. SIGNATURES/a2cmd.sig
        ' therefore shows that the a2cmd update wrote into the working folder.
        Assert.Contains("Loaded: " & asquaredSignature, File.ReadAllText(logs & "/asquared.log"))
        Dim sophosLog As String = File.ReadAllText(logs & "/sophos.log")
        Assert.Contains("Loaded: " & sophosSignature, sophosLog)
        ' The logged switch line must hold this run of switches, including -remove.
        Assert.Contains(" -all -sc -rec -remove ", sophosLog)
        Dim vipreLog As String = File.ReadAllText(logs & "/vipre.log")
        Assert.Contains("Earlier VIPRE log", vipreLog)
        Assert.Contains("VIPRERescueScanner scan of", vipreLog)
    End Sub

    ''' <summary>Shows the list's tab and selects one of its rows, as a click on it does.</summary>
    Private Shared Sub PickRow(ByVal tabs As TabControl, ByVal list As ListView, ByVal row As Integer)
        ' The cast throws unless the list sits directly on a tab page.
        tabs.SelectedTab = CType(list.Parent, TabPage)
        list.Items(row).Selected = True
    End Sub

    <Fact>
    Sub PresetsAndPickedRowsChooseScannersAndTheirBoxes()
        Program.Prepare()
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowMain()
                  ' Neither preset 0 nor preset 2 may check the first installed row or set
                  ' AVGCheck.
                  For Each preset As Integer In {0, 2}
                      main.bxScans.SelectedIndex = preset
                      Assert.False(main.lvwAppsInstalled.Items(0).Checked)
                      Assert.False(AVERT.modVariables.AVGCheck, "AVG runs in preset " & preset)
                  Next
                  ' Preset 3 and btnScan open the page with the scanner lists.
                  main.bxScans.SelectedIndex = 3
                  main.btnScan.PerformClick()
                  ' AVG's row stays selected while a portable row is picked: the picked row's box shows.
                  PickRow(main.tcApplications, main.lvwAppsInstalled, 0)
                  Assert.True(main.bxAVG.Visible)
                  PickRow(main.tcApplications, main.lvwApps, 0)
                  Assert.Equal({True, False}, {main.boxA2.Visible, main.bxAVG.Visible})
                  PickRow(main.tcApplications, main.lvwApps, 9)
                  ' Deselecting the row first matters because setting Selected on a row that is
                  ' already selected raises no change. Without it, the installed row's box would
                  ' not be shown again.
                  main.lvwAppsInstalled.Items(0).Selected = False
                  PickRow(main.tcApplications, main.lvwAppsInstalled, 0)
                  Assert.Equal({True, False}, {main.bxAVG.Visible, main.bxSpybot.Visible})

                  ' frmOptions has the same lists and boxes and must switch them the same way.
                  Dim options As New AVERT.frmOptions
                  options.Show()
                  PickRow(options.tcApplications, options.lvwAppsInstalled, 0)
                  PickRow(options.tcApplications, options.lvwApps, 0)
                  Assert.Equal({True, False}, {options.boxA2.Visible, options.bxAVG.Visible})
              End Sub)
    End Sub

    <Fact>
    Sub SignatureSettingsAreReadBackFromTheProgramFolder()
        Dim signatures As New AVERT.jaldedexignatures
        Dim workingDirectory As String = Environment.CurrentDirectory
        ' The working folder is moved elsewhere while the file is written. Reading it back after
        ' the folder is restored works only if the file did not go to the working folder.
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            ' The arguments are scanner name and URL pairs, followed by a user name and a
            ' password.
            signatures.createSigFile("Asquared", "http://a.example/", "Trend Micro", "http://t.example/", "", "", "", "", "", "", "user", "secret")
        Finally
            Environment.CurrentDirectory = workingDirectory
        End Try
        Dim url As New TextBox
        ' readReport looks up the scanner by name and puts its stored URL into the box.
        signatures.readReport("Trend Micro", url)
        Assert.Equal("http://t.example/", url.Text)
    End Sub

    <Fact>
    Sub StartWarnsWithoutTaskOrTaggedDrive()
        Program.Prepare()
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowMain()
                  ' Every warning box is answered OK, and its text is recorded in boxes.Texts.
                  Dim boxes As New Boxes(Function(text) DialogResult.OK)
                  main.chkScans.Checked = False
                  main.chkTemps.Checked = False
                  main.chkRegistry.Checked = False
                  ' With all three tasks off, the first click must warn that no task is chosen.
                  main.btnScan.PerformClick()
                  main.chkScans.Checked = True
                  main.bxScans.SelectedIndex = 3
                  main.btnScan.PerformClick()
                  main.chkTagDrive.Checked = True
                  ' The tag option is on while no drive is tagged, so this click must warn and
                  ' start nothing.
                  main.btnScan2.PerformClick()
                  Assert.Equal({"Please select a task to begin.", "You can't choose ""Tag Drive"" and not tag a drive silly!"}, boxes.Texts)
                  ' Neither click may open the progress window.
                  Assert.Null(OpenForm(Of AVERT.frmAutomation)())
              End Sub)
    End Sub

    <Fact>
    Sub OsCleanupWizardResetsUserSettingsAndRemovesPolicies()
        Program.Prepare()
        Const policies As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Using desktop As RegistryKey = Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
            ' Values are planted for the wizard to show and reset.
            desktop.SetValue("SCRNSAVE.EXE", "C:\Windows\hijack.scr")
        End Using
        Using ie As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\Main")
            ie.SetValue("Start Page", "http://hijack.example/")
            ie.SetValue("Search Page", "http://hijack.example/search")
        End Using
        Using explorer As RegistryKey = Registry.CurrentUser.CreateSubKey(policies)
            explorer.SetValue("NoFolderOptions", 1, RegistryValueKind.DWord)
        End Using
        Using folders As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders")
            ' The common Startup folder under HKLM is pointed at RunFolder.
            folders.SetValue("Common Startup", Program.RunFolder)
        End Using
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowMain()
                  main.chkScans.Checked = False
                  main.chkTemps.Checked = False
                  main.chkRegistry.Checked = False
                  ' chkCleanup is disabled, yet checking it in code still selects the OS cleanup
                  ' task.
                  Assert.False(main.chkCleanup.Enabled)
                  main.chkCleanup.Checked = True
                  RunAutomation(main, main.btnScan)
                  Dim report As AVERT.frmReport = OpenForm(Of AVERT.frmReport)()
                  ' When cleanup was chosen, the report's close button turns into "&Next".
                  Assert.Equal("&Next", report.btnClose.Text)
                  Assert.Contains("OS Cleanup:" & vbTab & "Utilized", report.rtbSettings.Text)

                  report.btnClose.PerformClick()
                  ' Next opens page 1, which shows the planted screensaver and browser pages.
                  Assert.Equal(1, report.AvertWizardOS_Cleanup.SelectedIndex)
                  Assert.Equal({"C:\Windows\hijack.scr", "http://hijack.example/", "http://hijack.example/search"},
                               {report.txtScreensaver.Text, report.txtIEHomePage.Text, report.txtIESearchPage.Text})
                  report.btnResetIEHomepage.PerformClick()
                  report.btnRemoveScreensaver.PerformClick()

                  ' Mono gives the personal Startup folder as an empty path, which stops loading and applying the startup items; the test then lists the policies as btnNextFromStartup goes on to do.
                  Assert.IsAssignableFrom(Of ArgumentException)(Assert.ThrowsAny(Of Exception)(Sub() ClickOn(report.btnNextFromUserSettings)).InnerException)
                  ' ClickOn surfaces the handler's exception wrapped, so the ArgumentException is
                  ' looked for as its inner exception.
                  Assert.IsAssignableFrom(Of ArgumentException)(Assert.ThrowsAny(Of Exception)(Sub() ClickOn(report.btnNextFromStartup)).InnerException)
                  ' Fills lvwGPO directly, then shows page 3, as the failed step would have done.
                  Call New AVERT.jaldedex_oscleanup().EnumerateKeys(report.lvwGPO)
                  report.AvertWizardOS_Cleanup.SelectedIndex = 3
                  Dim row As ListViewItem = report.lvwGPO.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "NoFolderOptions")
                  ' Column 2 gives the key with its hive prefix.
                  Assert.Equal("HKCU\" & policies, row.SubItems(2).Text)
                  row.Checked = True
                  ' The boxes of RunAutomation answer Yes to the question.
                  report.btnRemoveGPO.PerformClick()
                  ' The checked row must leave the list once the removal is confirmed.
                  Assert.DoesNotContain(row, report.lvwGPO.Items.Cast(Of ListViewItem))
                  report.btnFinishFromGPO.PerformClick()
                  Assert.True(main.Visible)
              End Sub)
        ' Resetting the home page writes a fixed default address.
        Assert.Equal("http://www.microsoft.com/isapi/redir.dll?prd=ie&pver=6&ar=msnhome", Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main").GetValue("Start Page"))
        ' Removing the screensaver leaves an empty value rather than deleting the value.
        Assert.Equal("", Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("SCRNSAVE.EXE"))
        Assert.Null(Registry.CurrentUser.OpenSubKey(policies).GetValue("NoFolderOptions"))
        ' The run's XML report must record the cleanup task.
        Assert.Contains("OS Cleanup:", File.ReadAllText(Directory.GetFiles(AppData & "/Logs", "*.xml").Single()))
    End Sub

End Class
