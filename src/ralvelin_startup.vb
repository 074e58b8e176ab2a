Imports System.IO
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Public Class ralvelin_startup
#Region "Declare"
    'check out the MSDN commenting in the VB6 source for FILEINFO structure
    Private Structure shfileinfo
        Public hicon As IntPtr
        Public iicon As Integer
        Public dwattributes As Integer
        <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=260)> _
        Public szdisplayname As String
        <MarshalAs(UnmanagedType.ByValTStr, sizeconst:=80)> _
        Public sztypename As String
    End Structure

    Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As Boolean

    Private Declare Ansi Function SHGetFileInfo Lib "shell32" Alias _
                                                "SHGetFileInfo" (ByVal pszPath As String, _
                                                ByVal dwFileAttributes As Integer, _
                                                ByRef sfi As shfileinfo, _
                                                ByVal cbsfi As Integer, _
                                                ByVal uFlags As Integer) As Integer
    Private Const shgfi_smallicon As Integer = &H1
    Private Const shgfi_largeicon As Integer = &H0
    Private Const shgfi_icon As Integer = &H100
    Private Const shgfi_usefileattributes As Integer = &H10
    Private Const SHGFI_PIDL As Integer = &H8
    Private Const SHGFI_SYSICONINDEX As Integer = &H4000

    Private m_lv As ListView
    Private m_imglist As ImageList
    Private m_aChgReg As ArrayList

    Private m_aRootKeyName(0 To 2) As String
    Private Const CUR_USER_IDX = 0
    Private Const LOC_MACH_IDX = 1

    'Startup may get values from these registry
    Private Const cGnlRunkey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
    Private Const cWowRunkey As String = "SOFTWARE\Wow6432Node\Microsoft\Windows\CurrentVersion\Run"
    Private Const cMSConfigKey = "SOFTWARE\Microsoft\Shared Tools\MSConfig"
    Private Const cStartupfolder = "startupfolder"
    Private Const cStartupreg = "startupreg"

    Private Const cLocationCommonStartup = "Common Startup"
    Private Const cLocationStartup = "Startup"

    Private m_sSys32Dir As String
    Private m_sWinDir As String
#End Region

    Sub New()
        m_aRootKeyName(CUR_USER_IDX) = "HKCU"
        m_aRootKeyName(LOC_MACH_IDX) = "HKLM"

        m_sSys32Dir = Environment.SystemDirectory
        ' String.Replace is case-sensitive; "C:\Windows\system32" gives "C:\Windows".
        m_sWinDir = m_sSys32Dir.Replace("\system32", "")

        m_aChgReg = New ArrayList

    End Sub

#Region "Public Functions"
    Public Sub Init(ByRef lv As ListView, ByRef imglist As ImageList)
        lv.FullRowSelect = True
        ' 16x16 matches the small icons requested from SHGetFileInfo.
        imglist.ImageSize = New Size(16, 16)
        lv.SmallImageList = imglist
        m_lv = lv
        m_imglist = imglist
    End Sub

    Public Sub Load()
        m_imglist.Images.Clear()
        m_lv.Items.Clear()
        AddArrToList(GetFilesInCommStartupFolder)
        AddArrToList(GetFilesInPersonalStartupFolder)
        AddArrToList(GetFilesInRunReg)
        ' Run and folder entries are active, so shown checked; MSConfig backups are disabled ones,
        ' shown unchecked.
        AddArrToList(GetFilesInStartupReg, False)
    End Sub

    Private Sub AddArrToList(ByRef arr() As String, Optional ByVal bChecked As Boolean = True)
        Dim lvi As ListViewItem
        For i As Integer = 0 To arr.Length - 1
            lvi = New ListViewItem
            If FormatListItem(lvi, arr(i)) = True Then
                lvi.Checked = bChecked
                m_lv.Items.Add(lvi)
            End If
        Next
    End Sub

    Private Function GetCommStartupFolder() As String
        Dim regKey As RegistryKey
        '2. Common Startup
        '   C:\Windows\Start Menu\Programs<UER>
        regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", True)
        Return CStr(regKey.GetValue(cLocationCommonStartup))
    End Function

    Private Function GetPersonalStartupFolder() As String
        '1. Startup
        '   C:\UER\Start Menu\Programs\Startup
        Return Environment.GetFolderPath(Environment.SpecialFolder.Startup)
    End Function

    Private Function GetFilesInCommStartupFolder(Optional ByRef aShortcuts() As String = Nothing) As String()
        Return ExtractAllShortcutsInPath(GetCommStartupFolder(), aShortcuts)
    End Function

    Private Function GetFilesInPersonalStartupFolder(Optional ByRef aShortcuts() As String = Nothing) As String()
        Return ExtractAllShortcutsInPath(GetPersonalStartupFolder(), aShortcuts)
    End Function

    Private Function GetFilesInRunReg(Optional ByRef aKeyNames() As String = Nothing) As String()
        Dim aSubKey(4) As String
        aSubKey(0) = m_aRootKeyName(CUR_USER_IDX) & "\" & cGnlRunkey
        aSubKey(1) = m_aRootKeyName(LOC_MACH_IDX) & "\" & cGnlRunkey
        aSubKey(2) = m_aRootKeyName(CUR_USER_IDX) & "\" & cWowRunkey
        aSubKey(3) = m_aRootKeyName(LOC_MACH_IDX) & "\" & cWowRunkey
        ' Slot 0 is never filled and stays Nothing, which VB compares equal to "", so it never
        ' becomes a list row. Callers pass aKeyNames with one slot too, so names and commands keep
        ' the same index.
        Dim aCmds(0) As String
        Dim regKey As RegistryKey
        ' Covers HKCU and HKLM for both the native and Wow6432Node Run keys.
        For i As Integer = 0 To 3
            regKey = GetRegKey(aSubKey(i))
            If Not regKey Is Nothing Then
                Dim aValueNames() As String
                aValueNames = regKey.GetValueNames()

                For k As Integer = 0 To aValueNames.Length - 1
                    AppendToArray(aCmds, CStr(regKey.GetValue(CStr(aValueNames.GetValue(k)))))
                    ' Load passes nothing here, so names are collected only when Apply asks for
                    ' them.
                    If Not aKeyNames Is Nothing Then
                        AppendToArray(aKeyNames, aSubKey(i) & "\" & aValueNames(k))
                    End If
                Next
                regKey.Close()
            End If
        Next

        Return aCmds
    End Function

    Private Function GetFilesInStartupReg(Optional ByRef aKeyNames() As String = Nothing, Optional ByRef aKeyNamesIfAdd() As String = Nothing) As String()
        Dim aSubKey(2) As String
        aSubKey(0) = cMSConfigKey & "\" & cStartupreg
        aSubKey(1) = cMSConfigKey & "\" & cStartupfolder
        Dim aCmds(0) As String
        Dim regKey As RegistryKey
        Dim sSubkeys() As String

        For i As Integer = 0 To 1
            regKey = Registry.LocalMachine.OpenSubKey(aSubKey(i), True)
            If regKey Is Nothing Then Continue For
            sSubkeys = regKey.GetSubKeyNames
            regKey.Close()

            For j As Integer = 0 To sSubkeys.Length - 1
                regKey = Registry.LocalMachine.OpenSubKey(CStr(aSubKey(i) & "\" & sSubkeys.GetValue(j)), True)
                AppendToArray(aCmds, CStr(regKey.GetValue("command")))
                If Not aKeyNames Is Nothing Then
                    AppendToArray(aKeyNames, m_aRootKeyName(LOC_MACH_IDX) & "\" & aSubKey(i) & "\" & sSubkeys(j))
                End If
                If Not aKeyNamesIfAdd Is Nothing Then
                    '    item = startupreg\regname
                    '    backup = 0
                    '    path = hkcu\software\microsoft\windows\currentversion\radea

                    'item
                    'Regkey,name = <filename without ext>; value = file name full path

                    'backup
                    'Regkey,name = filename full path; value = 0 / 1 (backup flag or common startup)

                    'path
                    'Regkey,name = backup filename full path; value = empty
                    If i = 0 Then
                        ' Rebuilds the original Run value path from hkey, key and the subkey name,
                        ' for writing it back on re-enable.
                        AppendToArray(aKeyNamesIfAdd, CStr(regKey.GetValue("hkey") & "\" & regKey.GetValue("key") & "\" & sSubkeys(j)))
                    Else
                        ' Joined with "|" for CreateShortcut to split into description, backup
                        ' file and shortcut path.
                        AppendToArray(aKeyNamesIfAdd, CStr(regKey.GetValue("item") & "|" & regKey.GetValue("backup") & "|" & regKey.GetValue("path")))
                    End If
                End If
                regKey.Close()
            Next
        Next

        Return aCmds
    End Function

    ''' <summary>
    ''' filename is ByRef and on success holds the resolved path. A quoted path keeps only the text
    ''' inside the first pair of quotes; a bare "b.exe" is tried under system32 and then the Windows
    ''' folder. On failure filename is reset to the trimmed text and False is returned.
    ''' </summary>
    Private Function CheckAndTrimFile(ByRef filename As String) As Boolean
        Dim bOK As Boolean = True
        'Trim file if begin with "
        If InStr(filename, """") <> 0 Then
            Dim iPos As Integer
            iPos = InStr(filename, """")
            filename = Mid$(filename, iPos + 1, InStr(iPos + 1, filename, """") - iPos - 1)
        End If

        'Trim / 
        If InStr(filename, "/") <> 0 Then
            Dim iPos As Integer
            iPos = InStr(filename, "/")
            filename = Mid$(filename, 1, iPos - 1)
        End If

        'Exist file?
        If File.Exists(filename) = False Then
            'filename may not has complete path with file name
            If InStr(filename, ".exe") <> 0 Then
                Dim iPos As Integer
                iPos = InStr(filename, ".exe")
                ' Keeps text up to and including ".exe", e.g. "C:\App\a.exe -s" gives
                ' "C:\App\a.exe".
                filename = Mid$(filename, 1, iPos + 3)
                If File.Exists(filename) = True Then
                    Return bOK
                End If
            End If

            Dim s As String = filename
            'c:\windows\system32
            filename = m_sSys32Dir & "\" & s
            If File.Exists(filename) = True Then
                Return bOK
            End If
            'c:\windows
            filename = m_sWinDir & "\" & s
            If File.Exists(filename) = True Then
                Return bOK
            End If

            filename = s
            Return False
        End If

        Return bOK
    End Function

    Private Function FormatListItem(ByRef lvi As ListViewItem, ByVal sCmd As String) As Boolean
        'filename may not has complete path with file name

        Dim bOK As Boolean = True

        Dim bFileExist As Boolean
        Dim filename As String = sCmd
        bFileExist = CheckAndTrimFile(filename)

        If bFileExist = True Then
            ' ProductName falls back to the file name when empty. Sub-items are company,
            ' description and path.
            lvi.Text = CStr(IIf(FileVersionInfo.GetVersionInfo(filename).ProductName <> "", FileVersionInfo.GetVersionInfo(filename).ProductName, Path.GetFileName(filename)))
            lvi.SubItems.Add(FileVersionInfo.GetVersionInfo(filename).CompanyName)
            lvi.SubItems.Add(FileVersionInfo.GetVersionInfo(filename).FileDescription)
            lvi.SubItems.Add(filename)

            '<added 13 Oct 2008> Get icon
            Dim ico As System.Drawing.Icon
            Dim fi As shfileinfo = Nothing
            SHGetFileInfo(filename, _
                    0, fi, Marshal.SizeOf(fi), _
                    shgfi_icon Or shgfi_smallicon)
            ico = System.Drawing.Icon.FromHandle(fi.hicon)

            m_imglist.Images.Add(ico)
            ' The list keeps its own copy; the shell's icon handle is the caller's to destroy.
            DestroyIcon(fi.hicon)
            ' The new image is always last, and Load clears images with the rows, so the index
            ' stays aligned.
            lvi.ImageIndex = m_imglist.Images.Count - 1
            '</added 13 Oct 2008>
        Else
            'if the file is not exist, then add only one cell
            'if sCmd = null | "", no need to add it into list view
            If sCmd <> "" Then
                lvi.Text = sCmd
                lvi.SubItems.Add("")
                lvi.SubItems.Add("")
                lvi.SubItems.Add(sCmd)
            Else
                bOK = False
            End If
        End If

        Return bOK
    End Function

    Public Sub Apply()
        'get the all data
        m_aChgReg.Clear()
        ' - common startup folder reg, run reg, startup folder
        Dim nItemIdx As Integer
        ' The three updates share nItemIdx and must run in the same order Load filled the list:
        ' common folder, personal folder, Run keys, then MSConfig backups. Each counts one row per
        ' non-empty command, matching the rows FormatListItem accepted, so changing the order or
        ' the empty-skip rule pairs entries with the wrong checkboxes.
        UpdateShortcutInFolder(nItemIdx)
        UpdateKeyInRunReg(nItemIdx)
        UpdateKeyInStartupReg(nItemIdx)

        'write to reg
        For i As Integer = 0 To m_aChgReg.Count - 1 Step 2
            AddKey(CStr(m_aChgReg.Item(i)), CStr(m_aChgReg.Item(i + 1)))
        Next
    End Sub
#End Region

#Region "Utility"

    Private Sub AppendArray(ByRef arr1() As String, ByRef arr2() As String)
        Dim n As Integer = arr1.Length
        ReDim Preserve arr1(n + arr2.Length - 1)
        For i As Integer = 0 To arr2.Length - 1
            arr1(i + n) = arr2(i)
        Next
    End Sub

    ''' <summary>
    ''' Grows by one slot; a one-slot array gets the new item at index 1.
    ''' </summary>
    Private Sub AppendToArray(ByRef arr() As String, ByVal sNew As String)
        Dim n As Integer = arr.Length
        ReDim Preserve arr(n)
        arr(n) = sNew
    End Sub

    Private Function CreateShortcut(ByVal sShortcutNameAndPath As String, ByVal sCmd As String) As Boolean
        Dim bOK As Boolean
        Dim sDescriptor As String

        'try to create shortcut
        'if file exist then means file already been loaded
        Dim OldShell As Object, MyLink As Object
        Dim sSource As String

        Dim sTmp As String = sShortcutNameAndPath
        ' sTmp starts as "item|backup|path"; after two cuts it holds only the shortcut path.
        sDescriptor = TrimLeftCell(sTmp, "|")
        sSource = TrimLeftCell(sTmp, "|")

        ' Strings from the startupreg branch hold no "|", so the descriptor comes back empty and
        ' the caller writes the Run value back with AddKey instead of making a shortcut.
        If sDescriptor = "" Then
            'return OK to decide if need to check the
            '     - registry available
            Return False
        End If

        bOK = True
        ' A saved backup copy is restored as is; only without one is a new link built from the
        ' command.
        If File.Exists(sSource) = True Then
            File.Copy(sSource, sTmp, True)
        Else
            ' The command was stored as "target" arguments (ExtractAllShortcutsInPath): split it.
            Dim sArguments As String = ""
            Dim nClosingQuote As Integer = If(sCmd.StartsWith(""""), sCmd.IndexOf("""", 1), -1)
            If nClosingQuote > 0 Then
                sArguments = sCmd.Substring(nClosingQuote + 1).Trim()
                sCmd = sCmd.Substring(1, nClosingQuote - 1)
            End If
            OldShell = CreateObject("WScript.Shell")
            MyLink = OldShell.CreateShortcut(sTmp)
            With MyLink
                .TargetPath = sCmd
                .Arguments = sArguments
                .WindowStyle = 1
                .Description = sDescriptor

                'The name of the directory that contains the target
                .WorkingDirectory = Path.GetDirectoryName(sCmd)

                'The drive letter and path to the link's icon
                .IconLocation = sCmd
                .Save()
            End With
        End If

        Return bOK
    End Function

    Private Function CreateShortcutBackup(ByVal sShortcutPath As String) As String
        'backup the shortcut
        Dim s As String = ""
        'This dir is for startup backup file, and copy it to be delete file in op
        If File.Exists(sShortcutPath) = True Then
            ' The copy goes to <Windows>\pss as the shortcut name plus ".Startup", e.g.
            ' a.lnk.Startup; an older copy of that name is overwritten.
            Dim sBackupFilepath As String = m_sWinDir & "\pss\" & Path.GetFileName(sShortcutPath) & ".Startup"
            File.Copy(sShortcutPath, sBackupFilepath, True)
            s = sBackupFilepath
        End If

        Return s
    End Function

    ''' <summary>
    ''' The first segment picks the hive; anything but "HKCU" goes to HKLM. The key is opened
    ''' writable and is Nothing when missing.
    ''' </summary>
    Private Function GetRegKey(ByVal sKeyName As String) As RegistryKey
        Dim regKey As RegistryKey
        Dim s As String = TrimLeftCell(sKeyName, "\")
        If s = m_aRootKeyName(CUR_USER_IDX) Then
            regKey = Registry.CurrentUser.OpenSubKey(sKeyName, True)
        Else
            regKey = Registry.LocalMachine.OpenSubKey(sKeyName, True)
        End If

        Return regKey
    End Function

    ''' <summary>
    ''' Run entries are values while MSConfig backups are subkeys, so both deletes are tried; the
    ''' one that does not match fails and On Error Resume Next skips it.
    ''' </summary>
    Private Sub DeleteKey(ByVal sKeyValue As String)
        Dim regKey As RegistryKey
        Dim sItem As String
        sItem = TrimRightCell(sKeyValue, "\")

        regKey = GetRegKey(sKeyValue)

        On Error Resume Next
        regKey.DeleteValue(sItem)
        regKey.DeleteSubKeyTree(sItem)
    End Sub

    ''' <summary>
    ''' sKeyValue ends in the value name, e.g. "HKLM\...\startupreg\App\command" sets value
    ''' "command" on key "...\App", creating the key path first.
    ''' </summary>
    Private Sub AddKey(ByVal sKeyValue As String, ByVal sValue As String)
        'item = the last cell "/"
        Dim sName As String
        sName = TrimRightCell(sKeyValue, "\")

        'create key
        CreateKey(sKeyValue)

        'insert operation
        Dim regKey As RegistryKey
        regKey = GetRegKey(sKeyValue)
        regKey.SetValue(sName, sValue)
    End Sub

    ''' <summary>
    ''' Strips the last segment, recurses so the parents are created first, then creates the child
    ''' under its parent. Errors at any level are skipped by On Error Resume Next.
    ''' </summary>
    Private Sub CreateKey(ByVal sKeyName As String)
        On Error Resume Next
        Dim sName As String = TrimRightCell(sKeyName, "\")

        If InStr(sKeyName, "\") <> 0 Then
            CreateKey(sKeyName)
        End If

        Dim regKey As RegistryKey
        regKey = GetRegKey(sKeyName)
        regKey.CreateSubKey(sName)
    End Sub
#End Region

#Region "Specified functions for issue"
    Private Sub CreateKeyForShortcutBackup(ByVal sTargetPath As String, ByVal sShortcutPath As String, ByVal bIsCommon As Boolean)
        Dim sCmd As String
        ' Backslashes become "^" so the whole shortcut path fits in one subkey name, e.g.
        ' C:\S\a.lnk gives C:^S^a.lnk.
        sCmd = m_aRootKeyName(LOC_MACH_IDX) & "\" & cMSConfigKey & "\" & cStartupfolder & "\" & sShortcutPath.Replace("\", "^")

        Dim location As String
        location = CStr(IIf(bIsCommon = True, cLocationCommonStartup, cLocationStartup))

        'assign the value to reg
        m_aChgReg.Add(sCmd & "\command")
        m_aChgReg.Add(sTargetPath)

        m_aChgReg.Add(sCmd & "\location")
        m_aChgReg.Add(location)

        ' CreateShortcutBackup copies the file now, so this must run before the caller deletes the
        ' shortcut; the value is "" when the file is already gone.
        m_aChgReg.Add(sCmd & "\backup")
        m_aChgReg.Add(CreateShortcutBackup(sShortcutPath))

        m_aChgReg.Add(sCmd & "\item")
        m_aChgReg.Add(Path.GetFileNameWithoutExtension(sShortcutPath))

        m_aChgReg.Add(sCmd & "\path")
        m_aChgReg.Add(sShortcutPath)
    End Sub

    ''' <summary>
    ''' Stores a disabled Run value under HKLM MSConfig\startupreg\&lt;value name&gt;. For
    ''' "HKCU\SOFTWARE\...\Run\App" the subkey is "App", hkey is "HKCU" and key is
    ''' "SOFTWARE\...\Run", which GetFilesInStartupReg joins back into the original path.
    ''' </summary>
    Private Sub CreateKeyForRunregBackup(ByVal sKeyName As String, ByVal sCmd As String)
        Dim sKey As String
        Dim sValue As String
        Dim sItem As String

        'Runkey,Name leads RunReg has it, only need to delete it
        'key = Runkey
        'name = Name
        'command = sCmd

        'Startupreg/Runkey/Name
        '  inimapping = 0
        '  HKCU = HKEY_CURRENT_USER 
        '  item = Regitem : sCmd may Alpha command + "d:\windows\system32\reg.exe", for display only
        '   key = software\microsoft\windows\currentversion\runregtest.exe
        '  command = regtest.exe
        sKey = TrimRightCell(sKeyName, "\")
        ' TrimRightCell already removed the value name from sKeyName, so this cut leaves only the
        ' path below the hive.
        sValue = TrimLeftCell(sKeyName, "\")

        sKey = m_aRootKeyName(LOC_MACH_IDX) & "\" & cMSConfigKey & "\" & cStartupreg & "\" & sKey
        ' CheckAndTrimFile rewrites its argument, so it gets a copy: the command stored below is
        ' the full command line, arguments included, that re-enabling writes back.
        Dim sFile As String = sCmd
        sItem = CStr(IIf(CheckAndTrimFile(sFile) = True, Path.GetFileNameWithoutExtension(sFile), ""))
        'assign the value to reg
        m_aChgReg.Add(sKey & "\command")
        m_aChgReg.Add(sCmd)

        m_aChgReg.Add(sKey & "\hkey")
        m_aChgReg.Add(sValue)

        m_aChgReg.Add(sKey & "\inimapping")
        m_aChgReg.Add("0")

        m_aChgReg.Add(sKey & "\item")
        m_aChgReg.Add(sItem)

        m_aChgReg.Add(sKey & "\key")
        m_aChgReg.Add(sKeyName)
    End Sub
#End Region

#Region "Update data to reg"
    Private Sub UpdateShortcutInFolder(ByRef nItemIdx As Integer)
        '1. get the current shortcut information
        Dim aFilesInFolder() As String

        Dim aShortcuts() As String
        ' A non-Nothing array is what makes ExtractAllShortcutsInPath hand back the file list; its
        ' contents are replaced.
        ReDim aShortcuts(0)

        Dim aPersonalShortcuts() As String
        ReDim aPersonalShortcuts(0)

        aFilesInFolder = GetFilesInCommStartupFolder(aShortcuts)

        Dim nUBoundForComLocation As Integer
        ' Indexes up to here came from the common folder; later ones are personal, which decides
        ' the stored location.
        nUBoundForComLocation = UBound(aFilesInFolder)

        AppendArray(aFilesInFolder, GetFilesInPersonalStartupFolder(aPersonalShortcuts))

        AppendArray(aShortcuts, aPersonalShortcuts)

        '3. update the data to reg
        nItemIdx = 0
        For j As Integer = 0 To UBound(aFilesInFolder)
            If aFilesInFolder(j) <> "" Then
                If m_lv.Items(nItemIdx).Checked = False Then
                    CreateKeyForShortcutBackup(aFilesInFolder(j), aShortcuts(j), j <= nUBoundForComLocation)

                    'delete the file
                    File.Delete(aShortcuts(j))
                Else
                    aShortcuts(j) = ""  'do not need to backup, not for add it into reg file
                End If

                'increment the row idx
                nItemIdx += 1
            End If
        Next
    End Sub

    Private Sub UpdateKeyInRunReg(ByRef nItemIdx As Integer)
        'create backup registry for run
        'get the backup key name from the tailor key
        Dim aKeyNames() As String
        ReDim aKeyNames(0)
        Dim aRunCmds As String()
        aRunCmds = GetFilesInRunReg(aKeyNames)

        'reg run key to remove, Move keys from one registry key output to another and delete them from the original
        For i As Integer = 0 To UBound(aRunCmds)
            If aRunCmds(i) <> "" Then
                'for remove
                If m_lv.Items(nItemIdx).Checked = False Then
                    'backup the reg to registry
                    CreateKeyForRunregBackup(aKeyNames(i), aRunCmds(i))

                    'delete the reg
                    DeleteKey(aKeyNames(i))
                End If

                nItemIdx += 1
            End If
        Next
    End Sub

    Private Sub UpdateKeyInStartupReg(ByRef nItemIdx As Integer)
        '1. get the current cmd data 
        Dim aKeyNames() As String
        ReDim aKeyNames(0)
        Dim aKeyNamesIfAdd() As String
        ReDim aKeyNamesIfAdd(0)
        Dim aStartupCmds() As String
        aStartupCmds = GetFilesInStartupReg(aKeyNames, aKeyNamesIfAdd)

        '3. update the data to reg and disk
        For i As Integer = 0 To UBound(aStartupCmds)
            If aStartupCmds(i) <> "" Then
                If m_lv.Items(nItemIdx).Checked = True Then
                    'delete reg data 
                    DeleteKey(aKeyNames(i))

                    '3.2 create shortcut whose called aStartupCmds(i) in "Startup" dir
                    If CreateShortcut(aKeyNamesIfAdd(i), aStartupCmds(i)) = False Then
                        AddKey(aKeyNamesIfAdd(i), aStartupCmds(i))
                    End If
                End If

                'increment the row idx
                nItemIdx += 1
            End If
        Next
    End Sub

    Private Function ExtractAllShortcutsInPath(ByVal sPath As String, Optional ByRef aShortcuts() As String = Nothing) As String()
        Dim aCmds() As String
        ' No slot of its own: an empty folder gives no entry, as its file list does.
        ReDim aCmds(-1)

        Dim aFiles As String()
        aFiles = Directory.GetFiles(sPath)

        ' Filled only when the caller passed an array; index i of the result always matches
        ' aFiles(i).
        If aShortcuts Is Nothing = False Then aShortcuts = aFiles

        If aFiles.Length > 0 Then
            ReDim aCmds(UBound(aFiles))
        End If

        For i As Integer = 0 To aFiles.Length - 1
            aCmds(i) = ""
            Dim oleShell As Object
            Dim oleMyLink As Object
            oleShell = CreateObject("WScript.Shell")
            ' Non-.lnk files and unreadable links keep "", so they get no row and are skipped on
            ' Apply.
            If InStr(UCase(aFiles(i)), ".LNK") <> 0 Then
                'Try in case someone has linked to a non-existent file.
                Try
                    oleMyLink = oleShell.CreateShortcut(aFiles(i))
                    If Not oleMyLink Is Nothing Then
                        ' The target is quoted so CheckAndTrimFile can split it from the
                        ' arguments, e.g. "C:\A\b.exe" /s.
                        aCmds(i) = """" & oleMyLink.TargetPath & """ " & oleMyLink.Arguments
                    End If
                Catch ex As Exception
                End Try
            End If
        Next
        Return aCmds
    End Function

#Region "data process function, merge all copies of same func in different files"
    Private Function TrimLeftCell(ByRef sText As String, Optional ByVal sDiv As String = "\") As String
        Return TrimLeftOrRightCell(sText, True, sDiv)
    End Function

    Private Function TrimRightCell(ByRef sText As String, Optional ByVal sDiv As String = "\") As String
        Return TrimLeftOrRightCell(sText, False, sDiv)
    End Function

    ''' <summary>
    ''' Splits sText at the first (left) or last (right) sDiv, returns the cut-off part and leaves
    ''' the rest in sText. With "HKLM\SOFTWARE\Run", left returns "HKLM" leaving "SOFTWARE\Run";
    ''' right returns "Run" leaving "HKLM\SOFTWARE". With no divider it returns "" and sText is
    ''' unchanged.
    ''' </summary>
    Private Function TrimLeftOrRightCell(ByRef sText As String, ByVal bIsLeft As Boolean, Optional ByVal sDiv As String = "\") As String
        Dim sTmp As String = ""
        Dim nCellDivLen As Integer
        nCellDivLen = sDiv.Length

        ' Object because IIf returns Object.
        Dim nPos As Object
        nPos = IIf(bIsLeft = True, InStr(sText, sDiv), InStrRev(sText, sDiv))

        If nPos = 0 Then Return sTmp

        Dim sLeft As String
        Dim sRight As String
        sLeft = Mid(sText, 1, nPos - nCellDivLen)
        sRight = Mid(sText, nPos + nCellDivLen)

        sTmp = CStr(IIf(bIsLeft = True, sLeft, sRight))
        sText = CStr(IIf(bIsLeft = True, sRight, sLeft))

        Return sTmp
    End Function
#End Region

#End Region

End Class
