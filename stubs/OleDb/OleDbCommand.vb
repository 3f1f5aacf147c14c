' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameter and OleDbParameterCollection, which
' Mono does not implement: the command runs its text on the connection's SQLite database, its
' parameters bound by position to the ? marks, as OLE DB binds them. Mono's OleDbType serves as it
' is; the values carry their own types.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class OleDbCommand
        Implements IDisposable

        Private m_sCommandText As String
        Private m_pConnection As OleDbConnection
        Private ReadOnly m_pParameters As New OleDbParameterCollection
        Private m_pCommand As SqliteCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.m_sCommandText = commandText
            Me.m_pConnection = connection
        End Sub

        Public Property CommandText() As String
            Get
                Return Me.m_sCommandText
            End Get
            Set(ByVal value As String)
                Me.m_sCommandText = value
            End Set
        End Property

        Public Property Connection() As OleDbConnection
            Get
                Return Me.m_pConnection
            End Get
            Set(ByVal value As OleDbConnection)
                Me.m_pConnection = value
            End Set
        End Property

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return Me.m_pParameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Me.ToSqlite().ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Me.ToSqlite().ExecuteReader())
        End Function

        Public Function ExecuteScalar() As Object
            Return Me.ToSqlite().ExecuteScalar()
        End Function

        ''' <summary>
        ''' A reader still open keeps its SQLite command until the reader closes.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            If Me.m_pCommand IsNot Nothing Then
                Me.m_pCommand.Dispose()
            End If
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            If Me.m_pCommand IsNot Nothing Then
                Me.m_pCommand.Dispose()
            End If
            Me.m_pCommand = New SqliteCommand(Me.m_sCommandText, Me.m_pConnection.Sqlite)
            For Each parameter As OleDbParameter In Me.m_pParameters.Items
                Me.m_pCommand.Parameters.Add(parameter.ToSqlite())
            Next
            Return Me.m_pCommand
        End Function

    End Class

    Friend NotInheritable Class OleDbParameterCollection

        Private ReadOnly m_pItems As New List(Of OleDbParameter)

        Public Sub AddRange(ByVal values As Array)
            For Each value As OleDbParameter In values
                Me.m_pItems.Add(value)
            Next
        End Sub

        Friend ReadOnly Property Items() As List(Of OleDbParameter)
            Get
                Return Me.m_pItems
            End Get
        End Property

    End Class

    ''' <summary>
    ''' The name, type and size are OLE DB's; binding is by position, so only the value and, for an
    ''' adapter's commands, the source column are handed on.
    ''' </summary>
    Friend NotInheritable Class OleDbParameter

        Private m_sSourceColumn As String
        Private m_oValue As Object

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.m_oValue = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Me.m_sSourceColumn = sourceColumn
        End Sub

        Public Property SourceColumn() As String
            Get
                Return Me.m_sSourceColumn
            End Get
            Set(ByVal value As String)
                Me.m_sSourceColumn = value
            End Set
        End Property

        Public Property Value() As Object
            Get
                Return Me.m_oValue
            End Get
            Set(ByVal value As Object)
                Me.m_oValue = value
            End Set
        End Property

        Friend Function ToSqlite() As SqliteParameter
            Dim parameter As New SqliteParameter()
            parameter.SourceColumn = Me.m_sSourceColumn
            If Me.m_oValue Is Nothing Then
                parameter.Value = DBNull.Value
            Else
                parameter.Value = Me.m_oValue
            End If
            Return parameter
        End Function

    End Class

End Namespace
