Imports System.Reflection
Imports Stubs

''' <summary>
''' The program's surroundings as a user has them here (see stubs/Run.vb): the stand-ins on PATH,
''' the local server for the download and update hosts, and a system drive holding an EICAR file.
''' </summary>
<CollectionDefinition("AVERT")>
Public Class Program
    Implements ICollectionFixture(Of Program), IDisposable

    Public Shared ReadOnly RunFolder As String = Path.Combine(Path.GetTempPath(), "avert-tests")
    Public Shared ReadOnly Eicar As String = RunFolder & "/C/Users/Public/Downloads/eicar.com"
    Private Shared ReadOnly initialFlags As Dictionary(Of FieldInfo, Object) =
        GetType(AVERT.modVariables).GetFields(BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).ToDictionary(Function(f) f, Function(f) f.GetValue(Nothing))

    Sub New()
        Run.EmptyRunFolder(RunFolder)
        Run.SetEnvironment(RunFolder)
        Run.FillServer(RunFolder & "/www")
        Run.Server(RunFolder)
    End Sub

    ''' <summary>
    ''' A fresh start: the offered scanners' zips beside the program, no AVERT data, the settings
    ''' the program starts with, and the system drive and TEMP planted again.
    ''' </summary>
    Shared Sub Prepare(ParamArray offered As String())
        Run.LayOutProgram(Application.StartupPath, offered)
        If Directory.Exists(AppData) Then Directory.Delete(AppData, True)
        If Directory.Exists(RunFolder & "/C") Then Directory.Delete(RunFolder & "/C", True)
        Run.PlantSystemDrive(RunFolder)
        For Each flag In initialFlags
            flag.Key.SetValue(Nothing, flag.Value)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Run.Server(RunFolder, True)
    End Sub
End Class
