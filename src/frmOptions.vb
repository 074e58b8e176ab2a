''' <summary>
''' The form keeps no state of its own. Every control writes straight into modVariables as it
''' changes, so nothing is saved on close and nothing can be rolled back.
''' </summary>
Public Class frmOptions

    ''' <summary>
    ''' One handler serves both lists, so each event re-reads the selection of both lists, not only
    ''' the sender's. When nothing is selected, no block below runs and the last box shown stays
    ''' visible.
    ''' </summary>
    Private Sub lvwApps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwApps.SelectedIndexChanged, lvwAppsInstalled.SelectedIndexChanged

        'Select the check box next to the item that the user selects.
        If lvwApps.SelectedItems.Count <> 0 Then
            ' Selecting a row also ticks it, which raises ItemChecked and sets that scanner's
            ' flag. Selecting can turn a scanner on but never off.
            lvwApps.SelectedItems.Item(0).Checked = True
        End If

        'Select the check box next to the item that the user selects.
        If lvwAppsInstalled.SelectedItems.Count <> 0 Then
            lvwAppsInstalled.SelectedItems.Item(0).Checked = True
        End If

        ' These flags are read by row position, so the blocks below rely on the designer's item
        ' order: Asquared 0, ClamWin 1, Trend Micro 2, VIPRE 3, Sophos 4, Panda 5, AviraAntivir 6,
        ' Vba32 7 in lvwApps, and AVG 0 in lvwAppsInstalled. Reordering or inserting rows shows
        ' the wrong box.
        Dim AsquaredScanner, ClamWinScanner, TrendMicroScanner, VIPREScanner, SophosScanner, PandaScanner, AviraScanner, Vba32Scanner, AVGScanner As Boolean

        AsquaredScanner = lvwApps.Items(0).Selected
        If AsquaredScanner = True Then
            boxA2.Visible = True
            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxClamWin.Visible = False
            boxTrend.Visible = False
            boxSophos.Visible = False
            ' All config boxes share the same location and size. Each block shows one box and
            ' hides every other box, including the placeholder. The placeholder is never shown
            ' again here once a scanner has been picked.
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
        End If

        ClamWinScanner = lvwApps.Items(1).Selected
        If ClamWinScanner = True Then
            boxClamWin.Visible = True
            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxA2.Visible = False
            boxTrend.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
        End If

        TrendMicroScanner = lvwApps.Items(2).Selected
        If TrendMicroScanner = True Then
            boxTrend.Visible = True
            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
        End If

        VIPREScanner = lvwApps.Items(3).Selected
        If VIPREScanner = True Then
            boxVIPRE.Visible = True
            boxPanda.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
        End If

        SophosScanner = lvwApps.Items(4).Selected
        If SophosScanner = True Then
            boxSophos.Visible = True
            boxPanda.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxDummy.Visible = False
            boxVIPRE.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
        End If

        PandaScanner = lvwApps.Items(5).Selected
        If PandaScanner = True Then
            boxPanda.Visible = True
            boxSophos.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxDummy.Visible = False
            boxVIPRE.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
        End If

        AviraScanner = lvwApps.Items(6).Selected
        If AviraScanner Then
            bxAviraAntivir.Visible = True
            boxPanda.Visible = False
            boxSophos.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxDummy.Visible = False
            boxVIPRE.Visible = False
            bxVba32.Visible = False
            bxAVG.Visible = False
        End If

        ' Vba32 is the last portable row. Any row added after it needs its own block, and the box
        ' lists in every other block must be extended too.
        Vba32Scanner = lvwApps.Items(7).Selected
        If Vba32Scanner Then
            bxVba32.Visible = True
            bxAviraAntivir.Visible = False
            boxPanda.Visible = False
            boxSophos.Visible = False
            boxTrend.Visible = False
            boxA2.Visible = False
            boxClamWin.Visible = False
            boxDummy.Visible = False
            boxVIPRE.Visible = False
            bxAVG.Visible = False
        End If

        ' AVG is tested last, so when AVG itself is picked its box is the one left showing. Both
        ' lists keep their selection because HideSelection is False, so AVG's row stays selected
        ' while a portable row is picked: its box is shown only when the installed list raised this.
        AVGScanner = lvwAppsInstalled.Items(0).Selected AndAlso sender Is lvwAppsInstalled
        If AVGScanner Then
            bxAVG.Visible = True
            boxPanda.Visible = False
            boxVIPRE.Visible = False
            boxClamWin.Visible = False
            boxTrend.Visible = False
            boxSophos.Visible = False
            boxDummy.Visible = False
            bxAviraAntivir.Visible = False
            bxVba32.Visible = False
            boxA2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Rows are matched by their Text, not by index. Renaming an item in the designer silently
    ''' stops its flag from being updated. Each pair of branches just copies Checked into the
    ''' matching flag, so an unticked row always ends as False.
    ''' </summary>
    Private Sub lvwApps_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvwApps.ItemChecked, lvwAppsInstalled.ItemChecked

        'Check to see which items are selected.
        If e.Item.Text = "Asquared" And e.Item.Checked = True Then
            ' This sets the same flag that a click on the row's check box would set, so selection
            ' and ticking agree.
            modVariables.AsquaredCheck = True
        ElseIf e.Item.Text = "Asquared" And e.Item.Checked = False Then
            modVariables.AsquaredCheck = False
        End If

        If e.Item.Text = "ClamWin" And e.Item.Checked = True Then
            modVariables.ClamWinCheck = True
        ElseIf e.Item.Text = "ClamWin" And e.Item.Checked = False Then
            modVariables.ClamWinCheck = False
        End If

        If e.Item.Text = "Trend Micro" And e.Item.Checked = True Then
            modVariables.TrendMicroCheck = True
        ElseIf e.Item.Text = "Trend Micro" And e.Item.Checked = False Then
            modVariables.TrendMicroCheck = False
        End If

        If e.Item.Text = "VIPRE" And e.Item.Checked = True Then
            modVariables.VIPRECheck = True
        ElseIf e.Item.Text = "VIPRE" And e.Item.Checked = False Then
            modVariables.VIPRECheck = False
        End If

        If e.Item.Text = "Sophos" And e.Item.Checked = True Then
            modVariables.SophosCheck = True
        ElseIf e.Item.Text = "Sophos" And e.Item.Checked = False Then
            modVariables.SophosCheck = False
        End If

        If e.Item.Text = "Panda" And e.Item.Checked = True Then
            modVariables.PandaCheck = True
        ElseIf e.Item.Text = "Panda" And e.Item.Checked = False Then
            modVariables.PandaCheck = False
        End If

        If e.Item.Text = "AviraAntivir" And e.Item.Checked = True Then
            modVariables.AviraAntivirCheck = True
        ElseIf e.Item.Text = "AviraAntivir" And e.Item.Checked = False Then
            modVariables.AviraAntivirCheck = False
        End If

        If e.Item.Text = "Vba32" And e.Item.Checked = True Then
            modVariables.Vba32Check = True
        ElseIf e.Item.Text = "Vba32" And e.Item.Checked = False Then
            modVariables.Vba32Check = False
        End If

        If e.Item.Text = "AVG" And e.Item.Checked = True Then
            modVariables.AVGCheck = True
        ElseIf e.Item.Text = "AVG" And e.Item.Checked = False Then
            modVariables.AVGCheck = False
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being set. Acting only
    ''' when Checked is True means exactly one mode flag per scanner ends up True. The designer sets
    ''' Checked on one button per group while the handlers are already attached, so that default
    ''' reaches modVariables when the form is built. The defaults are Thorough for Asquared,
    ''' ClamWin, Trend Micro, VIPRE and Vba32, and Blended for Sophos, Panda, AviraAntivir and AVG.
    ''' </summary>
    Private Sub btnThoroughA2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnThoroughA2.CheckedChanged
        'Sets the Thorough option if the user selects it.
        If btnThoroughA2.Checked = True Then
            modVariables.AsquaredThorough = True
            modVariables.AsquaredBlended = False
            modVariables.AsquaredMin = False
        End If
    End Sub

    Private Sub btnBlendedA2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlendedA2.CheckedChanged
        'Sets the Blended option if the user selects it.
        If btnBlendedA2.Checked = True Then
            modVariables.AsquaredBlended = True
            modVariables.AsquaredThorough = False
            modVariables.AsquaredMin = False
        End If
    End Sub

    Private Sub btnMinA2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinA2.CheckedChanged
        'Sets the Minimal option if the user selects it.
        If btnMinA2.Checked = True Then
            modVariables.AsquaredMin = True
            modVariables.AsquaredThorough = False
            modVariables.AsquaredBlended = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as Asquared. Each handler clears the other two flags of its own scanner only.
    ''' </summary>
    Private Sub btnThoroughClamWin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnThoroughClamWin.CheckedChanged
        'Sets the Thorough option if the user selects it.
        If btnThoroughClamWin.Checked = True Then
            modVariables.ClamWinThorough = True
            modVariables.ClamWinMin = False
            modVariables.ClamWinBlended = False
        End If
    End Sub

    Private Sub btnBlendedClamWin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlendedClamWin.CheckedChanged
        'Sets the Blended option if the user selects it.
        If btnBlendedClamWin.Checked = True Then
            modVariables.ClamWinBlended = True
            modVariables.ClamWinMin = False
            modVariables.ClamWinThorough = False
        End If
    End Sub

    Private Sub btnMinClamWin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinClamWin.CheckedChanged
        'Sets the Minimal option if the user selects it.
        If btnMinClamWin.Checked = True Then
            modVariables.ClamWinMin = True
            modVariables.ClamWinThorough = False
            modVariables.ClamWinBlended = False
        End If
    End Sub

    ''' <summary>
    ''' Only Thorough and Min are kept in step for VIPRE. VIPREBlended is never written by this
    ''' form.
    ''' </summary>
    Private Sub btnThoroughVIPRE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnThoroughVIPRE.CheckedChanged
        'Sets the Thorough option if the user selects it. Blended disabled due to lack of command line paramters for VIPRE.
        If btnThoroughVIPRE.Checked = True Then
            modVariables.VIPREThorough = True
            modVariables.VIPREMin = False
        End If
    End Sub

    Private Sub btnMinVIPRE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinVIPRE.CheckedChanged
        'Sets the Minimal option if the user selects it. Blended disabled due to lack of command line paramters for VIPRE.
        If btnMinVIPRE.Checked = True Then
            modVariables.VIPREMin = True
            modVariables.VIPREThorough = False
        End If
    End Sub

    ''' <summary>
    ''' The Minimal button for Trend Micro is disabled in the designer and has no handler. Only the
    ''' Thorough and Blended flags are kept in step, and TrendMicroMin is never written by this
    ''' form.
    ''' </summary>
    Private Sub btnThoroughTrend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnThoroughTrend.CheckedChanged
        'Sets the Thorough option if the user selects it.
        If btnThoroughTrend.Checked = True Then
            modVariables.TrendMicroThorough = True
            modVariables.TrendMicroBlended = False
        End If
    End Sub

    ''' <summary>
    ''' Clears only the Thorough flag, since Trend Micro has just these two modes here.
    ''' </summary>
    Private Sub btnBlendedTrend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlendedTrend.CheckedChanged
        'Sets the Blended option if the user selects it.
        If btnBlendedTrend.Checked = True Then
            modVariables.TrendMicroBlended = True
            modVariables.TrendMicroThorough = False
        End If
    End Sub

    ''' <summary>
    ''' Sophos defaults to Blended, so this handler does not run while the form is built.
    ''' </summary>
    Private Sub btnThoroughSophos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnThoroughSophos.CheckedChanged
        'Sets the Thorough option if the user selects it.
        If btnThoroughSophos.Checked = True Then
            modVariables.SophosThorough = True
            modVariables.SophosBlended = False
            modVariables.SophosMin = False
        End If
    End Sub

    Private Sub btnBlendedSophos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlendedSophos.CheckedChanged
        'Sets the Blended option if the user selects it.
        If btnBlendedSophos.Checked = True Then
            modVariables.SophosBlended = True
            modVariables.SophosThorough = False
            modVariables.SophosMin = False
        End If
    End Sub

    Private Sub btnMinSophos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinSophos.CheckedChanged
        'Sets the Minimal option if the user selects it.
        If btnMinSophos.Checked = True Then
            modVariables.SophosMin = True
            modVariables.SophosThorough = False
            modVariables.SophosBlended = False
        End If
    End Sub

    ''' <summary>
    ''' For Panda and AviraAntivir the controls are added and tab-ordered Thorough, Blended, Min.
    ''' That order changes only tabbing, not which flag is set.
    ''' </summary>
    Private Sub btnThoroughPanda_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnThoroughPanda.CheckedChanged
        'Sets the Thorough option if the user selects it.
        If btnThoroughPanda.Checked = True Then
            modVariables.PandaThorough = True
            modVariables.PandaBlended = False
            modVariables.PandaMin = False
        End If
    End Sub

    Private Sub btnBlendedPanda_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlendedPanda.CheckedChanged
        'Sets the Blended option if the user selects it.
        If btnBlendedPanda.Checked = True Then
            modVariables.PandaBlended = True
            modVariables.PandaThorough = False
            modVariables.PandaMin = False
        End If
    End Sub

    Private Sub btnMinPanda_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinPanda.CheckedChanged
        'Sets the Minimal option if the user selects it.
        If btnMinPanda.Checked = True Then
            modVariables.PandaMin = True
            modVariables.PandaBlended = False
            modVariables.PandaThorough = False
        End If
    End Sub

    Private Sub btnThoroughAviraAntivir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnThoroughAviraAntivir.CheckedChanged
        'Sets the Thorough option if the user selects it.
        If btnThoroughAviraAntivir.Checked = True Then
            modVariables.AviraAntivirThorough = True
            modVariables.AviraAntivirBlended = False
            modVariables.AviraAntivirMin = False
        End If
    End Sub

    Private Sub btnBlendedAviraAntivir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlendedAviraAntivir.CheckedChanged
        'Sets the Blended option if the user selects it.
        If btnBlendedAviraAntivir.Checked = True Then
            modVariables.AviraAntivirBlended = True
            modVariables.AviraAntivirMin = False
            modVariables.AviraAntivirThorough = False
        End If
    End Sub

    Private Sub btnMinAviraAntivir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinAviraAntivir.CheckedChanged
        'Sets the Minimal option if the user selects it.
        If btnMinAviraAntivir.Checked = True Then
            modVariables.AviraAntivirMin = True
            modVariables.AviraAntivirBlended = False
            modVariables.AviraAntivirThorough = False
        End If
    End Sub

    Private Sub btnThoroughVba32_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnThoroughVba32.CheckedChanged
        'Sets the Thorough option if the user selects it.
        If btnThoroughVba32.Checked = True Then
            modVariables.Vba32Thorough = True
            modVariables.Vba32Blended = False
            modVariables.Vba32Min = False
        End If
    End Sub

    Private Sub btnBlendedVba32_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBlendedVba32.CheckedChanged
        'Sets the Blended option if the user selects it.
        If btnBlendedVba32.Checked = True Then
            modVariables.Vba32Blended = True
            modVariables.Vba32Min = False
            modVariables.Vba32Thorough = False
        End If
    End Sub

    Private Sub btnMinVba32_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinVba32.CheckedChanged
        'Sets the Minimal option if the user selects it.
        If btnMinVba32.Checked = True Then
            modVariables.Vba32Min = True
            modVariables.Vba32Blended = False
            modVariables.Vba32Thorough = False
        End If
    End Sub

    ''' <summary>
    ''' AVG lives on the Installed tab, but its flags follow the same three-way rule as the portable
    ''' scanners.
    ''' </summary>
    Private Sub btnThoroughAVG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThoroughAVG.CheckedChanged
        'Sets the Thorough option if the user selects it.
        If btnThoroughAVG.Checked = True Then
            modVariables.AVGThorough = True
            modVariables.AVGBlended = False
            modVariables.AVGMin = False
        End If
    End Sub

    Private Sub btnBlendedAVG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlendedAVG.CheckedChanged
        'Sets the Blended option if the user selects it.
        If btnBlendedAVG.Checked = True Then
            modVariables.AVGBlended = True
            modVariables.AVGThorough = False
            modVariables.AVGMin = False
        End If
    End Sub

    Private Sub btnMinAVG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinAVG.CheckedChanged
        'Sets the Minimal option if the user selects it.
        If btnMinAVG.Checked = True Then
            modVariables.AVGMin = True
            modVariables.AVGBlended = False
            modVariables.AVGThorough = False
        End If
    End Sub

    ''' <summary>
    ''' The designer starts this box checked, so Updates is set True when the form is built, before
    ''' the user touches anything.
    ''' </summary>
    Private Sub chkUpdates_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUpdates.CheckedChanged
        'Determines if the check box for updates has been selected.
        If chkUpdates.Checked = True Then
            modVariables.DownloadUpdateSignatures = True
        Else
            modVariables.DownloadUpdateSignatures = False
        End If
    End Sub

    ''' <summary>
    ''' The OK button also carries DialogResult Cancel and is both the Accept and Cancel button.
    ''' Enter, Esc and a click all end here or close the form the same way. Since every choice was
    ''' already written as it was made, closing keeps it.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Close the advanced options window.
        Me.Close()
    End Sub

End Class
