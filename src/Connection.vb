' Moves records between the program and an OLE DB database in two layers. Gateway classes each
' hold one store or repository plus an integer switch and forward calls to it. Stores turn a
' record's getter values into an ordered OleDbParameter array and pass it, with SQL text, to
' AppHelper.Database. The switch starts at 0, and while it is 0 the gated calls return without
' touching the database, so SetMode or SetEnabledFlag must run first; the other calls ignore it.
' SQL and parameter names come from StringResolver.ResolveString, except in SettingsStore, which
' uses literal SQL.
Imports System.Data.OleDb
Imports System.Text

#Region " Dataset Class..."

''' <summary>
''' Fronts a single OleDbRepository. Only ProcessEntry and ProcessDataSet consult _mode; the read,
''' save and count methods forward straight through.
''' </summary>
Friend NotInheritable Class DatabaseGateway

#Region " Private Member Variable..."

    Private _repository As OleDbRepository
    ''' <summary>
    ''' Defaults to 0 on construction; any non-zero value set through SetMode lets the gated methods
    ''' proceed.
    ''' </summary>
    Private _mode As Integer

#End Region    ' Member Variable

    Public Sub New()
        _repository = New OleDbRepository()
    End Sub

#Region " Public Method and Properties..."

    Public Sub ProcessEntry(ByRef entry As LogEntry)
        Try
            If _mode = 0 Then
                Return
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' With _mode 0 the caller's DataSet comes back exactly as passed; otherwise it is passed to
    ''' the repository's FetchDataSet.
    ''' </summary>
    Public Sub ProcessDataSet(ByRef data As DataSet)
        Try
            If _mode = 0 Then
                Return
            End If
            _repository.FetchDataSet(data)
        Catch ex As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace, so these
            ' Try/Catch blocks change nothing about what the caller sees; the same pattern wraps
            ' most methods in this file.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Not gated by _mode, so entries are saved even while ProcessEntry and ProcessDataSet are
    ''' switched off.
    ''' </summary>
    Public Sub SaveEntry(ByRef entry As LogEntry)
        Try
            _repository.SaveRecord(entry)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The reader comes straight from the repository; this layer neither opens nor closes it.
    ''' </summary>
    Public Function ReadById(ByRef id As Integer) As OleDbDataReader
        Try
            Return _repository.ReadRecord(id)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadByFilter(ByRef filter As String, ByRef flag As Boolean) As OleDbDataReader
        Try
            Return _repository.ReadWithFilter(filter, flag)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadAll() As DataSet
        Try
            Return _repository.FetchAll()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The names are crossed between layers: this CountRecords calls the repository's CountRows,
    ''' while CountRows below calls CountAllRows, so check which repository query is wanted before
    ''' picking one.
    ''' </summary>
    Public Function CountRecords() As Integer
        Try
            Return _repository.CountRows()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountRows() As Integer
        Try
            Return _repository.CountAllRows()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetMode() As Integer
        Return _mode
    End Function

    ''' <summary>
    ''' There is no range check. Negative values count as on, just like 1, because the gates only
    ''' test for 0.
    ''' </summary>
    Public Sub SetMode(ByVal mode As Integer)
        _mode = mode
    End Sub

#End Region    ' Public Methods and Properties

End Class

''' <summary>
''' Same shape as DatabaseGateway, over a ProfileStore. SaveProfile and SaveFlag are skipped while
''' _mode is 0, whereas the loads and UpdateMeta always reach the store.
''' </summary>
Friend NotInheritable Class ProfileGateway

#Region " Private Member Variable..."

    Private _store As ProfileStore
    Private _mode As Integer

#End Region    ' Member Variable

    Public Sub New()
        _store = New ProfileStore()
    End Sub

#Region " Public Method and Properties..."

    Public Sub SaveProfile(ByRef profile As ProfileRecord)
        Try
            If _mode = 0 Then
                Return
            End If
            _store.WriteProfile(profile)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' kind is passed through unchanged; ProfileStore.WriteFlag treats 0 as one flag column and
    ''' every other value as the other.
    ''' </summary>
    Public Sub SaveFlag(ByRef value As Boolean, ByRef kind As Integer)
        Try
            If _mode = 0 Then
                Return
            End If
            _store.WriteFlag(value, kind)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function GetMode() As Integer
        Return _mode
    End Function

    Public Sub SetMode(ByVal mode As Integer)
        _mode = mode
    End Sub

    ''' <summary>
    ''' Loads are not gated: they run whatever _mode holds.
    ''' </summary>
    Public Function LoadAll() As OleDbDataReader
        Try
            Return _store.ReadAll()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function LoadById(ByRef id As Integer) As OleDbDataReader
        Try
            Return _store.ReadById(id)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function LoadSummary() As String
        Try
            Return _store.ReadSummary()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Unlike SaveProfile, this runs regardless of _mode, so label, tag and summary can change
    ''' while full profile saves are switched off.
    ''' </summary>
    Public Sub UpdateMeta(ByRef profile As ProfileRecord)
        Try
            _store.WriteMeta(profile)
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region    ' Public Methods and Properties

End Class

''' <summary>
''' Builds OleDbParameter arrays from a PageRecord and runs them through AppHelper.Database. It
''' holds no state, so one instance can serve any number of calls.
''' </summary>
Friend NotInheritable Class PageRepository

#Region " Public Method and Properties..."

    ''' <summary>
    ''' Sends nine values in a fixed order, which must stay in step with the placeholders of the
    ''' resolved statement. If the call's result is exactly 1, a second, parameterless scalar query
    ''' supplies the integer written back with page.SetId; any other result leaves the page's id as
    ''' it was.
    ''' </summary>
    Public Sub InsertPage(ByRef page As PageRecord)
        Try
            Dim parameters(8) As OleDbParameter
            parameters(0) = New OleDbParameter(StringResolver.ResolveString(1411198557), OleDbType.VarWChar, 255, StringResolver.ResolveString(1411198573))
            parameters(0).Value = page.GetTitle()
            ' The size of this parameter is the body's current length. GetBody must therefore not
            ' return Nothing here, or .Length throws NullReferenceException before anything is
            ' sent; the same holds for GetName two lines below.
            parameters(1) = New OleDbParameter(StringResolver.ResolveString(1411198562), OleDbType.LongVarWChar, page.GetBody().Length, StringResolver.ResolveString(1411198605))
            parameters(1).Value = page.GetBody()
            parameters(2) = New OleDbParameter(StringResolver.ResolveString(1411200784), OleDbType.LongVarWChar, page.GetName().Length, StringResolver.ResolveString(1411198621))
            parameters(2).Value = page.GetName()
            ' The string parameters above pass SourceColumn as the constructor's fourth argument.
            ' The Integer, Date and Boolean ones use the type-only constructor and set
            ' SourceColumn on the next line, giving the same result.
            parameters(3) = New OleDbParameter(StringResolver.ResolveString(1411198611), OleDbType.Integer)
            parameters(3).SourceColumn = StringResolver.ResolveString(1411198624)
            parameters(3).Value = page.GetOrder()
            parameters(4) = New OleDbParameter(StringResolver.ResolveString(1411198646), OleDbType.Date)
            parameters(4).SourceColumn = StringResolver.ResolveString(1411198659)
            parameters(4).Value = page.GetCreatedAt()
            parameters(5) = New OleDbParameter(StringResolver.ResolveString(1411198701), OleDbType.Boolean)
            parameters(5).SourceColumn = StringResolver.ResolveString(1411198688)
            parameters(5).Value = page.GetIsPublished()
            parameters(6) = New OleDbParameter(StringResolver.ResolveString(1411198708), OleDbType.Boolean)
            parameters(6).SourceColumn = StringResolver.ResolveString(1411198721)
            parameters(6).Value = page.GetIsHidden()
            parameters(7) = New OleDbParameter(StringResolver.ResolveString(1411198739), OleDbType.VarWChar, 50, StringResolver.ResolveString(1411198754))
            parameters(7).Value = page.GetCategory()
            parameters(8) = New OleDbParameter(StringResolver.ResolveString(1411199287), OleDbType.VarWChar, 255, StringResolver.ResolveString(1411199297))
            parameters(8).Value = page.GetNotes()
            If AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411198770), parameters) = 1 Then
                page.SetId(AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411202257), New OleDbParameter() {}))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sends five parameters with the page id last; keep this order in step with the placeholders
    ''' of the resolved statement. The call's result is discarded, so the method returns normally
    ''' whether or not a row matched.
    ''' </summary>
    Public Sub UpdatePage(ByRef page As PageRecord)
        Try
            Dim parameters(4) As OleDbParameter
            parameters(0) = New OleDbParameter(StringResolver.ResolveString(1411196947), OleDbType.Integer)
            parameters(0).SourceColumn = StringResolver.ResolveString(1411196961)
            parameters(0).Value = page.GetParentId()
            parameters(1) = New OleDbParameter(StringResolver.ResolveString(1411196980), OleDbType.Date)
            parameters(1).SourceColumn = StringResolver.ResolveString(1411196996)
            parameters(1).Value = page.GetUpdatedAt()
            parameters(2) = New OleDbParameter(StringResolver.ResolveString(1411197013), OleDbType.VarWChar, 255, StringResolver.ResolveString(1411197028))
            parameters(2).Value = page.GetAuthor()
            parameters(3) = New OleDbParameter(StringResolver.ResolveString(1411197044), OleDbType.VarWChar, 255, StringResolver.ResolveString(1411197060))
            parameters(3).Value = page.GetSlug()
            parameters(4) = New OleDbParameter(StringResolver.ResolveString(1411202297), OleDbType.Integer)
            parameters(4).SourceColumn = StringResolver.ResolveString(1411202291)
            ' The id parameter is built with the same resolved name and source column as in
            ' DeletePage.
            parameters(4).Value = page.GetId()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411197077), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only page.GetId is read; the rest of the record is ignored.
    ''' </summary>
    Public Sub DeletePage(ByRef page As PageRecord)
        Try
            Dim parameters(0) As OleDbParameter
            parameters(0) = New OleDbParameter(StringResolver.ResolveString(1411202297), OleDbType.Integer)
            parameters(0).SourceColumn = StringResolver.ResolveString(1411202291)
            parameters(0).Value = page.GetId()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411197185), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' reader is assigned inside Try and returned after it. If building or executing fails, the
    ''' rethrow leaves the function before the Return, so a failure never hands back an unassigned
    ''' reader.
    ''' </summary>
    Public Function ReadPageById(ByRef id As Integer) As OleDbDataReader
        Dim reader As OleDbDataReader
        Try
            Dim parameters(0) As OleDbParameter
            parameters(0) = New OleDbParameter(StringResolver.ResolveString(1411196947), OleDbType.Integer)
            parameters(0).SourceColumn = StringResolver.ResolveString(1411196961)
            parameters(0).Value = id
            reader = AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411197242), parameters)
        Catch ex As Exception
            Throw
        End Try
        Return reader
    End Function

    ''' <summary>
    ''' Turns comma-separated id strings into one statement with a numbered name per id. With an
    ''' empty otherIds, only ids is used: for ids "3,7" the loop adds parameters prefix&amp;"0" = 3
    ''' and prefix&amp;"1" = 7, and appends "prefix0,prefix1" between the two resolved fragments.
    ''' Each element must parse with Convert.ToInt32, so "", "3,,7" or "3,x" throw FormatException.
    ''' </summary>
    Public Function ReadPagesByIds(ByRef ids As String, ByRef otherIds As String) As OleDbDataReader
        Try
            ' An otherIds of Nothing throws NullReferenceException here rather than taking either
            ' branch.
            If otherIds.Length = 0 Then
                Dim idList() As String = ids.Split(","c)
                Dim sql As New StringBuilder(StringResolver.ResolveString(1411197361))
                ' GetUpperBound(0) is the count minus one, which is exactly the upper bound a VB
                ' array declaration takes, so the array has one slot per id.
                Dim parameters(idList.GetUpperBound(0)) As OleDbParameter
                For i As Integer = 0 To idList.GetUpperBound(0)
                    Dim name As String = StringResolver.ResolveString(1411201859) & i.ToString()
                    parameters(i) = New OleDbParameter(name, Convert.ToInt32(idList(i)))
                    If i > 0 Then
                        sql.Append(","c)
                    End If
                    sql.Append(name)
                Next
                sql.Append(StringResolver.ResolveString(1411197473))
                Return AppHelper.Database.ExecuteReader(sql.ToString(), parameters)
            End If

            ' With two lists, first-list parameters fill slots 0 to n-1 and second-list ones n to
            ' n+m-1, matching the order their names appear in the text; OleDb binds by position.
            ' For ids "3,7" and otherIds "9", allParameters is [prefix0=3, prefix1=7,
            ' otherPrefix0=9]. The second loop uses a different resolved prefix, so its names do
            ' not clash with the first.
            Dim firstList() As String = ids.Split(","c)
            Dim secondList() As String = otherIds.Split(","c)
            Dim query As New StringBuilder(StringResolver.ResolveString(1411197361))
            ' Length plus Length minus 1 is the upper bound for one slot per id across both lists;
            ' for example, 2 + 1 - 1 = 2 gives three slots.
            Dim allParameters(firstList.Length + secondList.Length - 1) As OleDbParameter
            Dim index As Integer
            Dim paramName As String
            For index = 0 To firstList.GetUpperBound(0)
                paramName = StringResolver.ResolveString(1411201859) & index.ToString()
                allParameters(index) = New OleDbParameter(paramName, Convert.ToInt32(firstList(index)))
                If index > 0 Then
                    query.Append(","c)
                End If
                query.Append(paramName)
            Next
            ' This resolved fragment sits between the first and second name lists. Its counterpart
            ' in CountPagesByIds is a different string, so the two methods' texts must be edited
            ' separately.
            query.Append(StringResolver.ResolveString(1411197526))
            For index = 0 To secondList.GetUpperBound(0)
                paramName = StringResolver.ResolveString(1411197564) & index.ToString()
                allParameters(firstList.Length + index) = New OleDbParameter(paramName, Convert.ToInt32(secondList(index)))
                If index > 0 Then
                    query.Append(","c)
                End If
                query.Append(paramName)
            Next
            query.Append(StringResolver.ResolveString(1411197552))
            Return AppHelper.Database.ExecuteReader(query.ToString(), allParameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds exactly the same parameters and name lists as ReadPagesByIds, but around different
    ''' leading and joining text, and returns a single Integer from ExecuteScalar. Any change to the
    ''' list building has to be made in both methods.
    ''' </summary>
    Public Function CountPagesByIds(ByRef ids As String, ByRef otherIds As String) As Integer
        Try
            If otherIds.Length = 0 Then
                Dim idList() As String = ids.Split(","c)
                Dim sql As New StringBuilder(StringResolver.ResolveString(1411197594))
                Dim parameters(idList.GetUpperBound(0)) As OleDbParameter
                For i As Integer = 0 To idList.GetUpperBound(0)
                    Dim name As String = StringResolver.ResolveString(1411201859) & i.ToString()
                    parameters(i) = New OleDbParameter(name, Convert.ToInt32(idList(i)))
                    If i > 0 Then
                        sql.Append(","c)
                    End If
                    sql.Append(name)
                Next
                sql.Append(StringResolver.ResolveString(1411197661))
                Return AppHelper.Database.ExecuteScalar(Of Integer)(sql.ToString(), parameters)
            End If

            Dim firstList() As String = ids.Split(","c)
            Dim secondList() As String = otherIds.Split(","c)
            Dim query As New StringBuilder(StringResolver.ResolveString(1411197594))
            Dim allParameters(firstList.Length + secondList.Length - 1) As OleDbParameter
            Dim index As Integer
            Dim paramName As String
            For index = 0 To firstList.GetUpperBound(0)
                paramName = StringResolver.ResolveString(1411201859) & index.ToString()
                allParameters(index) = New OleDbParameter(paramName, Convert.ToInt32(firstList(index)))
                If index > 0 Then
                    query.Append(","c)
                End If
                query.Append(paramName)
            Next
            query.Append(StringResolver.ResolveString(1411197670))
            For index = 0 To secondList.GetUpperBound(0)
                paramName = StringResolver.ResolveString(1411197564) & index.ToString()
                allParameters(firstList.Length + index) = New OleDbParameter(paramName, Convert.ToInt32(secondList(index)))
                If index > 0 Then
                    query.Append(","c)
                End If
                query.Append(paramName)
            Next
            ' The two-list text ends with a literal closing parenthesis here, whereas the
            ' single-list branch and ReadPagesByIds end with a resolved string.
            query.Append(")"c)
            Return AppHelper.Database.ExecuteScalar(Of Integer)(query.ToString(), allParameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region    ' Public Methods and Properties

End Class

''' <summary>
''' Writes and reads profile rows through AppHelper.Database; each parameter array is order-sensitive like
''' those in PageRepository.
''' </summary>
Friend NotInheritable Class ProfileStore

#Region " Public Method and Properties..."

    ''' <summary>
    ''' Sends sixteen of the record's values. Label, tag and summary are not among them; only
    ''' WriteMeta writes those. The call's result is discarded.
    ''' </summary>
    Public Sub WriteProfile(ByRef profile As ProfileRecord)
        Try
            Dim parameters(15) As OleDbParameter
            parameters(0) = New OleDbParameter(StringResolver.ResolveString(1411193314), OleDbType.Integer)
            parameters(0).SourceColumn = StringResolver.ResolveString(1411193359)
            parameters(0).Value = profile.GetKey()
            parameters(1) = New OleDbParameter(StringResolver.ResolveString(1411193369), OleDbType.Integer)
            parameters(1).SourceColumn = StringResolver.ResolveString(1411193385)
            parameters(1).Value = profile.GetLevel()
            parameters(2) = New OleDbParameter(StringResolver.ResolveString(1411193406), OleDbType.Boolean)
            parameters(2).SourceColumn = StringResolver.ResolveString(1411193419)
            parameters(2).Value = profile.GetAlert()
            parameters(3) = New OleDbParameter(StringResolver.ResolveString(1411193429), OleDbType.Boolean)
            parameters(3).SourceColumn = StringResolver.ResolveString(1411193443)
            parameters(3).Value = profile.GetDeliveryReport()
            parameters(4) = New OleDbParameter(StringResolver.ResolveString(1411198708), OleDbType.Boolean)
            parameters(4).SourceColumn = StringResolver.ResolveString(1411198721)
            parameters(4).Value = profile.GetConcatenate()
            parameters(5) = New OleDbParameter(StringResolver.ResolveString(1411193486), OleDbType.Integer)
            parameters(5).SourceColumn = StringResolver.ResolveString(1411193498)
            parameters(5).Value = profile.GetCount()
            parameters(6) = New OleDbParameter(StringResolver.ResolveString(1411193511), OleDbType.VarWChar, 50, StringResolver.ResolveString(1411193527))
            parameters(6).Value = profile.GetCode()
            parameters(7) = New OleDbParameter(StringResolver.ResolveString(1411193540), OleDbType.Boolean)
            parameters(7).SourceColumn = StringResolver.ResolveString(1411193559)
            parameters(7).Value = profile.GetActive()
            parameters(8) = New OleDbParameter(StringResolver.ResolveString(1411193575), OleDbType.Integer)
            parameters(8).SourceColumn = StringResolver.ResolveString(1411193586)
            parameters(8).Value = profile.GetRank()
            parameters(9) = New OleDbParameter(StringResolver.ResolveString(1411193630), OleDbType.Boolean)
            parameters(9).SourceColumn = StringResolver.ResolveString(1411193646)
            parameters(9).Value = profile.GetEnabled()
            ' This parameter is sized from the description's length, so GetDescription must return
            ' a non-Nothing string before this call.
            parameters(10) = New OleDbParameter(StringResolver.ResolveString(1411193663), OleDbType.LongVarWChar, profile.GetDescription().Length, StringResolver.ResolveString(1411193675))
            parameters(10).Value = profile.GetDescription()
            parameters(11) = New OleDbParameter(StringResolver.ResolveString(1411193684), OleDbType.Boolean)
            parameters(11).SourceColumn = StringResolver.ResolveString(1411193703)
            parameters(11).Value = profile.GetLocked()
            parameters(12) = New OleDbParameter(StringResolver.ResolveString(1411193719), OleDbType.Boolean)
            parameters(12).SourceColumn = StringResolver.ResolveString(1411193734)
            parameters(12).Value = profile.GetVisible()
            parameters(13) = New OleDbParameter(StringResolver.ResolveString(1411193750), OleDbType.VarWChar, 50, StringResolver.ResolveString(1411193766))
            parameters(13).Value = profile.GetOwner()
            parameters(14) = New OleDbParameter(StringResolver.ResolveString(1411193783), OleDbType.Boolean)
            parameters(14).SourceColumn = StringResolver.ResolveString(1411193795)
            parameters(14).Value = profile.GetArchived()
            parameters(15) = New OleDbParameter(StringResolver.ResolveString(1411193836), OleDbType.Integer)
            parameters(15).SourceColumn = StringResolver.ResolveString(1411193844)
            parameters(15).Value = profile.GetVersion()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411191837), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' A kind of 0 writes value through the same parameter WriteProfile uses for GetActive. Any
    ''' other kind, including negatives, writes it through the one used for GetArchived, each with
    ''' its own statement.
    ''' </summary>
    Public Sub WriteFlag(ByRef value As Boolean, ByRef kind As Integer)
        Try
            Dim parameters(0) As OleDbParameter
            If kind = 0 Then
                parameters(0) = New OleDbParameter(StringResolver.ResolveString(1411193540), OleDbType.Boolean)
                parameters(0).SourceColumn = StringResolver.ResolveString(1411193559)
                parameters(0).Value = value
                AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411192139), parameters)
            Else
                parameters(0) = New OleDbParameter(StringResolver.ResolveString(1411193783), OleDbType.Boolean)
                parameters(0).SourceColumn = StringResolver.ResolveString(1411193795)
                parameters(0).Value = value
                AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411192181), parameters)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes label, tag and summary with declared sizes of 255, 50 and 50; for VarWChar, Size
    ''' counts characters.
    ''' </summary>
    Public Sub WriteMeta(ByRef profile As ProfileRecord)
        Try
            Dim parameters(2) As OleDbParameter
            parameters(0) = New OleDbParameter(StringResolver.ResolveString(1411192253), OleDbType.VarWChar, 255, StringResolver.ResolveString(1411192242))
            parameters(0).Value = profile.GetLabel()
            parameters(1) = New OleDbParameter(StringResolver.ResolveString(1411192256), OleDbType.VarWChar, 50, StringResolver.ResolveString(1411192273))
            parameters(1).Value = profile.GetTag()
            parameters(2) = New OleDbParameter(StringResolver.ResolveString(1411192295), OleDbType.VarWChar, 50, StringResolver.ResolveString(1411192309))
            parameters(2).Value = profile.GetSummary()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411192328), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function ReadAll() As OleDbDataReader
        Try
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411192414), New OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' id only picks between two parameterless statements: 0 chooses the first, and any other value
    ''' the second.
    ''' </summary>
    Public Function ReadById(ByRef id As Integer) As OleDbDataReader
        Try
            If id = 0 Then
                Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411192446), New OleDbParameter() {})
            End If
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411192484), New OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadSummary() As String
        Try
            Return AppHelper.Database.ExecuteScalar(Of String)(StringResolver.ResolveString(1411192552), New OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region    ' Public Methods and Properties

End Class

''' <summary>
''' The auto-reply settings. WriteRecord and WriteFlag write nothing until SetEnabledFlag is given a
''' non-zero value.
''' </summary>
Friend NotInheritable Class FlaggedWriter

#Region " Private Member Variable..."

    Private _store As SettingsStore
    Private _enabled As Integer

#End Region    ' Member Variable

    Public Sub New()
        _store = New SettingsStore()
    End Sub

#Region " Public Method and Properties..."

    ''' <summary>
    ''' Passing 0 again switches the writes back off. There is no getter, so callers must track the
    ''' state themselves.
    ''' </summary>
    Public Sub SetEnabledFlag(ByVal enabled As Integer)
        _enabled = enabled
    End Sub

    Public Sub WriteRecord(ByRef record As SettingsRecord)
        Try
            If _enabled = 0 Then
                Return
            End If
            _store.WriteRecord(record)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Turns the auto-reply on or off.
    ''' </summary>
    Public Sub WriteFlag(ByRef value As Boolean)
        Try
            If _enabled = 0 Then
                Return
            End If
            _store.WriteFlag(value)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reads are never gated by _enabled.
    ''' </summary>
    Public Function ReadRecords() As OleDbDataReader
        Try
            Return _store.ReadRecords()
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region    ' Public Methods and Properties

End Class

''' <summary>
''' The one row of auto-reply settings.
''' </summary>
Friend NotInheritable Class SettingsStore

#Region " Public Method and Properties..."

    ''' <summary>
    ''' The ? placeholders do not refer to the parameter names, so values bind by array position:
    ''' index 0 goes to IsActive through index 8 to Code, matching the SET list order. The UPDATE
    ''' has no WHERE clause, so every row in AutoReply receives these values.
    ''' </summary>
    Public Sub WriteRecord(ByRef record As SettingsRecord)
        Try
            Dim parameters(8) As OleDbParameter
            ' The (name, value) constructor infers the OleDbType from each value's .NET type, so
            ' no sizes are declared here, unlike the stores that use resolved SQL.
            parameters(0) = New OleDbParameter("IsActive", record.GetIsActive())
            parameters(1) = New OleDbParameter("IsVisible", record.GetIsVisible())
            parameters(2) = New OleDbParameter("IsLocked", record.GetIsLocked())
            parameters(3) = New OleDbParameter("Title", record.GetTitle())
            parameters(4) = New OleDbParameter("IsPinned", record.GetIsPinned())
            parameters(5) = New OleDbParameter("IsArchived", record.GetIsArchived())
            parameters(6) = New OleDbParameter("Notes", record.GetNotes())
            parameters(7) = New OleDbParameter("IsDefault", record.GetIsDefault())
            parameters(8) = New OleDbParameter("Code", record.GetCode())
            AppHelper.Database.ExecuteNonQuery("UPDATE AutoReply SET IsActive = ?, IsVisible = ?, IsLocked = ?, Title = ?, IsPinned = ?, IsArchived = ?, Notes = ?, IsDefault = ?, Code = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Changes only IsActive, again on every row of AutoReply.
    ''' </summary>
    Public Sub WriteFlag(ByRef value As Boolean)
        Try
            Dim parameters(0) As OleDbParameter
            parameters(0) = New OleDbParameter("IsActive", value)
            AppHelper.Database.ExecuteNonQuery("UPDATE AutoReply SET IsActive = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' SELECT * returns every column in table order, so code reading this result by position
    ''' depends on the table's current column layout.
    ''' </summary>
    Public Function ReadRecords() As OleDbDataReader
        Try
            Return AppHelper.Database.ExecuteReader("SELECT * FROM AutoReply", New OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region    ' Public Methods and Properties

End Class

#End Region ' End Dataset Class
