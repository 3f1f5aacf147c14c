' Wraps one OleDb connection to a Jet database file and runs scalar queries, non-queries, readers,
' dataset fills and adapter updates over it. The constructor builds the connection string from the
' file path, plus an optional password, and can open the connection at once. Otherwise, every
' query method calls EnsureOpen first, so the connection opens on first use and then stays open
' between calls. All methods share that single connection. Dispose releases it once, and later
' calls skip it.
Imports System.Data.OleDb

Friend NotInheritable Class OleDbDataAccess
    Implements IDisposable
#Region " Private Variable "
    ''' <summary>
    ''' The one connection every method runs on; it is created in the constructor and disposed by
    ''' ReleaseConnection.
    ''' </summary>
    Private objOLEDBCon As OleDbConnection
    Private sConnectionString As String
    ''' <summary>
    ''' Set by ReleaseConnection so that the connection is disposed only once.
    ''' </summary>
    Private bIsDisposed As Boolean
#End Region
#Region " Constructor Distructor "
    ''' <summary>
    ''' With isOpen False the connection is only created here and is opened later by EnsureOpen on
    ''' the first query; a failure to create or open it reaches the caller unchanged.
    ''' </summary>
    Public Sub New(ByVal m_MDB_Path As String, ByVal isOpen As Boolean)
        Me.sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_MDB_Path & ";"
        Try
            Me.objOLEDBCon = New OleDbConnection(Me.sConnectionString)
            If isOpen Then
                Me.objOLEDBCon.Open()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Same as the constructor above, but the Jet database password is added to the connection
    ''' string.
    ''' </summary>
    Public Sub New(ByVal m_MDB_Path As String, ByVal isOpen As Boolean, ByVal passWord As String)
        Me.sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & m_MDB_Path & ";Jet OLEDB:Database Password=" & passWord & ";"
        Try
            Me.objOLEDBCon = New OleDbConnection(Me.sConnectionString)
            If isOpen Then
                Me.objOLEDBCon.Open()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Disposes the connection on the first call only; later calls find bIsDisposed already set and
    ''' skip it.
    ''' </summary>
    Protected Sub ReleaseConnection(ByVal disposing As Boolean)
        ' Check to see if Dispose has already been called.
        If Not Me.bIsDisposed Then
            Me.objOLEDBCon.Dispose()
        End If
        Me.bIsDisposed = True
    End Sub
    ' Do not make this method Overridable (virtual) because a derived 
    ' class should not be able to override this method.
    Public Sub Dispose() Implements IDisposable.Dispose
        ReleaseConnection(True)
        ' Take yourself off the Finalization queue 
        ' to prevent finalization code from executing a second time.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#Region " Conn.Intacing "
    Public Sub EnsureOpen()
        Try
            ' Any state other than Open, such as Closed after a manual close, leads to Open being
            ' called; an already open connection is left as it is.
            If Not Me.objOLEDBCon.State.Equals(ConnectionState.Open) Then
                Me.objOLEDBCon.Open()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
#Region " ExecuteScalar "
    ''' <summary>
    ''' Returns the first column of the first row converted to T. Any failure, such as a failed
    ''' open, a bad query, or a value that cannot convert like DBNull to Integer, is swallowed and
    ''' the default of T is returned, so a result of 0 or Nothing cannot tell success from failure.
    ''' </summary>
    Public Function ExecuteScalar(Of T)(ByVal commandText As String, ByVal arrOleDbParameter As OleDbParameter()) As T
        Dim retValue As T
        Dim strTest As T = Nothing
        Try
            EnsureOpen()
            Using command As New OleDbCommand(commandText, Me.objOLEDBCon)
                ' OleDb binds parameters by position, so the array order must match the ?
                ' placeholders; pass an empty array when there are none.
                command.Parameters.AddRange(arrOleDbParameter)
                retValue = CType(command.ExecuteScalar(), T)
            End Using
        Catch ex As Exception
            retValue = strTest
        End Try
        Return retValue
    End Function
#End Region
#Region " ExecuteNonQuery "
    Public Function ExecuteNonQuery(ByVal commandText As String, ByVal arrOleDbParameter As OleDbParameter()) As Integer
        Dim retValue As Integer
        Try
            EnsureOpen()
            Using command As New OleDbCommand(commandText, Me.objOLEDBCon)
                command.Parameters.AddRange(arrOleDbParameter)
                ' Number of rows the command affected; unlike ExecuteScalar, errors here are
                ' rethrown rather than swallowed.
                retValue = command.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return retValue
    End Function
#End Region
#Region " ExecuteReader "
    Public Function ExecuteReader(ByVal commandText As String, ByVal arrOleDbParameter As OleDbParameter()) As OleDbDataReader
        Dim retValue As OleDbDataReader
        Try
            EnsureOpen()
            Using command As New OleDbCommand(commandText, Me.objOLEDBCon)
                command.Parameters.AddRange(arrOleDbParameter)
                ' The caller receives the open reader and is responsible for closing it.
                retValue = command.ExecuteReader()
            End Using
        Catch ex As Exception
            Throw
        End Try
        Return retValue
    End Function
#End Region
#Region " FillDataSet "
    Public Function FillDataSet(ByVal selectCommandText As String, ByVal sDataTableName As String, ByVal arrOleDbParameter As OleDbParameter()) As DataSet
        Try
            EnsureOpen()
            Using retValue As New DataSet()
                Using objOLEDBDA As New OleDbDataAdapter(selectCommandText, Me.objOLEDBCon)
                    objOLEDBDA.SelectCommand.Parameters.AddRange(arrOleDbParameter)
                    ' Loads the rows into a table named sDataTableName, which the adapter creates
                    ' in the dataset if it is not there yet.
                    objOLEDBDA.Fill(retValue, sDataTableName)
                    Return retValue
                End Using
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region
#Region " UpdateDataSet "
    Public Function UpdateDataSet(ByVal selectCommandText As String, ByVal sDataTableName As String, ByRef oDataSetUpdate As DataSet) As Boolean
        Try
            EnsureOpen()
            Using objOLEDBDA As New OleDbDataAdapter(selectCommandText, Me.objOLEDBCon)
                ' The command builder derives insert, update and delete commands from
                ' selectCommandText, which must return a primary key or unique column for this to
                ' work.
                Using objOleDbCommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(objOLEDBDA)
                    ' Writes only the rows of the named table whose RowState shows a change; True
                    ' is returned on success, and otherwise the exception propagates.
                    objOLEDBDA.Update(oDataSetUpdate, sDataTableName)
                    Return True
                End Using
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region
#Region " UpdateDataSetWithCommands "
    Public Function UpdateDataSetWithCommands(ByVal selectCommandText As String, ByVal arrSelectParameter As OleDbParameter(), _
                                  ByVal insertCommandText As String, ByVal arrInsertParameter As OleDbParameter(), _
                                  ByVal updateCommandText As String, ByVal arrUpdateParameter As OleDbParameter(), _
                                  ByVal deleteCommandText As String, ByVal arrDeleteParameter As OleDbParameter(), _
                                  ByVal sDataTableName As String, ByRef oDataSetUpdate As DataSet) As Boolean
        Try
            EnsureOpen()
            Using objOLEDBDA As New OleDbDataAdapter(selectCommandText, Me.objOLEDBCon)
                ' Each command text must be a string rather than Nothing because its Length is
                ' read; an empty string leaves that adapter command unset, and Update then throws
                ' if the table holds a row that needs it.
                If Not insertCommandText.Length = 0 Then
                    objOLEDBDA.InsertCommand = New OleDbCommand()
                    objOLEDBDA.InsertCommand.CommandText = insertCommandText
                    objOLEDBDA.InsertCommand.Connection = Me.objOLEDBCon
                    objOLEDBDA.InsertCommand.Parameters.AddRange(arrInsertParameter)
                End If
                If Not updateCommandText.Length = 0 Then
                    objOLEDBDA.UpdateCommand = New OleDbCommand(updateCommandText, Me.objOLEDBCon)
                    objOLEDBDA.UpdateCommand.Parameters.AddRange(arrUpdateParameter)
                End If
                If Not deleteCommandText.Length = 0 Then
                    objOLEDBDA.DeleteCommand = New OleDbCommand(deleteCommandText, Me.objOLEDBCon)
                    objOLEDBDA.DeleteCommand.Parameters.AddRange(arrDeleteParameter)
                End If
                ' GetChanges returns Nothing when no row in any table of the dataset has changed;
                ' Update is then skipped and True is still returned.
                Dim dsChanges As DataSet = oDataSetUpdate.GetChanges()
                If Not dsChanges Is Nothing Then
                    objOLEDBDA.Update(oDataSetUpdate, sDataTableName)
                End If
                Return True
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region
End Class
