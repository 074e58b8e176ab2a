''' <summary>
''' Builds 7-Zip command lines that pull each scanner's signature zips from the tagged drive into a
''' per-scanner folder under the user's local application data, then turns them into queued
''' processes. Each argument field is built once, when the instance is created, from tagged_drive
''' and the local application data path, so tagged_drive must already be set by then.
''' UpdateViaTaggedDrive wraps each chosen argument in an unstarted Process through
''' unzipUpdatesViaTaggedHDD and adds it to the caller's queue.
''' </summary>
Public Class jaldedex_taggedhdd
    ''' <summary>
    ''' With tagged_drive "E:\" this gives: x -y "E:\AVERT_Signatures\Asquared\*.zip"
    ''' -o"&lt;LocalAppData&gt;\AVERT\Asquared". x extracts keeping folder paths, and -y answers yes
    ''' to every prompt, so existing signature files are overwritten without stopping. tagged_drive
    ''' is joined with no separator, so it must end in a backslash. The nine fields below follow the
    ''' same pattern with their own folder name.
    ''' </summary>
    Private Asquared_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\Asquared\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Asquared"""

    Private ClamWin_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\ClamWin\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\ClamWin"""

    Private TrendMicro_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\TrendMicro\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\TrendMicro"""

    Private VIPRE_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\VIPRE\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\VIPRE"""

    Private Sophos_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\Sophos\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Sophos"""

    Private Panda_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\Panda\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Panda"""

    Private AviraAntivir_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\Avira\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Avira"""

    Private Vba32_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\Vba32\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\Vba32"""

    Private VirusBuster_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\VirusBuster\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\VirusBuster"""

    Private Spybot_TaggedHDDZipSig As String = "x  -y """ & tagged_drive & "AVERT_Signatures\SpybotSD\*.zip"" -o""" & System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\AVERT\SpybotSD"""


#Region "Update Signatures Via Tagged Drive"
    ''' <summary>
    ''' The process is only configured and returned, never started. The caller decides when to run
    ''' it. 7za is named without a path and is given the bundled Utilities\7Zip folder under the
    ''' application's startup path as its working directory.
    ''' </summary>
    Private Function unzipUpdatesViaTaggedHDD(ByVal arg As String) As System.Diagnostics.Process
        Try
            'unextractor The Application Signatures
            Dim taggedHDDProcess As New Process
            taggedHDDProcess.StartInfo.WorkingDirectory = Application.StartupPath & "\Utilities\7Zip"
            taggedHDDProcess.StartInfo.FileName = "7za"
            taggedHDDProcess.StartInfo.Arguments = arg
            Return taggedHDDProcess
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A scanner is queued only when both its Check and Installed flags are true. VB's And
    ''' evaluates both flags every time. The queue order follows the statement order, not the field
    ''' order, so VIPRE comes after Avira.
    ''' </summary>
    Public Sub UpdateViaTaggedDrive(ByVal processQueue As Queue(Of Process))
        If AsquaredCheck And AsquaredInstalled Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(Asquared_TaggedHDDZipSig))
        End If
        If ClamWinCheck And ClamWinInstalled Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(ClamWin_TaggedHDDZipSig))
        End If
        If TrendMicroCheck And TrendMicroInstalled Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(TrendMicro_TaggedHDDZipSig))
        End If
        If SophosCheck And SophosInstalled Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(Sophos_TaggedHDDZipSig))
        End If
        If PandaCheck And PandaInstalled Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(Panda_TaggedHDDZipSig))
        End If

        If AviraAntivirCheck And AviraInstalled Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(AviraAntivir_TaggedHDDZipSig))
        End If

        If VIPRECheck And VIPREInstalled Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(VIPRE_TaggedHDDZipSig))
        End If
        If Vba32Check And Vba32Installed Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(Vba32_TaggedHDDZipSig))
        End If
        If VirusBusterCheck And VirusBusterInstalled Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(VirusBuster_TaggedHDDZipSig))
        End If
        If SpybotCheck And SpybotInstalled Then
            processQueue.Enqueue(unzipUpdatesViaTaggedHDD(Spybot_TaggedHDDZipSig))
        End If
    End Sub
#End Region

End Class
