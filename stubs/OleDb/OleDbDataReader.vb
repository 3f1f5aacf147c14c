' Stand-in for System.Data.OleDb.OleDbDataReader, which Mono does not implement: it reads the rows of
' a SQLite query. Values come back as CLR types (Long, Integer, String, Boolean, Date) and NULL as
' DBNull.Value.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly m_pReader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.m_pReader = reader
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Me.m_pReader(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return Me.m_pReader(index)
            End Get
        End Property

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return Me.m_pReader.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return Me.m_pReader.Read()
        End Function

        Public Sub Close()
            Me.m_pReader.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Me.m_pReader.Dispose()
        End Sub

    End Class

End Namespace
