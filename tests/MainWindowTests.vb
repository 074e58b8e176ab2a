Imports System.Threading

''' <summary>
''' Shares the Program fixture, server and environment with AutomationTests.
''' </summary>
<Collection("AVERT")>
Public Class MainWindowTests

    ''' <summary>
    ''' The file the local server returns as the latest version number.
    ''' </summary>
    Private Shared ReadOnly UpdateText As String = Program.RunFolder & "/www/updates.example/Update/2_2/free/update.txt"

    ''' <summary>
    ''' In the cases, 22 counts as current and 23 as newer. Stopping the server gives the connection
    ''' message. Removing the file gives the download message.
    ''' </summary>
    <Theory>
    <InlineData("22", True, "AVERT is up to date")>
    <InlineData("23", True, "An update for AVERT is available.")>
    <InlineData("22", False, "An internet connection could not be established!")>
    <InlineData(Nothing, True, "The update information could not be downloaded.")>
    Sub UpdateCheckTellsTheOutcome(ByVal served As String, ByVal serverAnswers As Boolean, ByVal message As String)
        Program.Prepare()
        If served Is Nothing Then File.Delete(UpdateText) Else File.WriteAllText(UpdateText, served)
        ' This is the same call Dispose makes to stop the server. The server is started again in
        ' Finally.
        If Not serverAnswers Then Stubs.Run.Server(Program.RunFolder, True)
        Try
            RunUI(Sub()
                      Dim main As AVERT.frmMain = ShowMain()
                      ' No declines the offered update, so nothing is downloaded.
                      Dim boxes As New Boxes(Function(text) DialogResult.No)
                      ClickOn(main.picUpdate)
                      ' Exactly one box must appear, and its text must start with the expected
                      ' message.
                      Assert.StartsWith(message, boxes.Texts.Single())
                      Assert.True(main.Visible)
                  End Sub)
        Finally
            ' Restores the served version and the server so later tests see the usual state.
            File.WriteAllText(UpdateText, "22")
            If Not serverAnswers Then Stubs.Run.Server(Program.RunFolder)
        End Try
        ' The check must not leave update.txt beside the program.
        Assert.False(File.Exists(Application.StartupPath & "/update.txt"))
    End Sub

    <Fact>
    Sub SettingsDownloadScannersUntilTheRestart()
        Program.Prepare()
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowMain()
                  Dim helpShown As Boolean = False
                  ' Closes the help window as soon as it is visible.
                  Whenever(Function()
                               Dim help As AVERT.frmHelpAvira = OpenForm(Of AVERT.frmHelpAvira)()
                               If help Is Nothing OrElse Not help.Visible Then Return False
                               helpShown = True
                               help.Close()
                               Return True
                           End Function)
                  ' Once settings is visible, opens its help, picks preset 2 and starts the
                  ' download.
                  Whenever(Function()
                               Dim settings As AVERT.frmSettings = OpenForm(Of AVERT.frmSettings)()
                               If settings Is Nothing OrElse Not settings.Visible Then Return False
                               ClickOn(settings.picHelpAvira)
                               settings.bxScans.SelectedIndex = 2
                               settings.btnDownload.PerformClick()
                               Return True
                           End Function)
                  ' Application.Restart would start the test runner again: the test stops at its message.
                  Dim boxes As New Boxes(Function(text)
                                             If Not text.StartsWith("Downloads are complete") Then Return DialogResult.Yes
                                             Thread.CurrentThread.Abort()
                                             Return Nothing
                                         End Function)
                  ' The gear opens the settings window, which starts the chain above.
                  ClickOn(main.picGear)
              End Sub)
        ' Only the scanners of preset 2 are downloaded. The fourth zip must be absent.
        For Each zip As String In {"Asquared/a2cmd.zip", "ClamWin/ClamWin.zip", "SpybotSD/SpybotSD.zip"}
            Assert.True(File.Exists(Application.StartupPath & "/Scanners/" & zip), zip)
        Next
        Assert.False(File.Exists(Application.StartupPath & "/Scanners/Sophos/SAV32CLI.zip"))
        ' The scanners came over TLS: no plain request for them reached the server.
        Assert.DoesNotContain("GET http://downloads.example/", File.ReadAllText(Program.RunFolder & "/access.log"))

        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowMain()
                  ' After the downloads, exactly rows 2 to 8 of the ten portable rows are red.
                  Assert.Equal({2, 3, 4, 5, 6, 7, 8}, Enumerable.Range(0, 10).Where(Function(i) main.lvwApps.Items(i).BackColor = Color.Red))
                  Dim settings As AVERT.frmSettings = AVERT.My.MyProject.Forms.frmSettings
                  settings.Show()
                  ' A downloaded scanner's checkbox shows green, and one that was not downloaded
                  ' shows black.
                  Assert.Equal(Color.Green, settings.chkSpybot.ForeColor)
                  Assert.Equal(Color.Black, settings.chkSophos.ForeColor)
              End Sub)
    End Sub

    <Fact>
    Sub TagDriveTagsAndUntagsAndFillsTheMainWindow()
        Program.Prepare()
        ' Starts with no drive tagged, so the first pass sees "No".
        File.Delete("/AVERT_Device.tag")
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowMain()
                  Dim boxes As New Boxes(Function(text) DialogResult.OK)
                  For Each tag As Boolean In {True, False}
                      ' Each pass finds the tagging window, checks the root drive's state, tags or
                      ' untags it, and closes the window.
                      Whenever(Function()
                                   Dim tagging As AVERT.frmTagDrive = OpenForm(Of AVERT.frmTagDrive)()
                                   If tagging Is Nothing OrElse Not tagging.Visible Then Return False
                                   Dim root As ListViewItem = tagging.lvwDrives.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "/")
                                   Assert.Equal(If(tag, "No", "Yes"), root.SubItems(1).Text)
                                   root.Selected = True
                                   If tag Then tagging.btnTagDrive.PerformClick() Else tagging.btnRemoveTag.PerformClick()
                                   Assert.Equal(tag, File.Exists("/AVERT_Device.tag"))
                                   tagging.btnClose.PerformClick()
                                   Return True
                               End Function)
                      If tag Then ClickLink(main.lblTagDrive) Else ClickLink(main.lblTagDriveASU)
                      ' After each pass, both pages' text boxes and the ASU checkbox follow the
                      ' tag.
                      Assert.Equal(If(tag, "/", """<No drive tagged>"""), main.txtTaggedDrive.Text)
                      Assert.Equal(If(tag, "/", """<Insert Tagged Drive>"""), main.txtTaggedDriveASU.Text)
                      Assert.Equal(tag, main.chkTaggedDriveASU.Checked)
                  Next
                  ' Two confirmations must appear, in order: one for tagging and one for removing
                  ' the tag.
                  Assert.Equal({"Successfully tagged drive /", "Successfully removed tag from drive /"}, boxes.Texts)
              End Sub)
        Assert.False(File.Exists("/AVERT_Device.tag"))
    End Sub

    <Fact>
    Sub MoreInformationAndHelpOpenTheHelpWindows()
        Program.Prepare()
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowMain()
                  Dim shown As Integer = 0
                  Whenever(Function()
                               Dim info As AVERT.frmMoreInfo = OpenForm(Of AVERT.frmMoreInfo)()
                               If info Is Nothing OrElse Not info.Visible Then Return False
                               shown += 1
                               info.Close()
                               ' True is returned only at the second window, so the same watch
                               ' catches both the link and the help icon.
                               Return shown = 2
                           End Function)
                  ClickLink(main.lblMoreInfo)
                  ClickOn(main.picHelp)
                  Assert.Equal(2, shown)
                  Dim configHelp As String = Nothing
                  Whenever(Function()
                               Dim help As AVERT.frmHelpConfig = OpenForm(Of AVERT.frmHelpConfig)()
                               If help Is Nothing OrElse Not help.Visible Then Return False
                               ' The heading is read before OK closes the window.
                               configHelp = help.lblHeading.Text
                               help.btnOK.PerformClick()
                               Return True
                           End Function)
                  ClickOn(main.picHelpConfig)
                  Assert.Equal("Scan configuration templates", configHelp)
              End Sub)
    End Sub

End Class
