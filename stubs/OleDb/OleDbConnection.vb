' Stand-in for System.Data.OleDb.OleDbConnection, which Mono does not implement (and the Jet engine
' can't be had): it opens the file that the connection string's Data Source names as a SQLite
' database, through Mono.Data.Sqlite. Jet's other keys (Provider, the password) are not used.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class OleDbConnection
        Implements IDisposable

        Private m_sConnectionString As String
        Private m_pConnection As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.m_sConnectionString = connectionString
        End Sub

        Public Property ConnectionString() As String
            Get
                Return Me.m_sConnectionString
            End Get
            Set(ByVal value As String)
                Me.m_sConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                If Me.m_pConnection Is Nothing Then
                    Return ConnectionState.Closed
                End If
                Return Me.m_pConnection.State
            End Get
        End Property

        ''' <summary>
        ''' A connection string that does not parse or names no Data Source throws here.
        ''' </summary>
        Public Sub Open()
            If Me.m_pConnection Is Nothing Then
                Dim keys As New DbConnectionStringBuilder()
                keys.ConnectionString = Me.m_sConnectionString
                Dim dataSource As Object = Nothing
                If Not keys.TryGetValue("Data Source", dataSource) Then
                    Throw New InvalidOperationException("The connection string names no Data Source.")
                End If
                Dim sqlite As New SqliteConnectionStringBuilder()
                sqlite.DataSource = CStr(dataSource)
                Me.m_pConnection = New SqliteConnection(sqlite.ConnectionString)
            End If
            Me.m_pConnection.Open()
        End Sub

        Public Sub Close()
            If Me.m_pConnection IsNot Nothing Then
                Me.m_pConnection.Close()
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Me.m_pConnection IsNot Nothing Then
                Me.m_pConnection.Dispose()
            End If
        End Sub

        Friend ReadOnly Property Sqlite() As SqliteConnection
            Get
                Return Me.m_pConnection
            End Get
        End Property

    End Class

End Namespace
