Imports System.Text
Imports Microsoft.Win32

<Collection("AVERT")>
Public Class ToolsTests

    ''' <summary>
    ''' Shows the main window and switches it to the Tools page, the starting point for every test
    ''' in this class.
    ''' </summary>
    Private Shared Function ShowTools() As AVERT.frmMain
        Dim main As AVERT.frmMain = ShowMain()
        ClickOn(main.lblTools)
        Return main
    End Function

    <Fact>
    Sub FixesRepairTheRegistry()
        Program.Prepare()
        ' Task Manager is disabled and a proxy is set before the UI runs, so each fix has a value
        ' to undo; the results are read back after RunUI returns.
        Using policies As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System")
            policies.SetValue("DisableTaskMgr", 1, RegistryValueKind.DWord)
        End Using
        Using internet As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Internet Settings")
            internet.SetValue("ProxyEnable", 1, RegistryValueKind.DWord)
            internet.SetValue("ProxyServer", "proxy.example:8080")
        End Using
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowTools()
                  ClickOn(main.lblART)
                  ' lblART is clicked first so the switch to the fixes page can be seen: page 0 is
                  ' selected, lblFixes is bold and lblART is no longer bold.
                  ClickOn(main.pnFixes)
                  Assert.Equal(0, main.AvertWizard1.SelectedIndex)
                  Assert.True(main.lblFixes.Font.Bold)
                  Assert.False(main.lblART.Font.Bold)
                  ' Created before the links are followed, so every box is answered OK and its
                  ' text is kept in order, one per link.
                  Dim boxes As New Boxes(Function(text) DialogResult.OK)
                  ClickLink(main.lblFix_SysTools)
                  ' No hosts file is known for this OS: nothing is written, and that is what is shown.
                  ClickLink(main.lblFix_WinHosts)
                  ClickLink(main.lblFix_Proxy)
                  Assert.Equal({"Success!", "AVERT does not know the hosts file of Unix, so it was not reset.", "Success!"}, boxes.Texts)
                  ' With WinHostsCheck set, runTools gets throwaway controls and must record an
                  ' error for the hosts step in winHostsFileAction.
                  AVERT.modVariables.WinHostsCheck = True
                  Call New AVERT.jaldedextools().runTools(New PictureBox, New Label, New Label)
                  Assert.StartsWith("There was an error", AVERT.modVariables.winHostsFileAction)
              End Sub)
        ' The Task Manager value is deleted outright, while the proxy is turned off with
        ' ProxyEnable set to 0 and an empty ProxyServer.
        Assert.Null(Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System").GetValue("DisableTaskMgr"))
        Dim settings As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Internet Settings")
        Assert.Equal(0, settings.GetValue("ProxyEnable"))
        Assert.Equal("", settings.GetValue("ProxyServer"))
    End Sub

    <Fact>
    Sub ArtListsImportsAndDeletesBackups()
        Program.Prepare()
        Directory.CreateDirectory(AppData & "/Registry")
        ' Backups are written as UTF-16 .reg files; the first holds a string and a dword of hex
        ' 2a, which reads back as 42, and the second holds only the header.
        File.WriteAllText(AppData & "/Registry/12-01-2026_09.00.00.reg", "Windows Registry Editor Version 5.00" & vbCrLf & vbCrLf &
                          "[HKEY_CURRENT_USER\SOFTWARE\AVERT Restored]" & vbCrLf & """Backup""=""12-01""" & vbCrLf & """Count""=dword:0000002a" & vbCrLf, Encoding.Unicode)
        File.WriteAllText(AppData & "/Registry/12-02-2026_09.00.00.reg", "Windows Registry Editor Version 5.00" & vbCrLf, Encoding.Unicode)
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowTools()
                  ClickOn(main.lblART)
                  Assert.Equal(1, main.AvertWizard1.SelectedIndex)
                  ' Sorted by name so that index 0 is the 12-01 backup, whatever order the list
                  ' holds.
                  Dim backups As ListViewItem() = main.lvwReg.Items.Cast(Of ListViewItem).OrderBy(Function(i) i.Text).ToArray()
                  Assert.Equal({"12-01-2026_09.00.00.reg", "12-02-2026_09.00.00.reg"}, backups.Select(Function(i) i.Text))
                  ' Confirmation prompts beginning "Are you sure" get Yes and every other box gets
                  ' OK; the import gives two boxes, the second being its success report.
                  Dim boxes As New Boxes(Function(text) If(text.StartsWith("Are you sure"), DialogResult.Yes, DialogResult.OK))
                  backups(0).Selected = True
                  main.btnImport.PerformClick()
                  ' Messages are pumped until the window is enabled again and both boxes have been
                  ' answered.
                  WaitFor(Function() main.Enabled AndAlso boxes.Texts.Count = 2)
                  Assert.StartsWith("Registry import was successful!", boxes.Texts(1))
                  ' After the delete link, both the list and the Registry folder are empty.
                  ClickLink(main.lblDelete)
                  Assert.Empty(main.lvwReg.Items)
              End Sub)
        Dim restored As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\AVERT Restored")
        Assert.Equal("12-01", restored.GetValue("Backup"))
        Assert.Equal(42, restored.GetValue("Count"))
        Assert.Empty(Directory.GetFiles(AppData & "/Registry"))
    End Sub

    <Fact>
    Sub StartupManagerListsCommonStartupUntilTheEmptyStartupFolder()
        Program.Prepare()
        ' The common Startup folder lives under RunFolder, gets one shortcut through the stub
        ' shell, and is registered in Shell Folders so the startup manager finds it.
        Dim common As String = Program.RunFolder & "/Common Startup"
        Directory.CreateDirectory(common)
        Dim link As Object = New Stubs.WScriptShell().CreateShortcut(common & "/Updater.lnk")
        link.TargetPath = "/opt/updater/updater.exe"
        link.Arguments = "/background"
        link.Save()
        Using folders As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders")
            folders.SetValue("Common Startup", common)
        End Using
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowTools()
                  ' The panel is disabled, yet ClickOn calls OnClick directly, so the handler
                  ' still runs.
                  Assert.False(main.pnStartup.Enabled)
                  ' Mono gives the personal Startup folder as an empty path, which ends the listing.
                  Dim failure As Exception = Assert.ThrowsAny(Of Exception)(Sub() ClickOn(main.lblStartup))
                  Assert.IsAssignableFrom(Of ArgumentException)(failure.InnerException)
                  ' The page switch and the common Startup entry, written as the quoted target
                  ' followed by its arguments, both happen before the listing stops.
                  Assert.Equal(2, main.AvertWizard1.SelectedIndex)
                  Assert.Equal("""/opt/updater/updater.exe"" /background", main.lvwStartupItems.Items.Cast(Of ListViewItem).Single().Text)
              End Sub)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Sub AsuDownloadsSignaturesIntoTheChosenFolder(ByVal trendConfigAndUpdaterThere As Boolean)
        Program.Prepare("Sophos", "TrendMicro", "Vba32", "SpybotSD")
        Dim target As String = Program.RunFolder & "/asu"
        ' Cleared first so that every file checked at the end comes from this run.
        If Directory.Exists(target) Then Directory.Delete(target, True)
        Dim opr As String = Program.RunFolder & "/www/www.trendmicro.com/ftp/products/pattern/opr.ini"
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        If Not trendConfigAndUpdaterThere Then
            ' The server lacks Trend Micro's configuration, and PATH has 7za and wget but no update.bat.
            File.Move(opr, opr & ".away")
            ' The tools folder replaces the stubs path entry in PATH, so only 7za and wget stay
            ' reachable.
            Dim tools As String = Program.RunFolder & "/tools"
            Directory.CreateDirectory(tools)
            File.Copy(Stubs.Run.StubsFolder & "/path/7za", tools & "/7za", True)
            File.Copy(Stubs.Run.StubsFolder & "/path/wget", tools & "/wget", True)
            Environment.SetEnvironmentVariable("PATH", path.Replace(Stubs.Run.StubsFolder & "/path", tools))
        End If
        ' Filled inside the UI thread so the task list can be checked after RunUI returns.
        Dim steps As String() = Nothing
        ' The Finally restores PATH and opr.ini even when the test fails, so later tests see the
        ' usual setup.
        Try
            RunUI(Sub()
                      Dim main As AVERT.frmMain = ShowTools()
                      Assert.False(main.pnASU.Enabled)
                      ClickOn(main.pnASU)
                      Assert.Equal(3, main.AvertWizard1.SelectedIndex)
                      main.txtUpdateDirASU.Text = target
                      Dim boxes As New Boxes(Function(text) DialogResult.OK)
                      main.btnDownloadSigsTagged.PerformClick()
                      ' Waits up to 30 seconds for the final box; a Trend Micro configuration
                      ' error adds one more box, which comes first.
                      WaitFor(Function() boxes.Texts.Contains("The signature downloads are done."), 30)
                      Assert.Equal(If(trendConfigAndUpdaterThere, 1, 2), boxes.Texts.Count)
                      If Not trendConfigAndUpdaterThere Then Assert.StartsWith("There was an issue downloading the configuration file for Trend Micro", boxes.Texts(0))
                      steps = main.lvwTasks.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                  End Sub)
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
            If File.Exists(opr & ".away") Then File.Move(opr & ".away", opr)
        End Try
        ' The Vba32 step's text starts with "x  -y" and names the Scanners\Vba32 zip files.
        Assert.Contains(steps, Function(s) s.StartsWith("x  -y") AndAlso s.Contains("Scanners\Vba32\*.zip"))
        Assert.Contains(steps, Function(s) s.Contains("sophos_signatures.zip"))
        ' A Trend zip step appears only when the configuration is present, and an update.bat step
        ' appears only when it is absent.
        Assert.Equal(trendConfigAndUpdaterThere, steps.Any(Function(s) s.Contains("trend_signatures.zip")))
        Assert.Equal(Not trendConfigAndUpdaterThere, steps.Any(Function(s) s.StartsWith("update.bat: ")))
        Assert.True(File.Exists(target & "/Sophos/sophos_signatures.zip"))
        ' Spybot's download is unpacked in its folder; Mono cannot start the zip step after it, whose quoted folder ends in \".
        Assert.True(File.Exists(target & "/SpybotSD/Includes/spybotsd.sbi"))
        Assert.Contains(steps, Function(s) s.StartsWith("7za: "))
        ' Trend Micro's zip and vba32.udb are on disk only in the case where the configuration and
        ' the updater are there.
        Assert.Equal(trendConfigAndUpdaterThere, File.Exists(target & "/TrendMicro/trend_signatures.zip"))
        Assert.Equal(trendConfigAndUpdaterThere, File.Exists(target & "/Vba32/vba32.udb"))
    End Sub

    <Fact>
    Sub AsuNeeds7zaAndWget()
        Program.Prepare("Sophos")
        ' With 7za.exe removed from Utilities, the download stops at a single box and queues no
        ' tasks.
        File.Delete(Application.StartupPath & "/Utilities/7Zip/7za.exe")
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowTools()
                  ClickOn(main.lblASU)
                  Dim boxes As New Boxes(Function(text) DialogResult.OK)
                  main.btnDownloadSigsTagged.PerformClick()
                  Assert.Equal({"7zip or wget are missing from their inital directories. Please redownload the AVERT package to restore these files."}, boxes.Texts)
                  Assert.Empty(main.lvwTasks.Items)
              End Sub)
    End Sub

End Class
