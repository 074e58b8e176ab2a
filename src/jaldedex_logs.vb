Imports System.Xml
Imports System.Windows.Forms

Public Class jaldedex_logs

    ''' <summary>
    ''' Lists the files of one run's log folder, showing each file name with its full path in Tag.
    ''' The folder name comes from the combo text: ".xml" is removed, and only when the remainder
    ''' starts with a space is that space dropped and the others turned into underscores. For
    ''' example, " a b.xml" becomes "a_b". GetFiles throws if the folder is missing.
    ''' </summary>
    Public Sub gatherLogs(ByVal lvwLogs As Windows.Forms.ListView, ByVal bxReports As ComboBox)
        lvwLogs.Items.Clear()
        Dim sOriginalText As String = bxReports.Text
        Dim _path As String = sOriginalText
        If _path.Contains(".xml") Then
            _path = _path.Replace(".xml", "")
            If _path.StartsWith(" ") Then
                _path = _path.Remove(0, 1)
                If _path.Contains(" ") Then
                    _path = _path.Replace(" ", "_")
                End If
            End If
        End If

        For Each logFile As String In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\Logs\IndividualLogs\" + _path)
            Dim info As New IO.FileInfo(logFile)
            Dim item As New ListViewItem
            item.Text = info.Name
            item.Tag = info.FullName
            lvwLogs.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' File.Move throws if trendmicro.log already exists in the run's folder.
    ''' </summary>
    Public Sub moveRenameTrendLog()
        If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\TrendMicro\SYSCLEAN.LOG") Then IO.File.Move(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\TrendMicro\SYSCLEAN.LOG", Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\Logs\IndividualLogs\" + replaceCharacters(StartDateTime) + "\trendmicro.log")
    End Sub

    Public Sub moveRenameVIPRElog()
        Dim vipreLogFindStr As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\VIPRE"
        ' Scans the top level only. A file matches if ".csv" appears anywhere in its name.
        For Each vipreFile As String In IO.Directory.GetFiles(vipreLogFindStr)
            If vipreFile.Contains(".csv") Then
                Dim info As New IO.FileInfo(vipreFile)
                ' Every csv is added to the one vipre.log, so a second one does not meet an existing file.
                IO.File.AppendAllText(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\AVERT\Logs\IndividualLogs\" + replaceCharacters(StartDateTime) + "\vipre.log", IO.File.ReadAllText(info.FullName))
                IO.File.Delete(info.FullName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Turns "/" into "-", ":" into "." and spaces into "_". Each later step runs only when the
    ''' earlier character was found: "a/b c:d" gives "a-b_c.d", while "a:b" is returned unchanged.
    ''' </summary>
    Private Function replaceCharacters(ByVal s As String) As String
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
End Class
