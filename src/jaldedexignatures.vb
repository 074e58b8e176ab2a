Imports System.Xml

Public Class jaldedexignatures

    Sub createSigFile(ByVal scannerName1 As String, ByVal url1 As String, ByVal scannername2 As String, ByVal url2 As String, ByVal scannername3 As String, ByVal url3 As String,
                      ByVal scannername4 As String, ByVal url4 As String, ByVal scannername5 As String, ByVal url5 As String,
                      ByVal pandaUserName As String, ByVal pandaPassword As String)
        Dim writer As New XmlTextWriter(Application.StartupPath & "\signatures.xml", System.Text.Encoding.UTF8)
        Try
            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2
            writer.WriteComment("Comments: PLEASE do not edit this document. Editing it could screw up AVERT's ability to read it.")
            writer.WriteStartElement("Signatures")

            signatures(scannerName1, url1, writer)
            signatures(scannername2, url2, writer)
            signatures(scannername3, url3, writer)
            signatures(scannername4, url4, writer)
            signatures(scannername5, url5, writer)

            pandaCredentials(pandaUserName, pandaPassword, writer)

            writer.WriteEndElement()
            writer.WriteEndDocument()
        Finally
            writer.Close()
        End Try
    End Sub

    Private Sub signatures(ByVal scannername As String, ByVal url As String, ByVal writer As XmlTextWriter)
        ' A blank slot names no scanner; a name is encoded (a space as _x0020_), as readReport looks it up.
        If String.IsNullOrEmpty(scannername) Then Exit Sub
        writer.WriteStartElement("ScannerConfiguration")
        writer.WriteStartElement("ScannerName")
        writer.WriteString(scannername)
        writer.WriteEndElement()

        writer.WriteStartElement(XmlConvert.EncodeLocalName(scannername))
        writer.WriteString(url)
        writer.WriteEndElement()
        writer.WriteEndElement()
    End Sub

    Private Sub pandaCredentials(ByVal userName As String, ByVal passWord As String, ByVal writer As XmlTextWriter)
        writer.WriteStartElement("PandaCredentials")
        writer.WriteStartElement("UserName")
        writer.WriteString(userName)
        writer.WriteEndElement()
        writer.WriteStartElement("Password")
        writer.WriteString(passWord)
        writer.WriteEndElement()
        writer.WriteEndElement()
    End Sub

    Sub readReport(ByVal scannerName As String, ByVal txtURL As TextBox)
        Dim nodeList As XmlNodeList
        Dim myXmlDocument As New XmlDocument
        myXmlDocument.XmlResolver = Nothing
        myXmlDocument.Load(Application.StartupPath & "\signatures.xml")

        nodeList = myXmlDocument.GetElementsByTagName(XmlConvert.EncodeLocalName(scannerName))

        txtURL.Text = nodeList.Item(0).InnerText
    End Sub

    Sub readReportPanda(ByVal txtPandaUser As TextBox, ByVal txtPandaPass As TextBox)
        Dim userNames As XmlNodeList
        Dim passwords As XmlNodeList
        Dim myXmlDocument As New XmlDocument
        myXmlDocument.XmlResolver = Nothing
        myXmlDocument.Load(Application.StartupPath & "\signatures.xml")

        userNames = myXmlDocument.GetElementsByTagName("UserName")
        passwords = myXmlDocument.GetElementsByTagName("Password")

        txtPandaUser.Text = userNames.Item(0).InnerText
        txtPandaPass.Text = passwords.Item(0).InnerText

    End Sub

End Class
