' Manages the main form's scanner choice: two list views (lvwApps and lvwAppsInstalled), one group
' box of mode radio buttons for each scanner, and a set of form-level Boolean flags. Picking a row
' ticks it, shows only that scanner's box, and writes the mode of its checked radio button into
' the row's second column through scan_mode or scan_mode_installed. Those two helpers find rows by
' item text. Ticking or unticking a row sets that scanner's ...Check flag, also by matching the
' row text. Each mode radio button sets its own flag True, clears its siblings and writes its mode
' into the list, so the literals in these handlers must equal the list texts exactly, since a
' mismatch changes nothing. The remaining handlers open modal dialogs or the product's web site.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by both lists. Selecting a row ticks it and shows that scanner's options panel. Each
    ''' list keeps its selection while a row of the other is picked, so the blocks after the
    ''' installed-list blocks, and those blocks themselves, run only for the list that raised this.
    ''' </summary>
    Private Sub lvwApps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvwApps.SelectedIndexChanged, lvwAppsInstalled.SelectedIndexChanged

        ' Only the first selected row is ticked, and nothing is ever unticked here. The event is
        ' also raised when a selection is cleared, and then the count is zero and this is skipped.
        ' When the list shows check boxes, setting Checked raises ItemChecked, so
        ' lvwApps_ItemChecked then sets that scanner's flag True.
        If lvwApps.SelectedItems.Count <> 0 Then
            lvwApps.SelectedItems(0).Checked = True
        End If

        ' Both lists keep their selections, so one event can tick the selected row of each list.
        ' For example, a row picked earlier in lvwApps is still selected when a row of the
        ' installed list is picked, and it is set to Checked again, which changes nothing if it is
        ' already ticked.
        If lvwAppsInstalled.SelectedItems.Count <> 0 Then
            lvwAppsInstalled.SelectedItems(0).Checked = True
        End If

        ' Setting A2's options
        If lvwApps.Items(0).Selected = True Then

            ' Every block follows the same order: show this panel, copy the checked radio button's
            ' mode into the row, then hide the rest. If none of the tested buttons is checked, the
            ' row's mode column keeps its previous text. The Items(n) index of each block must
            ' match the row order of lvwApps, and the list needs at least ten rows (index 9 is
            ' read below) and the installed list at least two, otherwise the indexer throws
            ' ArgumentOutOfRangeException.
            boxA2.Visible = True

            If btnThoroughA2.Checked = True Then

                ' The first argument must equal this row's Text exactly, because scan_mode selects
                ' rows by text, and it is the same literal that lvwApps_ItemChecked tests for this
                ' scanner's flag.
                scan_mode("Asquared", "Thorough")

            ElseIf btnBlendedA2.Checked = True Then

                scan_mode("Asquared", "Blended")

            ElseIf btnMinA2.Checked = True Then

                scan_mode("Asquared", "Minimal")

            End If


            ' The box shown above is left out of this list, so exactly one panel ends up visible.
            ' Every block repeats the full list of the other boxes, so a new scanner panel must be
            ' added to each block's hide list, or it stays visible behind whichever panel is
            ' chosen.
            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxClamWin.Visible = False
            boxTrend.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
            bxVirusBuster.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False

        End If
        ' Setting ClamWin's options
        If lvwApps.Items(1).Selected = True Then

            boxClamWin.Visible = True

            If btnThoroughClamWin.Checked = True Then

                ' Same pattern as the first block. Because these blocks run in row order, if rows
                ' of lvwApps were ever selected together, the last matching block would decide
                ' which panel stays visible.
                scan_mode("ClamWin", "Thorough")

            ElseIf btnBlendedClamWin.Checked = True Then

                scan_mode("ClamWin", "Blended")

            ElseIf btnMinClamWin.Checked = True Then

                scan_mode("ClamWin", "Minimal")

            End If

            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxA2.Visible = False
            boxTrend.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
            bxVirusBuster.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False

        End If

        ' Setting Trend's options
        If lvwApps.Items(2).Selected = True Then

            boxTrend.Visible = True

            If btnThoroughTrend.Checked = True Then

                ' This row's text contains a space, and the literal must keep it. A respelled name
                ' would make scan_mode match no row and silently leave the column unchanged.
                scan_mode("Trend Micro", "Thorough")

            ElseIf btnBlendedTrend.Checked = True Then

                scan_mode("Trend Micro", "Blended")

            ElseIf btnMinTrend.Checked = True Then

                scan_mode("Trend Micro", "Minimal")

            End If

            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
            bxVirusBuster.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False

        End If

        ' Setting VIPRE's options
        If lvwApps.Items(3).Selected = True Then

            boxVIPRE.Visible = True

            If btnThoroughVIPRE.Checked = True Then

                scan_mode("VIPRE", "Thorough")

            ElseIf btnBlendedVIPRE.Checked = True Then

                scan_mode("VIPRE", "Blended")

            ElseIf btnMinVIPRE.Checked = True Then

                scan_mode("VIPRE", "Minimal")

            End If

            boxPanda.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
            bxVirusBuster.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False

        End If

        ' Setting Sophos' options
        If lvwApps.Items(4).Selected = True Then

            boxSophos.Visible = True

            If btnThoroughSophos.Checked = True Then

                scan_mode("Sophos", "Thorough")

            ElseIf btnBlendedSophos.Checked = True Then

                scan_mode("Sophos", "Blended")

            ElseIf btnMinSophos.Checked = True Then

                scan_mode("Sophos", "Minimal")

            End If

            boxPanda.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxDummy.Visible = False
            boxVIPRE.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
            bxVirusBuster.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False

        End If

        ' Setting Panda's options
        If lvwApps.Items(5).Selected = True Then

            boxPanda.Visible = True

            If btnThoroughPanda.Checked = True Then

                scan_mode("Panda", "Thorough")

            ElseIf btnBlendedPanda.Checked = True Then

                scan_mode("Panda", "Blended")

            ElseIf btnMinPanda.Checked = True Then

                scan_mode("Panda", "Minimal")

            End If

            boxSophos.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxDummy.Visible = False
            boxVIPRE.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
            bxVirusBuster.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False

        End If

        ' Setting AviraAntivir's options
        If lvwApps.Items(6).Selected = True Then

            bxAviraAntivir.Visible = True

            If btnThoroughAviraAntivir.Checked = True Then

                scan_mode("AviraAntivir", "Thorough")

            ElseIf btnBlendedAviraAntivir.Checked = True Then

                scan_mode("AviraAntivir", "Blended")

            ElseIf btnMinAviraAntivir.Checked = True Then

                scan_mode("AviraAntivir", "Minimal")

            End If

            boxPanda.Visible = False
            boxSophos.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxDummy.Visible = False
            boxVIPRE.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
            bxVirusBuster.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False

        End If

        ' Setting Vba32's options
        If lvwApps.Items(7).Selected = True Then

            bxVba32.Visible = True

            If btnThoroughVba32.Checked = True Then

                scan_mode("Vba32", "Thorough")

            ElseIf btnBlendedVba32.Checked = True Then

                scan_mode("Vba32", "Blended")

            ElseIf btnMinVba32.Checked = True Then

                scan_mode("Vba32", "Minimal")

            End If

            bxAviraAntivir.Visible = False
            boxPanda.Visible = False
            boxSophos.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxDummy.Visible = False
            boxVIPRE.Visible = False
            bxAVG.Visible = False
            bxVirusBuster.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False

        End If

        ' Setting Virus Buster's options
        If lvwApps.Items(8).Selected = True Then

            bxVirusBuster.Visible = True

            If btnThoroughVirusBuster.Checked = True Then

                scan_mode("VirusBuster", "Thorough")

            ElseIf btnBlendedVirusBuster.Checked = True Then

                scan_mode("VirusBuster", "Blended")

            ElseIf btnMinVirusBuster.Checked = True Then

                scan_mode("VirusBuster", "Minimal")

            End If

            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxClamWin.Visible = False
            boxTrend.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            boxA2.Visible = False
            bxAVG.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False

        End If

        ' Setting AVG's options
        If lvwAppsInstalled.Items(0).Selected = True AndAlso sender Is lvwAppsInstalled Then

            ' The mode goes through scan_mode_installed, which searches lvwAppsInstalled rather
            ' than lvwApps, so this scanner's row is found only in the installed list.
            bxAVG.Visible = True

            If btnThoroughAVG.Checked = True Then

                scan_mode_installed("AVG", "Thorough")

            ElseIf btnBlendedAVG.Checked = True Then

                scan_mode_installed("AVG", "Blended")

            ElseIf btnMinAVG.Checked = True Then

                scan_mode_installed("AVG", "Minimal")

            End If

            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxClamWin.Visible = False
            boxTrend.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            boxA2.Visible = False
            bxMSSE.Visible = False
            bxSpybot.Visible = False
            bxVirusBuster.Visible = False

        End If

        ' Setting MSSE's options
        If lvwAppsInstalled.Items(1).Selected = True AndAlso sender Is lvwAppsInstalled Then

            bxMSSE.Visible = True

            ' This panel has just two radio buttons, so there is no Blended branch. If neither
            ' button is checked, the mode column keeps whatever it showed before.
            If btnThoroughMSSE.Checked = True Then

                scan_mode_installed("Microsoft Security Essentials v2", "Thorough")

            ElseIf btnMinimalMSSE.Checked = True Then

                scan_mode_installed("Microsoft Security Essentials v2", "Minimal")

            End If

            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxClamWin.Visible = False
            boxTrend.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            boxA2.Visible = False
            bxAVG.Visible = False
            bxSpybot.Visible = False
            bxVirusBuster.Visible = False

        End If

        ' Setting up Spybot's options
        If lvwApps.Items(9).Selected = True AndAlso sender Is lvwApps Then

            btnBlendedSpybot.Checked = False

            ' This block comes after both installed-list blocks, so it runs only when Spybot's own
            ' list raised this; else its hides would win over a row picked in the installed list.
            bxSpybot.Visible = True

            ' Like the other two-button panel, only Thorough and Minimal are mapped. The ampersand
            ' in the literal is ordinary text to scan_mode's string comparison.
            If btnThoroughSpybot.Checked = True Then

                scan_mode("Spybot S&D", "Thorough")

            ElseIf btnMinimalSpybot.Checked = True Then

                scan_mode("Spybot S&D", "Minimal")

            End If

            ' The hide list includes both installed-list panels. Because this block runs last, it
            ' would override them if the sender test above were dropped.
            bxVirusBuster.Visible = False
            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxClamWin.Visible = False
            boxTrend.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            boxA2.Visible = False
            bxAVG.Visible = False
            bxMSSE.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Raised for both lists, whether the user clicks a check box or code sets Checked, as
    ''' lvwApps_SelectedIndexChanged does. When the event fires, e.Item.Checked already holds the
    ''' new state. Each pair of tests compares the row text with one scanner name and copies that
    ''' state into the scanner's flag. Every pair is evaluated even after an earlier one matches. A
    ''' row whose text matches no name changes no flag. Unticking clears the flag but does not hide
    ''' the scanner's panel.
    ''' </summary>
    Private Sub lvwApps_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles lvwApps.ItemChecked, lvwAppsInstalled.ItemChecked

        ' Worked case: ticking the row whose Text equals this literal makes the first test true
        ' and sets the flag True. Unticking it makes the ElseIf true and sets the flag False. Any
        ' other row leaves this flag untouched.
        If e.Item.Text = "Asquared" And e.Item.Checked = True Then

            AsquaredCheck = True

        ElseIf e.Item.Text = "Asquared" And e.Item.Checked = False Then

            AsquaredCheck = False

        End If

        If e.Item.Text = "ClamWin" And e.Item.Checked = True Then

            ClamWinCheck = True

        ElseIf e.Item.Text = "ClamWin" And e.Item.Checked = False Then

            ClamWinCheck = False

        End If

        If e.Item.Text = "Trend Micro" And e.Item.Checked = True Then

            TrendMicroCheck = True

        ElseIf e.Item.Text = "Trend Micro" And e.Item.Checked = False Then

            TrendMicroCheck = False

        End If

        If e.Item.Text = "VIPRE" And e.Item.Checked = True Then

            VIPRECheck = True

        ElseIf e.Item.Text = "VIPRE" And e.Item.Checked = False Then

            VIPRECheck = False

        End If

        If e.Item.Text = "Sophos" And e.Item.Checked = True Then

            SophosCheck = True

        ElseIf e.Item.Text = "Sophos" And e.Item.Checked = False Then

            SophosCheck = False

        End If

        If e.Item.Text = "Panda" And e.Item.Checked = True Then

            PandaCheck = True

        ElseIf e.Item.Text = "Panda" And e.Item.Checked = False Then

            PandaCheck = False

        End If

        If e.Item.Text = "AviraAntivir" And e.Item.Checked = True Then

            AviraAntivirCheck = True

        ElseIf e.Item.Text = "AviraAntivir" And e.Item.Checked = False Then

            AviraAntivirCheck = False

        End If

        If e.Item.Text = "Vba32" And e.Item.Checked = True Then

            Vba32Check = True

        ElseIf e.Item.Text = "Vba32" And e.Item.Checked = False Then

            Vba32Check = False

        End If

        ' This scanner's row is in the installed list, but the handler never looks at which list
        ' raised the event. The match is by text alone, so a row with this text in either list
        ' would set the same flag.
        If e.Item.Text = "AVG" And e.Item.Checked = True Then

            AVGCheck = True

        ElseIf e.Item.Text = "AVG" And e.Item.Checked = False Then

            AVGCheck = False

        End If

        If e.Item.Text = "VirusBuster" And e.Item.Checked = True Then

            VirusBusterCheck = True

        ElseIf e.Item.Text = "VirusBuster" And e.Item.Checked = False Then

            VirusBusterCheck = False

        End If

        ' The comparison covers the whole row text, including its trailing word, so this literal
        ' and the one given to scan_mode_installed must stay identical to the row text.
        If e.Item.Text = "Microsoft Security Essentials v2" And e.Item.Checked = True Then

            MSSECheck = True

        ElseIf e.Item.Text = "Microsoft Security Essentials v2" And e.Item.Checked = False Then

            MSSECheck = False

        End If

        If e.Item.Text = "Spybot S&D" And e.Item.Checked = True Then

            SpybotCheck = True

        ElseIf e.Item.Text = "Spybot S&D" And e.Item.Checked = False Then

            SpybotCheck = False

        End If

    End Sub


    ''' <summary>
    ''' Writes a mode label into the second column of lvwApps rows. Inside the body, the name
    ''' scan_mode refers to the String parameter, which shadows the method's own name. Every row is
    ''' examined, so rows with the same text all get the label. If no row matches, the list is
    ''' unchanged and no error is raised.
    ''' </summary>
    Private Sub scan_mode(scanner As String, scan_mode As String)

        ' Sets the scanning option shown for the matching list item
        For Each item As ListViewItem In lvwApps.Items

            ' The = operator on strings follows the project's Option Compare setting: binary, and
            ' so case-sensitive, unless it is set to Text.
            If item.Text = scanner Then

                ' Example: scan_mode("X", "Blended") on a row whose Text is "X" sets that row's
                ' SubItems(1).Text to "Blended". The row must already have a second column,
                ' because SubItems(1) throws on a row that only has its text.
                item.SubItems(1).Text = scan_mode

            End If

        Next 'item


    End Sub

    ''' <summary>
    ''' Works like scan_mode but on lvwAppsInstalled. An installed scanner's name must be sent here,
    ''' because scan_mode would search lvwApps, find no row and change nothing. The same
    ''' second-column requirement applies to matched rows.
    ''' </summary>
    Private Sub scan_mode_installed(scanner As String, scan_mode As String)

        ' Same as scan_mode Sub above but for Installed Apps list
        For Each item As ListViewItem In lvwAppsInstalled.Items

            If item.Text = scanner Then

                item.SubItems(1).Text = scan_mode

            End If

        Next 'item

    End Sub


    ''' <summary>
    ''' CheckedChanged fires both when a radio button gains its check and when it loses it, and the
    ''' If keeps only the gaining side. The handler of the newly checked button clears the sibling
    ''' flags, so the losing button's event has nothing to do.
    ''' </summary>
    Private Sub btnThoroughA2_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughA2.CheckedChanged

        If btnThoroughA2.Checked = True Then

            ' Set this mode's flag, write the mode into the list row, then clear the two sibling
            ' flags, which leaves one of this scanner's three flags True. This runs even when the
            ' scanner's row is unticked or its panel is hidden.
            AsquaredThorough = True

            scan_mode("Asquared", "Thorough")

            AsquaredBlended = False
            AsquaredMin = False

        End If

    End Sub

    Private Sub btnBlendedA2_CheckedChanged(sender As Object, e As EventArgs) Handles btnBlendedA2.CheckedChanged

        If btnBlendedA2.Checked = True Then

            AsquaredBlended = True

            scan_mode("Asquared", "Blended")

            AsquaredThorough = False
            AsquaredMin = False

        End If

    End Sub

    Private Sub btnMinA2_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinA2.CheckedChanged

        If btnMinA2.Checked = True Then

            AsquaredMin = True

            scan_mode("Asquared", "Minimal")

            AsquaredThorough = False
            AsquaredBlended = False

        End If

    End Sub

    ''' <summary>
    ''' Same scheme for the next scanner: only the gaining event acts, and the other two mode flags
    ''' are cleared.
    ''' </summary>
    Private Sub btnThoroughClamWin_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughClamWin.CheckedChanged

        If btnThoroughClamWin.Checked = True Then

            ClamWinThorough = True

            scan_mode("ClamWin", "Thorough")

            ClamWinMin = False
            ClamWinBlended = False

        End If

    End Sub

    Private Sub btnBlendedClamWin_CheckedChanged(sender As Object, e As EventArgs) Handles btnBlendedClamWin.CheckedChanged

        If btnBlendedClamWin.Checked = True Then

            ClamWinBlended = True

            scan_mode("ClamWin", "Blended")

            ClamWinMin = False
            ClamWinThorough = False

        End If

    End Sub

    Private Sub btnMinClamWin_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinClamWin.CheckedChanged

        If btnMinClamWin.Checked = True Then

            ClamWinMin = True

            scan_mode("ClamWin", "Minimal")

            ClamWinThorough = False
            ClamWinBlended = False

        End If


    End Sub

    ''' <summary>
    ''' This panel has a Max button. The selection handler does not test this button, so if Max is
    ''' checked when the row is selected again, none of that handler's branches for this panel
    ''' matches and the column keeps the "Max" label written here.
    ''' </summary>
    Private Sub btnMaxVIPRE_CheckedChanged(sender As Object, e As EventArgs) Handles btnMaxVIPRE.CheckedChanged

        If btnMaxVIPRE.Checked = True Then

            VIPREMax = True

            scan_mode("VIPRE", "Max")

            ' Clears the two sibling flags that this panel's other handlers set, so after any of
            ' the three buttons is checked only its own flag is True.
            VIPREMin = False
            VIPREThorough = False

        End If


    End Sub

    Private Sub btnThoroughVIPRE_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughVIPRE.CheckedChanged

        If btnThoroughVIPRE.Checked = True Then

            VIPREThorough = True

            scan_mode("VIPRE", "Thorough")

            VIPREMin = False
            VIPREMax = False

        End If


    End Sub

    Private Sub btnMinVIPRE_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinVIPRE.CheckedChanged

        If btnMinVIPRE.Checked = True Then

            VIPREMin = True

            scan_mode("VIPRE", "Minimal")

            VIPREThorough = False
            VIPREMax = False

        End If

    End Sub

    ''' <summary>
    ''' Another panel with a Max button. Its label is likewise left in place by the selection
    ''' handler, which has no branch for this button.
    ''' </summary>
    Private Sub btnMaxTrend_CheckedChanged(sender As Object, e As EventArgs) Handles btnMaxTrend.CheckedChanged

        If btnMaxTrend.Checked = True Then

            TrendMicroMax = True

            scan_mode("Trend Micro", "Max")

            ' Only the two flags set by this panel's other handlers are cleared here.
            TrendMicroBlended = False
            TrendMicroThorough = False

        End If

    End Sub

    Private Sub btnThoroughTrend_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughTrend.CheckedChanged

        If btnThoroughTrend.Checked = True Then

            TrendMicroThorough = True

            scan_mode("Trend Micro", "Thorough")

            TrendMicroBlended = False
            TrendMicroMax = False

        End If

    End Sub

    Private Sub btnBlendedTrend_CheckedChanged(sender As Object, e As EventArgs) Handles btnBlendedTrend.CheckedChanged

        If btnBlendedTrend.Checked = True Then

            TrendMicroBlended = True

            scan_mode("Trend Micro", "Blended")

            TrendMicroThorough = False
            TrendMicroMax = False

        End If

    End Sub

    ''' <summary>
    ''' Panels with four buttons keep four flags. Each of their handlers sets its own flag and
    ''' clears the other three, so after any of these buttons is checked exactly one of the four is
    ''' True.
    ''' </summary>
    Private Sub btnMaxSophos_CheckedChanged(sender As Object, e As EventArgs) Handles btnMaxSophos.CheckedChanged

        If btnMaxSophos.Checked = True Then

            SophosMax = True

            ' "Max" is written only by the Max handlers. The selection blocks write just Thorough,
            ' Blended or Minimal.
            scan_mode("Sophos", "Max")

            SophosBlended = False
            SophosMin = False
            SophosThorough = False

        End If

    End Sub

    Private Sub btnThoroughSophos_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughSophos.CheckedChanged

        If btnThoroughSophos.Checked = True Then

            SophosThorough = True

            scan_mode("Sophos", "Thorough")

            SophosBlended = False
            SophosMin = False
            SophosMax = False

        End If

    End Sub

    Private Sub btnBlendedSophos_CheckedChanged(sender As Object, e As EventArgs) Handles btnBlendedSophos.CheckedChanged

        If btnBlendedSophos.Checked = True Then

            SophosBlended = True

            scan_mode("Sophos", "Blended")

            SophosThorough = False
            SophosMin = False
            SophosMax = False

        End If

    End Sub


    Private Sub btnMinSophos_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinSophos.CheckedChanged

        If btnMinSophos.Checked = True Then

            SophosMin = True

            scan_mode("Sophos", "Minimal")

            SophosThorough = False
            SophosBlended = False
            SophosMax = False

        End If

    End Sub

    ''' <summary>
    ''' Four-button scheme again: set this flag, label the row in lvwApps, clear the three siblings.
    ''' </summary>
    Private Sub btnMaxPanda_CheckedChanged(sender As Object, e As EventArgs) Handles btnMaxPanda.CheckedChanged

        If btnMaxPanda.Checked = True Then

            PandaMax = True

            scan_mode("Panda", "Max")

            PandaBlended = False
            PandaMin = False
            PandaThorough = False

        End If

    End Sub

    Private Sub btnThoroughPanda_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughPanda.CheckedChanged

        If btnThoroughPanda.Checked = True Then

            PandaThorough = True

            scan_mode("Panda", "Thorough")

            PandaBlended = False
            PandaMin = False
            PandaMax = False

        End If

    End Sub

    Private Sub btnBlendedPanda_CheckedChanged(sender As Object, e As EventArgs) Handles btnBlendedPanda.CheckedChanged

        If btnBlendedPanda.Checked = True Then

            PandaBlended = True

            scan_mode("Panda", "Blended")

            PandaThorough = False
            PandaMin = False
            PandaMax = False

        End If

    End Sub

    Private Sub btnMinPanda_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinPanda.CheckedChanged

        If btnMinPanda.Checked = True Then

            PandaMin = True

            scan_mode("Panda", "Minimal")

            PandaBlended = False
            PandaThorough = False
            PandaMax = False

        End If

    End Sub

    ''' <summary>
    ''' Same four-flag handling. The row literal matches the one tested in lvwApps_ItemChecked.
    ''' </summary>
    Private Sub btnMaxAviraAntivir_CheckedChanged(sender As Object, e As EventArgs) Handles btnMaxAviraAntivir.CheckedChanged

        If btnMaxAviraAntivir.Checked = True Then

            AviraAntivirMax = True

            scan_mode("AviraAntivir", "Max")

            AviraAntivirBlended = False
            AviraAntivirMin = False
            AviraAntivirThorough = False

        End If

    End Sub

    Private Sub btnThoroughAviraAntivir_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughAviraAntivir.CheckedChanged

        If btnThoroughAviraAntivir.Checked = True Then

            AviraAntivirThorough = True

            scan_mode("AviraAntivir", "Thorough")

            AviraAntivirBlended = False
            AviraAntivirMin = False
            AviraAntivirMax = False

        End If

    End Sub

    Private Sub btnBlendedAviraAntivir_CheckedChanged(sender As Object, e As EventArgs) Handles btnBlendedAviraAntivir.CheckedChanged

        If btnBlendedAviraAntivir.Checked = True Then

            AviraAntivirBlended = True

            scan_mode("AviraAntivir", "Blended")

            AviraAntivirMin = False
            AviraAntivirThorough = False
            AviraAntivirMax = False

        End If

    End Sub

    Private Sub btnMinAviraAntivir_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinAviraAntivir.CheckedChanged

        If btnMinAviraAntivir.Checked = True Then

            AviraAntivirMin = True

            scan_mode("AviraAntivir", "Minimal")

            AviraAntivirBlended = False
            AviraAntivirThorough = False
            AviraAntivirMax = False

        End If

    End Sub

    ''' <summary>
    ''' Same four-flag handling for the next scanner in lvwApps.
    ''' </summary>
    Private Sub btnMaxVba32_CheckedChanged(sender As Object, e As EventArgs) Handles btnMaxVba32.CheckedChanged

        If btnMaxVba32.Checked = True Then

            Vba32Max = True

            scan_mode("Vba32", "Max")

            Vba32Blended = False
            Vba32Min = False
            Vba32Thorough = False

        End If

    End Sub

    Private Sub btnThoroughVba32_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughVba32.CheckedChanged

        If btnThoroughVba32.Checked = True Then

            Vba32Thorough = True

            scan_mode("Vba32", "Thorough")

            Vba32Blended = False
            Vba32Min = False
            Vba32Max = False

        End If

    End Sub

    Private Sub btnBlendedVba32_CheckedChanged(sender As Object, e As EventArgs) Handles btnBlendedVba32.CheckedChanged

        If btnBlendedVba32.Checked = True Then

            Vba32Blended = True

            scan_mode("Vba32", "Blended")

            Vba32Min = False
            Vba32Thorough = False
            Vba32Max = False

        End If

    End Sub

    Private Sub btnMinVba32_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinVba32.CheckedChanged

        If btnMinVba32.Checked = True Then

            Vba32Min = True

            scan_mode("Vba32", "Minimal")

            Vba32Blended = False
            Vba32Thorough = False
            Vba32Max = False

        End If

    End Sub

    ''' <summary>
    ''' This scanner is in the installed list, so all four of its handlers label the row through
    ''' scan_mode_installed. Otherwise the four-flag scheme is unchanged.
    ''' </summary>
    Private Sub btnMaxAVG_CheckedChanged(sender As Object, e As EventArgs) Handles btnMaxAVG.CheckedChanged

        If btnMaxAVG.Checked = True Then

            AVGMax = True

            scan_mode_installed("AVG", "Max")

            AVGBlended = False
            AVGMin = False
            AVGThorough = False

        End If

    End Sub

    Private Sub btnThoroughAVG_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughAVG.CheckedChanged

        If btnThoroughAVG.Checked = True Then

            AVGThorough = True

            scan_mode_installed("AVG", "Thorough")

            AVGBlended = False
            AVGMin = False
            AVGMax = False

        End If

    End Sub

    Private Sub btnBlendedAVG_CheckedChanged(sender As Object, e As EventArgs) Handles btnBlendedAVG.CheckedChanged

        If btnBlendedAVG.Checked = True Then

            AVGBlended = True

            scan_mode_installed("AVG", "Blended")

            AVGThorough = False
            AVGMin = False
            AVGMax = False

        End If

    End Sub

    Private Sub btnMinAVG_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinAVG.CheckedChanged

        If btnMinAVG.Checked = True Then

            AVGMin = True

            scan_mode_installed("AVG", "Minimal")

            AVGBlended = False
            AVGThorough = False
            AVGMax = False

        End If

    End Sub

    ''' <summary>
    ''' Back to lvwApps rows through scan_mode, with the usual four-flag clearing.
    ''' </summary>
    Private Sub btnMaxVirusBuster_CheckedChanged(sender As Object, e As EventArgs) Handles btnMaxVirusBuster.CheckedChanged

        If btnMaxVirusBuster.Checked = True Then

            VirusBusterMax = True

            scan_mode("VirusBuster", "Max")

            VirusBusterBlended = False
            VirusBusterMin = False
            VirusBusterThorough = False

        End If

    End Sub

    Private Sub btnThoroughVirusBuster_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughVirusBuster.CheckedChanged

        If btnThoroughVirusBuster.Checked = True Then

            VirusBusterThorough = True

            scan_mode("VirusBuster", "Thorough")

            VirusBusterBlended = False
            VirusBusterMin = False
            VirusBusterMax = False

        End If

    End Sub

    Private Sub btnBlendedVirusBuster_CheckedChanged(sender As Object, e As EventArgs) Handles btnBlendedVirusBuster.CheckedChanged

        If btnBlendedVirusBuster.Checked = True Then

            VirusBusterBlended = True

            scan_mode("VirusBuster", "Blended")

            VirusBusterThorough = False
            VirusBusterMin = False
            VirusBusterMax = False

        End If


    End Sub


    ''' <summary>
    ''' Same as the other three handlers of this panel; the blank line before the clearing has no
    ''' effect.
    ''' </summary>
    Private Sub btnMinVirusBuster_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinVirusBuster.CheckedChanged

        If btnMinVirusBuster.Checked = True Then

            VirusBusterMin = True

            scan_mode("VirusBuster", "Minimal")


            VirusBusterBlended = False
            VirusBusterThorough = False
            VirusBusterMax = False

        End If

    End Sub

    ''' <summary>
    ''' Two-button panel: each of its two handlers sets its own flag and clears the single other
    ''' one. The label goes to the installed list.
    ''' </summary>
    Private Sub btnThoroughMSSE_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughMSSE.CheckedChanged

        If btnThoroughMSSE.Checked = True Then

            MSSEThorough = True

            scan_mode_installed("Microsoft Security Essentials v2", "Thorough")

            MSSEMin = False

        End If

    End Sub

    Private Sub btnMinimalMSSE_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinimalMSSE.CheckedChanged

        If btnMinimalMSSE.Checked = True Then

            MSSEMin = True

            scan_mode_installed("Microsoft Security Essentials v2", "Minimal")

            MSSEThorough = False

        End If


    End Sub

    ''' <summary>
    ''' Two-button panel in lvwApps, handled like the one above but through scan_mode.
    ''' </summary>
    Private Sub btnThoroughSpybot_CheckedChanged(sender As Object, e As EventArgs) Handles btnThoroughSpybot.CheckedChanged

        If btnThoroughSpybot.Checked = True Then

            SpybotThorough = True

            scan_mode("Spybot S&D", "Thorough")

            SpybotMin = False

        End If


    End Sub

    Private Sub btnMinimalSpybot_CheckedChanged(sender As Object, e As EventArgs) Handles btnMinimalSpybot.CheckedChanged

        If btnMinimalSpybot.Checked = True Then

            SpybotMin = True

            scan_mode("Spybot S&D", "Minimal")

            SpybotThorough = False

        End If


    End Sub

    ''' <summary>
    ''' Runs when the tab changes. Only index 0 is handled: switching to that tab clears the
    ''' installed list's selection, and other indices do nothing. Each deselection raises
    ''' SelectedIndexChanged on lvwAppsInstalled, which runs lvwApps_SelectedIndexChanged with that
    ''' list as sender. Ticks and flags set earlier stay as they were, because that handler never
    ''' unticks anything.
    ''' </summary>
    Private Sub tcApplications_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcApplications.SelectedIndexChanged

        Select Case tcApplications.SelectedIndex


            Case 0

                For Each item As ListViewItem In lvwAppsInstalled.SelectedItems

                    If item.Selected = True Then

                        item.Selected = False

                    End If

                Next

        End Select

    End Sub

    Private Sub lblTagDrive_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblTagDrive.LinkClicked

        ' ShowDialog on the form's default instance opens it modally, so this handler resumes only
        ' after the dialog closes.
        frmTagDrive.ShowDialog()

    End Sub

    Private Sub picHome_Click(sender As Object, e As EventArgs) Handles picHome.Click

        ' Process.Start with a web address asks the operating system to open it, normally in the
        ' default browser.
        System.Diagnostics.Process.Start("http://www.scanner-suite.example")

    End Sub

    Private Sub lblMoreInfo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblMoreInfo.LinkClicked

        ' Opens modally, like the other dialogs here. picHelp_Click opens the same form.
        frmMoreInfo.ShowDialog()

    End Sub

    Private Sub picHelp_Click(sender As Object, e As EventArgs) Handles picHelp.Click

        ' The help window the program holds is the More Information window.
        frmMoreInfo.ShowDialog()

    End Sub

    Private Sub lblUpdate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblUpdate.LinkClicked

        ' Opens the product's site, as picHome does; it unlocks nothing here.
        System.Diagnostics.Process.Start("http://www.scanner-suite.example")

    End Sub

    Private Sub picAbout_Click(sender As Object, e As EventArgs) Handles picAbout.Click

        ' Modal, through the form's default instance, like the other dialog handlers in this
        ' class.
        frmAbout.ShowDialog()

    End Sub

End Class
