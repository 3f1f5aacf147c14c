' Stand-in for System.Data.OleDb.OleDbDataAdapter and OleDbCommandBuilder, which Mono does not
' implement: Fill and Update run through a SQLite data adapter on the same connection. Update uses
' the insert, update and delete commands given, and where one is missing and a command builder is
' attached, the one that SQLite's command builder derives from the select text.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly m_pSelectCommand As OleDbCommand
        Private m_pInsertCommand As OleDbCommand
        Private m_pUpdateCommand As OleDbCommand
        Private m_pDeleteCommand As OleDbCommand
        Private m_bHasBuilder As Boolean

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.m_pSelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal connection As OleDbConnection)
            Me.m_pSelectCommand = New OleDbCommand(selectCommandText, connection)
        End Sub

        Public ReadOnly Property SelectCommand() As OleDbCommand
            Get
                Return Me.m_pSelectCommand
            End Get
        End Property

        Public Property InsertCommand() As OleDbCommand
            Get
                Return Me.m_pInsertCommand
            End Get
            Set(ByVal value As OleDbCommand)
                Me.m_pInsertCommand = value
            End Set
        End Property

        Public Property UpdateCommand() As OleDbCommand
            Get
                Return Me.m_pUpdateCommand
            End Get
            Set(ByVal value As OleDbCommand)
                Me.m_pUpdateCommand = value
            End Set
        End Property

        Public Property DeleteCommand() As OleDbCommand
            Get
                Return Me.m_pDeleteCommand
            End Get
            Set(ByVal value As OleDbCommand)
                Me.m_pDeleteCommand = value
            End Set
        End Property

        ''' <summary>
        ''' The rows land in a table named tableName, made if the data set has none.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal tableName As String) As Integer
            Using adapter As New SqliteDataAdapter(Me.m_pSelectCommand.ToSqlite())
                Return adapter.Fill(dataSet, tableName)
            End Using
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal tableName As String) As Integer
            Using adapter As New SqliteDataAdapter(Me.m_pSelectCommand.ToSqlite())
                If Me.m_pInsertCommand IsNot Nothing Then
                    adapter.InsertCommand = Me.m_pInsertCommand.ToSqlite()
                End If
                If Me.m_pUpdateCommand IsNot Nothing Then
                    adapter.UpdateCommand = Me.m_pUpdateCommand.ToSqlite()
                End If
                If Me.m_pDeleteCommand IsNot Nothing Then
                    adapter.DeleteCommand = Me.m_pDeleteCommand.ToSqlite()
                End If
                If Not Me.m_bHasBuilder Then
                    Return adapter.Update(dataSet, tableName)
                End If
                Using builder As New SqliteCommandBuilder(adapter)
                    Return adapter.Update(dataSet, tableName)
                End Using
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Me.m_pSelectCommand.Dispose()
        End Sub

        Friend Sub SetBuilder(ByVal attached As Boolean)
            Me.m_bHasBuilder = attached
        End Sub

    End Class

    Friend NotInheritable Class OleDbCommandBuilder
        Implements IDisposable

        Private ReadOnly m_pAdapter As OleDbDataAdapter

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Me.m_pAdapter = adapter
            Me.m_pAdapter.SetBuilder(True)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Me.m_pAdapter.SetBuilder(False)
        End Sub

    End Class

End Namespace
