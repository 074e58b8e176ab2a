Imports Microsoft.Win32

<Collection("AVERT")>
Public Class StartTests

    <Fact>
    Sub MainWindowMarksScannersThatAreNotDownloaded()
        ' With these two names passed to Prepare, exactly indexes 1 to 8 of the first ten app
        ' items must be red, and item 1 of the installed list is red too.
        Program.Prepare("Asquared", "SpybotSD")

        RunUI(Sub()
                  Dim main As AVERT.frmMain = ShowMain()
                  Assert.EndsWith("v2.2 (Free)", main.Text)
                  Dim red As Integer() = Enumerable.Range(0, 10).Where(Function(i) main.lvwApps.Items(i).BackColor = Color.Red).ToArray()
                  Assert.Equal({1, 2, 3, 4, 5, 6, 7, 8}, red)
                  Assert.Equal(Color.Red, main.lvwAppsInstalled.Items(1).BackColor)
                  Assert.Equal("Balanced Scans", main.bxScans.Text)
              End Sub)
    End Sub

    <Theory>
    <InlineData("btnAgree", DialogResult.OK, "1")>
    <InlineData("btnDecline", DialogResult.Cancel, "0")>
    Sub LicenceDialogStoresTheChoice(button As String, expected As DialogResult, stored As String)
        RunUI(Sub()
                  ' The timer is set up before ShowDialog because ShowDialog blocks in a modal
                  ' loop; each tick looks for the visible licence form, clicks the chosen button
                  ' once, and returns True to stop.
                  Whenever(Function()
                               Dim licence As AVERT.frmLicense = OpenForm(Of AVERT.frmLicense)()
                               If licence Is Nothing OrElse Not licence.Visible Then Return False
                               CType(licence.Controls(button), Button).PerformClick()
                               Return True
                           End Function)
                  Assert.Equal(expected, AVERT.My.MyProject.Forms.frmLicense.ShowDialog())
              End Sub)
        ' This is read after the UI thread ends: Agree stores "1" and Decline stores "0".
        Assert.Equal(stored, Registry.CurrentUser.OpenSubKey("SOFTWARE\AVERT\2_2").GetValue("License"))
    End Sub

End Class
