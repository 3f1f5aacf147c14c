Imports System.IO
Imports System.Resources
Imports System.Runtime.InteropServices

''' <summary>
''' The program's globals: the resource set and message options every form shares, the load status
''' the splash shows, the one database, the error log and report, and the licence key check.
''' </summary>
Friend Module AppHelper

    Public Resources2 As ResourceManager
    Public MessageOptions As MessageBoxOptions
    ' The Language setting's default.
    Public DefaultCulture As String = "en-US"
    Public StatusMessage As String = String.Empty
    Public pp As String

    Private m_pDatabase As OleDbDataAccess
    Private ReadOnly m_pLogLock As New Object

    ''' <summary>
    ''' The COPYDATASTRUCT that another running copy sends with WM_COPYDATA; lpData is its text.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Public Structure CopyDataPayload
        Public dwData As IntPtr
        Public cbData As Integer
        <MarshalAs(UnmanagedType.LPStr)> Public lpData As String
    End Structure

    ''' <summary>
    ''' The folder every version shares, where frmConvert installs a converted database.
    ''' </summary>
    Public Function DataFolder() As String
        Return Replace(Application.UserAppDataPath, Application.ProductVersion, String.Empty)
    End Function

    ''' <summary>
    ''' Made on first use; released by Dispose before the file is replaced and on exit. A file that
    ''' does not exist yet is made with the tables of the schema the program carries (Schema.sql).
    ''' </summary>
    Public ReadOnly Property Database() As OleDbDataAccess
        Get
            If m_pDatabase Is Nothing Then
                Dim path As String = DataFolder() & StringResolver.ResolveString(1411189673)
                Dim isNew As Boolean = Not File.Exists(path)
                m_pDatabase = New OleDbDataAccess(path, False)
                If isNew Then
                    Using schema As New StreamReader(GetType(AppHelper).Assembly.GetManifestResourceStream("LannoRel.Schema.sql"))
                        m_pDatabase.ExecuteNonQuery(schema.ReadToEnd(), New OleDb.OleDbParameter() {})
                    End Using
                End If
            End If
            Return m_pDatabase
        End Get
    End Property

    ''' <summary>
    ''' Writes an error to the log file only; the user sees nothing.
    ''' </summary>
    Public Sub AppendLog(ByVal message As String)
        SyncLock m_pLogLock
            File.AppendAllText(DataFolder() & "LannoRel.log", Now.ToString() & " " & message & Environment.NewLine)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Logs an error and shows it to the user in the error report.
    ''' </summary>
    Public Sub ReportError(ByVal message As String)
        AppendLog(message)
        ShowReport(message)
    End Sub

    ''' <summary>
    ''' Shows the report on the thread of the open windows: a worker thread has no message loop to
    ''' run a window on.
    ''' </summary>
    Private Sub ShowReport(ByVal message As String)
        If Application.OpenForms.Count > 0 AndAlso Application.OpenForms(0).InvokeRequired Then
            Application.OpenForms(0).BeginInvoke(New Action(Of String)(AddressOf ShowReport), message)
            Return
        End If
        Dim report As New frmErrorReport
        report.ErrorText = message
        ' Over a modal dialog only another modal window takes the user's input.
        If Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Modal AndAlso f.Visible) Then
            report.ShowDialog()
        Else
            report.Show()
        End If
    End Sub

    ''' <summary>
    ''' The key for a name and a licence type. The key algorithm is not in the files, so no key is
    ''' made: each call returns a new random text that no entered or stored key can equal, and every
    ''' key is refused.
    ''' </summary>
    Public Function ValidateLicKey(ByVal name As String, ByVal licType As String) As String
        Return Guid.NewGuid().ToString()
    End Function

    ''' <summary>
    ''' The token in the registration message that the product name replaces.
    ''' </summary>
    Public Const ProductCode As String = "%product%"
    ''' <summary>
    ''' The prefix of an error the search form writes to the log.
    ''' </summary>
    Public Const ADMIN_LOG_DESCRIPTION As String = "Search: "

End Module
