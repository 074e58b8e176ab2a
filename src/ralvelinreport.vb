Imports System.Text
Imports System.Xml
Imports System.IO
Imports System.Security.Permissions
Imports System.Security.Principal
Imports System.Security.AccessControl
Public Class ralvelinreport
    Public Sub createReport(ByVal StartTime As String, ByVal EndTime As String, ByVal AutomationTime As String, ByVal strSettings As String, ByVal lvwScanners As ListView)
        Dim report As New XmlTextWriter(Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Logs\ " & replaceCharacters(StartTime) & ".xml", System.Text.Encoding.UTF8)
        Try
            report.WriteStartDocument(True)
            report.Formatting = Formatting.Indented
            report.Indentation = 2

            'Comments:
            report.WriteComment("Comments: PLEASE do not edit this document. Editing it could screw up AVERT's ability to read it.")

            report.WriteStartElement("Report") 'start of report


            'SUMMARY Node AREA

            report.WriteStartElement("Summary")
            createSummaryNode(StartTime, EndTime, AutomationTime, report)
            'close summary node
            report.WriteEndElement()

            'MALWARE Node AREA
            report.WriteStartElement("Malware")
            For Each item As ListViewItem In lvwScanners.Items
                createScannerNode(item.Text, item.SubItems(1).Text, report)
            Next
            'close malware node
            report.WriteEndElement()

            'SETTINGS NODE AREA
            report.WriteStartElement("Settings")
            createSettingsNode(strSettings, report)
            'close settings node
            report.WriteEndElement()

            'Closing the report
            report.WriteEndElement() '-Close the report element
            report.WriteEndDocument()
        Finally
            report.Close()
        End Try
    End Sub
    Public Sub readReport(ByVal fName As String, ByVal lblStart As Label, ByVal lblEndTime As Label, ByVal lblAutomationTime As Label, ByVal lvwScanners As ListView, ByVal rtb As RichTextBox)
        Dim Report As XmlDocument
        Dim nodes1, nodes2, nodes3, nodes4, nodes5 As XmlNodeList

        Report = New XmlDocument
        Report.XmlResolver = Nothing
        Report.Load(Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Logs\" & fName)

        nodes1 = Report.GetElementsByTagName("StartTime")
        nodes2 = Report.GetElementsByTagName("EndTime")
        nodes3 = Report.GetElementsByTagName("AutomationTime")
        nodes4 = Report.GetElementsByTagName("Scanner")
        nodes5 = Report.GetElementsByTagName("Information")

        lblStart.Text = nodes1.Item(0).InnerText()
        lblEndTime.Text = nodes2.Item(0).InnerText()
        lblAutomationTime.Text = nodes3.Item(0).InnerText()

        lvwScanners.Items.Clear()
        Dim lvwitem As ListViewItem
        For Each n As XmlNode In nodes4
            lvwitem = New ListViewItem
            lvwitem.Text = n.ChildNodes.Item(0).InnerText()
            lvwitem.SubItems.Add(n.ChildNodes.Item(1).InnerText)
            lvwScanners.Items.Add(lvwitem)
        Next

        rtb.Text = nodes5.Item(0).InnerText
    End Sub
    Private Sub createScannerNode(ByVal scannerName As String, ByVal scannerConfig As String, ByVal writer As XmlTextWriter)
        writer.WriteStartElement("Scanner")
        writer.WriteStartElement("ScannerName")
        writer.WriteString(scannerName)
        writer.WriteEndElement()
        writer.WriteStartElement("ScannerConfiguration")
        writer.WriteString(scannerConfig)
        writer.WriteEndElement()
        'close scanner node
        writer.WriteEndElement()
    End Sub

    Private Sub createSummaryNode(ByVal timeStart As String, ByVal timeEnd As String, ByVal timeAutomation As String, ByVal writer As XmlTextWriter)
        writer.WriteStartElement("StartTime")
        writer.WriteString(timeStart)
        writer.WriteEndElement()
        writer.WriteStartElement("EndTime")
        writer.WriteString(timeEnd)
        writer.WriteEndElement()
        writer.WriteStartElement("AutomationTime")
        writer.WriteString(timeAutomation)
        writer.WriteEndElement()
    End Sub
    Private Sub createSettingsNode(ByVal settings As String, ByVal writer As XmlTextWriter)
        writer.WriteStartElement("Information")
        writer.WriteString(settings)
        writer.WriteEndElement()
    End Sub
    Public Sub registerScanners(ByVal lvwScanners As ListView)
        If RunScans = False Then
            Dim scannersListItem As New ListViewItem
            scannersListItem.Text = "Scans were not utilized"
            scannersListItem.SubItems.Add("N/A")
            scannersListItem.SubItems.Add("N/A")
            scannersListItem.SubItems.Add("N/A")
            lvwScanners.Items.Add(scannersListItem)
        Else
            If AsquaredCheck = True Then
                Dim scannersListItem As New ListViewItem
                If AsquaredInstalled = True Then
                    scannersListItem.Text = "Asquared"
                Else
                    scannersListItem.Text = "Asquared was selected, but has not been downloaded"
                End If
                If AsquaredThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf AsquaredBlended = True Then
                    scannersListItem.SubItems.Add("Blended")
                ElseIf AsquaredMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If ClamWinCheck = True Then
                Dim scannersListItem As New ListViewItem
                If ClamWinInstalled = True Then
                    scannersListItem.Text = "ClamWin"
                Else
                    scannersListItem.Text = "ClamWin was selected, but has not been downloaded"
                End If
                If ClamWinThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf ClamWinBlended = True Then
                    scannersListItem.SubItems.Add("Blended")
                ElseIf ClamWinMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If TrendMicroCheck = True Then
                Dim scannersListItem As New ListViewItem
                If TrendMicroInstalled = True Then
                    scannersListItem.Text = "Trend Micro"
                Else
                    scannersListItem.Text = "Trend Micro was selected, but has not been downloaded"
                End If
                If VirusBusterMax = True Then
                    scannersListItem.SubItems.Add("Max")
                ElseIf TrendMicroThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf TrendMicroBlended = True Then
                    scannersListItem.SubItems.Add("Blended")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If VIPRECheck = True Then
                Dim scannersListItem As New ListViewItem
                If VIPREInstalled = True Then
                    If Removals = True Then
                        scannersListItem.Text = "VIPRE"
                    Else
                        scannersListItem.Text = "VIPRE was chosen, but removals were not. VIPRE can only run if removals are checked."
                    End If
                Else
                    scannersListItem.Text = "VIPRE was selected, but has not been downloaded"
                End If
                If VIPREMax = True Then
                    scannersListItem.SubItems.Add("Max")
                ElseIf VIPREThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf VIPREMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            'Sophos
            If SophosCheck = True Then
                Dim scannersListItem As New ListViewItem
                If SophosInstalled = True Then
                    scannersListItem.Text = "Sophos"
                Else
                    scannersListItem.Text = "Sophos was selected, but has not been downloaded"
                End If
                If SophosMax = True Then
                    scannersListItem.SubItems.Add("Max")
                ElseIf SophosThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf SophosBlended = True Then
                    scannersListItem.SubItems.Add("Blended")
                ElseIf SophosMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If PandaCheck = True Then
                Dim scannersListItem As New ListViewItem
                If PandaInstalled = True Then
                    scannersListItem.Text = "Panda"
                Else
                    scannersListItem.Text = "Panda was selected, but has not been downloaded"
                End If
                If PandaMax = True Then
                    scannersListItem.SubItems.Add("Max")
                ElseIf PandaThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf PandaBlended = True Then
                    scannersListItem.SubItems.Add("Blended")
                ElseIf PandaMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If AviraAntivirCheck = True Then
                Dim scannersListItem As New ListViewItem
                If AviraInstalled = True Then
                    scannersListItem.Text = "Avira Antivir"
                Else
                    scannersListItem.Text = "Avira Antivir was selected, but has not been downloaded"
                End If
                If AviraAntivirMax = True Then
                    scannersListItem.SubItems.Add("Max")
                ElseIf AviraAntivirThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf AviraAntivirBlended = True Then
                    scannersListItem.SubItems.Add("Blended")
                ElseIf AviraAntivirMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If Vba32Check = True Then
                Dim scannersListItem As New ListViewItem
                If Vba32Installed = True Then
                    scannersListItem.Text = "Vba32"
                Else
                    scannersListItem.Text = "Vba32 was selected, but has not been downloaded"
                End If
                If Vba32Max = True Then
                    scannersListItem.SubItems.Add("Max")
                ElseIf Vba32Thorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf Vba32Blended = True Then
                    scannersListItem.SubItems.Add("Blended")
                ElseIf Vba32Min = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If AVGCheck = True Then
                Dim scannersListItem As New ListViewItem
                If AVGInstalled = True Then
                    scannersListItem.Text = "AVG"
                Else
                    scannersListItem.Text = "AVG was selected, but is not installed"
                End If
                If AVGMax = True Then
                    scannersListItem.SubItems.Add("Max")
                ElseIf AVGThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf AVGBlended = True Then
                    scannersListItem.SubItems.Add("Blended")
                ElseIf AVGMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If VirusBusterCheck = True Then
                Dim scannersListItem As New ListViewItem
                If VirusBusterInstalled = True Then
                    scannersListItem.Text = "VirusBuster"
                Else
                    scannersListItem.Text = "VirusBuster was selected, but is not installed"
                End If
                If VirusBusterMax = True Then
                    scannersListItem.SubItems.Add("Max")
                ElseIf VirusBusterThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf VirusBusterBlended = True Then
                    scannersListItem.SubItems.Add("Blended")
                ElseIf VirusBusterMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If SpybotCheck = True Then
                Dim scannersListItem As New ListViewItem
                If SpybotInstalled = True Then
                    scannersListItem.Text = "Spybot S&D"
                Else
                    scannersListItem.Text = "Spybot was selected, but is not installed"
                End If
                If SpybotThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf SpybotMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
            If MSSECheck = True Then
                Dim scannersListItem As New ListViewItem
                If MSSEInstalled = True Then
                    If Removals = True Then
                        scannersListItem.Text = "Microsoft Security Essentials v2"
                    Else
                        scannersListItem.Text = "Microsoft Security Essentials v2 was selected, but removals were not and they are required w/ MSSE"
                    End If
                Else
                    scannersListItem.Text = "Microsoft Security Essentials v2"
                End If
                If MSSEThorough = True Then
                    scannersListItem.SubItems.Add("Thorough")
                ElseIf MSSEMin = True Then
                    scannersListItem.SubItems.Add("Quick")
                End If
                lvwScanners.Items.Add(scannersListItem)
            End If
        End If
    End Sub
    Public Function replaceCharacters(ByVal s As String) As String
        If s.Contains("/") Then
            s = s.Replace("/", "-")
            If s.Contains(":") Then
                s = s.Replace(":", ".")
                If s.Contains("_") Then
                    s = s.Replace("_", " ")
                End If
            End If
        End If
        Return s
    End Function
    Public Function replaceCharacters_logs(ByVal s As String) As String
        If s.Contains("/") Then
            s = s.Replace("/", "-")
            If s.Contains(":") Then
                s = s.Replace(":", ".")
                If s.Contains(" ") Then
                    s = s.Replace(" ", "_")
                End If
            End If
        End If
        Return s
    End Function
    Public Sub createReportDirectory()
        If Not Directory.Exists(Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Logs\IndividualLogs\" & replaceCharacters_logs(modVariables.StartDateTime)) Then
            Directory.CreateDirectory(Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Logs\IndividualLogs\" & replaceCharacters_logs(modVariables.StartDateTime))
        End If
    End Sub
End Class
