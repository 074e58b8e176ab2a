Imports AVERT

''' <summary>
''' Builds two saved automation reports through frmReport, then opens the main window's Reports
''' page. It checks that the page lists both reports and that the selected report shows its own
''' run's times, scanner, settings and logs. SaveReport fills the shared run variables, then shows
''' and closes frmReport. Both reports must exist before lblReports is clicked, or the count would
''' not read two. The log folder written first carries the first run's start time, and that is how
''' its asquared.log belongs to that report.
''' </summary>
<Collection("AVERT")>
Public Class ReportsTests

    ''' <summary>Shows and closes the automation report, which saves it, for a run with one scanner.</summary>
    Private Shared Sub SaveReport(ByVal start As String, ByVal finish As String, ByVal took As String, ByVal asquared As Boolean)
        ' Only one of the two scanner checks is set: True gives Asquared with Thorough, and False
        ' gives ClamWin with ClamWinMin, which is listed as "ClamWin Quick"; Trend Micro and
        ' Spybot stay off.
        StartDateTime = start
        EndDateTime = finish
        AutomationTime = took
        AsquaredCheck = asquared
        AsquaredInstalled = True
        AsquaredThorough = True
        ClamWinCheck = Not asquared
        ClamWinInstalled = True
        ClamWinMin = True
        TrendMicroCheck = False
        SpybotCheck = False
        Dim report As New frmReport
        report.Show()
        report.Close()
    End Sub

    <Fact>
    Sub ChosenReportShowsItsOwnRunAndLogs()
        Program.Prepare()
        Directory.CreateDirectory(AppData & "/Logs/IndividualLogs/12-01-2026_09.00.00")
        File.WriteAllText(AppData & "/Logs/IndividualLogs/12-01-2026_09.00.00/asquared.log", "A2cmd scan of C:\")
        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowMain()
                  SaveReport("12/01/2026 09:00:00", "12/01/2026 10:00:00", "01 Hours 00 Minutes 00 Seconds", True)
                  SaveReport("12/02/2026 21:30:00", "12/02/2026 23:45:00", "02 Hours 15 Minutes 00 Seconds", False)
                  ClickOn(main.lblReports)
                  Assert.Equal("Select Report (2)", main.lblSelectaReport.Text)

                  ' List items are file names with a leading space: the start time 12/02/2026
                  ' 21:30:00 appears as " 12-02-2026 21.30.00.xml".
                  main.bxReports.SelectedItem = " 12-02-2026 21.30.00.xml"
                  Assert.Equal({"12/02/2026 21:30:00", "12/02/2026 23:45:00"}, {main.lblStartDateTime.Text, main.lblEndDateTime.Text})
                  Assert.Equal("ClamWin Quick", main.lvwScanners.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text).Single())
                  Assert.Contains("Scans:" & vbTab & vbTab & "Scans utilized", main.rtbSettings.Text)

                  main.bxReports.SelectedItem = " 12-01-2026 09.00.00.xml"
                  Assert.Equal({"12/01/2026 09:00:00", "12/01/2026 10:00:00", "01 Hours 00 Minutes 00 Seconds"}, {main.lblStartDateTime.Text, main.lblEndDateTime.Text, main.lblAutomationTime.Text})
                  Assert.Equal("Asquared Thorough", main.lvwScanners.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & " " & i.SubItems(1).Text).Single())
                  Assert.Equal("asquared.log", main.lvwLogs.Items.Cast(Of ListViewItem).Single().Text)
                  main.tabSummary.SelectedTab = main.TabPage1
                  main.lvwLogs.Items(0).Selected = True
                  Assert.Equal("A2cmd scan of C:\", main.rtbLogs.Text)
              End Sub)
    End Sub

End Class
