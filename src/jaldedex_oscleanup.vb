Imports Microsoft.Win32
''' <summary>
''' Holds the path, value reads and values for the browser's start and search pages, the
''' screen-saver setting and the wallpaper. It also lists the system policy registry values.
''' </summary>
Public Class jaldedex_oscleanup
    'This line provides support to the IE Screen Saver feature
    Declare Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" (ByVal uAction As Integer, ByVal uParam As Integer, ByVal lpvParam As String, ByVal fuWinIni As Integer) As Integer

    ''' <summary>
    ''' In both modes, a missing value makes GetValue return Nothing, and ToString then throws. The
    ''' caller therefore gets String.Empty whether the value is absent or empty, and cannot tell the
    ''' two apart.
    ''' </summary>
    Public Shared Function IE_ScreenSaver(ByVal IsReadOnly As Boolean) As String
        'In a perfect world, where image XPsp2 was pre-locked down according to MS, we wouldn't have to
        'make this technique at all. Unfortunately, perfection comes with a hefty premium, so we have to,
        'instead, check for, destroy the value and try to confirm deletion. 
        If IsReadOnly = False Then
            Dim IE_Screensaver_hkcu As RegistryKey
            IE_Screensaver_hkcu = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)
            If Not IE_Screensaver_hkcu Is Nothing Then
                Try
                    'If the value exists, we destroy it.
                    IE_Screensaver_hkcu.SetValue("SCRNSAVE.EXE", "")
                    'We will need to confirm it exists, but we do this here to confirm deletion.
                    'If we get an error and processing exits at this point, we're successful in clearing it.
                    Dim mysettings As String = IE_Screensaver_hkcu.GetValue("SCRNSAVE.EXE").ToString()
                    IE_Screensaver_hkcu.Close()
                    Return mysettings
                Catch ex As Exception
                    'We'll hit this condition if we successfully remove the value.
                    IE_Screensaver_hkcu.Close()
                    Return String.Empty
                End Try
            Else
                'This is an error condition. If the parent key doesn't exist, something went horribly wrong. 
                Return String.Empty
            End If
        ElseIf IsReadOnly = True Then
            'check current user keys for infected setting
            Dim IE_Screensaver_hkcu As RegistryKey
            IE_Screensaver_hkcu = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", False)
            If Not IE_Screensaver_hkcu Is Nothing Then
                Try
                    Dim mysettings As String = IE_Screensaver_hkcu.GetValue("SCRNSAVE.EXE").ToString()
                    IE_Screensaver_hkcu.Close()
                    Return mysettings
                Catch ex As Exception
                    'This is a projected success condition as the value doesn't exist and will, instead
                    'outright fail here.
                    IE_Screensaver_hkcu.Close()
                    Return String.Empty
                End Try
            Else
                'This is also an error condition as it indicates the HKCU root is missing or broken.
                Return String.Empty
            End If
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' When writing, the result is the value read back after the write, so the caller can compare
    ''' it with the default. A missing key or value lands in the Catch and gives String.Empty.
    ''' </summary>
    Public Shared Function IE_HomePage(ByVal IsReadOnly As Boolean) As String
        ' The default start page written when IsReadOnly is False.
        Dim clearedsettingvalue As String = "http://www.microsoft.com/isapi/redir.dll?prd=ie&pver=6&ar=msnhome"

        If IsReadOnly = False Then
            Try
                Dim IE_HomePage_hkcu As RegistryKey
                IE_HomePage_hkcu = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Main", True)
                IE_HomePage_hkcu.SetValue("Start Page", clearedsettingvalue)
                Dim mysettings As String = IE_HomePage_hkcu.GetValue("Start Page").ToString()
                IE_HomePage_hkcu.Close()
                Return mysettings
            Catch ex As Exception
                Return String.Empty
            End Try
        ElseIf IsReadOnly = True Then
            Try
                Dim IE_HomePage_hkcu As RegistryKey
                IE_HomePage_hkcu = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Main", False)
                Dim mysettings As String = IE_HomePage_hkcu.GetValue("Start Page").ToString()
                IE_HomePage_hkcu.Close()
                Return mysettings
            Catch ex As Exception
                Return String.Empty
            End Try
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Same shape as IE_HomePage, but on the "Search Page" value of the same key.
    ''' </summary>
    Public Shared Function IE_SearchPage(ByVal IsReadOnly As Boolean) As String
        ' The default search page written when IsReadOnly is False.
        Dim clearedsettingvalue As String = "http://go.microsoft.com/fwlink/?LinkId=54896"

        If IsReadOnly = False Then
            Try
                Dim IE_SearchPage_hkcu As RegistryKey
                IE_SearchPage_hkcu = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Main", True)
                IE_SearchPage_hkcu.SetValue("Search Page", clearedsettingvalue)
                Dim mysettings As String = IE_SearchPage_hkcu.GetValue("Search Page").ToString()
                IE_SearchPage_hkcu.Close()
                Return mysettings
            Catch ex As Exception
                Return String.Empty
            End Try
        ElseIf IsReadOnly = True Then
            Try
                Dim IE_SearchPage_hkcu As RegistryKey
                IE_SearchPage_hkcu = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Main", False)
                Dim mysettings As String = IE_SearchPage_hkcu.GetValue("Search Page").ToString()
                IE_SearchPage_hkcu.Close()
                Return mysettings
            Catch ex As Exception
                Return String.Empty
            End Try
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Read-only. Returns String.Empty when the key or the "WallPaper" value is missing.
    ''' </summary>
    Public Shared Function WallpaperPath() As String
        Try
            Dim WallpaperPath_hkcu As RegistryKey
            WallpaperPath_hkcu = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", False)
            Dim mysettings As String = WallpaperPath_hkcu.GetValue("WallPaper").ToString()
            WallpaperPath_hkcu.Close()
            Return mysettings
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    'The format is such to allow for future expansion
    Dim gpo_office_hklm As String = "SOFTWARE\Policies\Microsoft\Office\12.0\Outlook\Security"
    ''' <summary>
    ''' These fields are initialised in declaration order, so the paths must stay above the arrays
    ''' that use them. Otherwise the arrays would capture Nothing.
    ''' </summary>
    Dim gpo_winupdate_hklm As String = "SOFTWARE\Policies\Microsoft\Windows\WindowsUpdate\AU"
    Dim gpo_activedesktop_hklm As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\ActiveDesktop"
    Dim gpo_explorer_hklm As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Dim gpo_system_hklm As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"
    ''' <summary>
    ''' Same path strings as the HKLM Explorer and System entries; only the hive differs.
    ''' </summary>
    Dim gpo_explorer_hkcu As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer"
    Dim gpo_system_hkcu As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System"

    ''' <summary>
    ''' Rows appear in this array order.
    ''' </summary>
    Dim hklm_list() As String = {gpo_office_hklm, gpo_winupdate_hklm, gpo_activedesktop_hklm, gpo_explorer_hklm, gpo_system_hklm}
    Dim hkcu_list() As String = {gpo_explorer_hkcu, gpo_system_hkcu}

    Private Sub EnumerateKeysHKLM(ByVal lvw As ListView)
        Dim GPO_EnumeratingKeys As RegistryKey
        For i = 0 To hklm_list.Length - 1
            ' Keys that are missing are skipped. Only read here, so no write access is asked for.
            GPO_EnumeratingKeys = Registry.LocalMachine.OpenSubKey(hklm_list(i), False)
            If Not GPO_EnumeratingKeys Is Nothing Then
                Dim mykeynames() As String = GPO_EnumeratingKeys.GetValueNames()
                For j = 0 To mykeynames.Length - 1
                    Dim myitem As New ListViewItem
                    myitem.Text = mykeynames.GetValue(j).ToString
                    ' The value is shown through ToString. Binary and multi-string values
                    ' therefore show their type name rather than their contents.
                    myitem.SubItems.Add(GPO_EnumeratingKeys.GetValue(mykeynames.GetValue(j).ToString).ToString)
                    myitem.SubItems.Add("HKLM\" & hklm_list(i))
                    ' Tag keeps the path without the hive, and HKLM and HKCU share two of these
                    ' paths. The hive can only be told from the third column.
                    myitem.Tag = hklm_list(i)
                    myitem.ImageIndex = 0
                    lvw.Items.Add(myitem)
                Next
                GPO_EnumeratingKeys.Close()
            End If
        Next
    End Sub

    Private Sub EnumerateKeysHKCU(ByVal lvw As ListView)
        Dim GPO_EnumeratingKeys As RegistryKey
        For i = 0 To hkcu_list.Length - 1
            GPO_EnumeratingKeys = Registry.CurrentUser.OpenSubKey(hkcu_list(i), False)
            If Not GPO_EnumeratingKeys Is Nothing Then
                Dim mykeynames() As String = GPO_EnumeratingKeys.GetValueNames()
                For j = 0 To mykeynames.Length - 1
                    Dim myitem As New ListViewItem
                    myitem.Text = mykeynames.GetValue(j).ToString
                    myitem.SubItems.Add(GPO_EnumeratingKeys.GetValue(mykeynames.GetValue(j).ToString).ToString)
                    myitem.SubItems.Add("HKCU\" & hkcu_list(i))
                    myitem.Tag = hkcu_list(i)
                    myitem.ImageIndex = 0
                    lvw.Items.Add(myitem)
                Next
                GPO_EnumeratingKeys.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds HKLM rows first, then HKCU rows. The ListView is not cleared, so calling this twice
    ''' shows every value twice.
    ''' </summary>
    Public Sub EnumerateKeys(ByVal lvw As ListView)
        EnumerateKeysHKLM(lvw)
        EnumerateKeysHKCU(lvw)
    End Sub
End Class
