Imports System.Data.OleDb

Friend NotInheritable Class OleDbRepository
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Hands the caller's DataSet to the shared database helper with the same two resolved strings
    ''' that FetchAll uses, and passes back whatever the helper returns.
    ''' </summary>
    Public Function FetchDataSet(ByRef dset As DataSet) As Object
        Try
            Return AppHelper.Database.UpdateDataSet(StringResolver.ResolveString(1411197682), _
                                        StringResolver.ResolveString(1411197714), _
                                        dset)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub SaveRecord(ByRef entry As LogEntry)
        Try
            ' Builds one integer parameter from the entry's id, with the same parameter name and
            ' source column that ReadRecord binds for its lookup.
            Dim param(0) As OleDbParameter

            param(0) = New OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
            param(0).SourceColumn() = StringResolver.ResolveString(1411202291)
            param(0).Value = entry.GetId()

            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411197756), param)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Fills a new DataSet from the same two resolved strings as FetchDataSet, passing an empty
    ''' parameter array.
    ''' </summary>
    Public Function FetchAll() As DataSet
        Try
            Return AppHelper.Database.FillDataSet(StringResolver.ResolveString(1411197682), _
                                         StringResolver.ResolveString(1411197714), New OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadRecord(ByRef id As Integer) As OleDbDataReader
        Try
            ' An id of zero runs a separate command with no parameters; for example, ReadRecord(0)
            ' returns here, while ReadRecord(5) falls through and binds 5 as the integer
            ' parameter.
            If id = 0 Then
                Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411197777), New OleDbParameter() {})
            End If

            Dim param(0) As OleDbParameter

            param(0) = New OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
            param(0).SourceColumn() = StringResolver.ResolveString(1411202291)
            param(0).Value = id

            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411197916), param)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadWithFilter(ByRef status As String, ByVal all As Boolean) As OleDbDataReader
        Try
            ' The command text is joined from resolved fragments: the optional fragment is
            ' included only when all is True, and the status text is placed as given between the
            ' last two fragments.
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411195998) & _
                                         IIf(all, StringResolver.ResolveString(1411199027), String.Empty) & _
                                         StringResolver.ResolveString(1411199066) & status & StringResolver.ResolveString(1411199080), New OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountRows() As Integer
        Try
            ' The helper's generic ExecuteScalar returns the first value already typed as Integer.
            Return AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411196051), New OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function
    Public Function CountAllRows() As Integer
        Try
            ' Same as CountRows, but it runs a different resolved command.
            Return AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411196104), New OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
