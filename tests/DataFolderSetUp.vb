Imports System.IO
Imports System.Reflection

''' <summary>
''' Before any test runs, points the program's data folder at a fresh temporary folder: Mono builds
''' Application.UserAppDataPath under XDG_CONFIG_HOME (and local data under XDG_DATA_HOME). So no
''' test touches a user's data, and the program creates its database from its schema on first use.
''' The program's message set is the one the splash screen sets up.
''' </summary>
<SetUpFixture>
Public Class DataFolderSetUp

    Private Shared s_folder As String

    <OneTimeSetUp>
    Public Sub UseTemporaryDataFolder()
        s_folder = Path.Combine(Path.GetTempPath(), "LannoRel.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(s_folder)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", s_folder)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", s_folder)
        LannoRel.AppHelper.Resources2 = New Resources.ResourceManager("LannoRel.frmMain", GetType(LannoRel.AppHelper).Assembly)
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveTemporaryDataFolder()
        ResetDatabase()
        Directory.Delete(s_folder, True)
    End Sub

    ''' <summary>
    ''' Closes and deletes the program's database; the next use of AppHelper.Database creates a new
    ''' one from the schema.
    ''' </summary>
    Public Shared Sub ResetDatabase()
        Dim field As FieldInfo = GetType(LannoRel.AppHelper).GetField("m_pDatabase", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim database As IDisposable = CType(field.GetValue(Nothing), IDisposable)
        If database IsNot Nothing Then
            database.Dispose()
            field.SetValue(Nothing, Nothing)
        End If
        File.Delete(LannoRel.AppHelper.DataFolder() & LannoRel.StringResolver.ResolveString(1411189673))
    End Sub

End Class
