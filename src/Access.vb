#Region "Message Access"

''' <summary>
''' Runs the database work for messages, articles, user profiles, registrations and schedule
''' entries, with one repository class for each kind. Each method builds an OleDbParameter array
''' from a record's getters and passes SQL text and the array to AppHelper.Database, which runs a
''' non-query, a scalar, a reader, or a DataSet fill or update. Where SQL uses ? marks, the OleDb
''' provider binds values by position, so each array must keep the order of its statement's marks;
''' parameter names are only labels. Most message, article and profile SQL and names come from
''' StringResolver.ResolveString by number, while registration and schedule SQL is written inline.
''' Each Catch only rethrows with Throw, so errors reach the caller with their original stack trace.
''' </summary>
Friend NotInheritable Class MessageRepository

    ''' <summary>
    ''' Sends two values to one resolved statement: the record's published flag first, then its id.
    ''' No result is read back into the record, and no other field of the record is used.
    ''' </summary>
    Public Sub InsertMessage(ByRef p_sender As MessageRecord)
        Try
            Dim parameters(1) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411200374), p_sender.GetIsPublished())
            ' The id goes as an explicit OleDb Integer with a SourceColumn. SourceColumn only
            ' matters when a data adapter maps DataTable columns; a plain command sends only
            ' Value. Other id parameters in these repositories are built the same way.
            parameters(1) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
            parameters(1).SourceColumn = StringResolver.ResolveString(1411202291)
            parameters(1).Value = p_sender.GetId()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411200390), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes changes held in p_data back through UpdateDataSet. It uses the same two resolved
    ''' arguments that LoadMessageSet fills with, so a set loaded there goes back through the
    ''' matching pair. The result is passed on untyped as Object.
    ''' </summary>
    Public Function FillMessages(ByRef p_data As DataSet) As Object
        Try
            Return AppHelper.Database.UpdateDataSet(StringResolver.ResolveString(1411200456), StringResolver.ResolveString(1411200495), p_data)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Keys the resolved statement on the record's id alone, built as in InsertMessage. No other
    ''' field of the record is read.
    ''' </summary>
    Public Sub DeleteMessage(ByRef p_sender As MessageRecord)
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
            parameters(0).SourceColumn = StringResolver.ResolveString(1411202291)
            parameters(0).Value = p_sender.GetId()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411200508), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function FindMessage(ByRef p_id As Integer) As OleDb.OleDbDataReader
        Try
            ' An id of 0 switches to a separate parameterless query instead of a lookup by id. Any
            ' other value, negative ones included, is bound as the Integer id.
            If p_id = 0 Then
                Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411200532), New OleDb.OleDbParameter() {})
            End If
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
            parameters(0).SourceColumn = StringResolver.ResolveString(1411202291)
            parameters(0).Value = p_id
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411200646), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Binds one search text three times, in different shapes. The first and third values wrap
    ''' p_text in the same resolved fragment on both sides, and the second appends that fragment
    ''' only after the text. For text t and fragment f the values are f t f, t f and f t f. An empty
    ''' p_text still gives three values built from the fragment alone.
    ''' </summary>
    Public Function SearchMessages(ByRef p_text As String) As OleDb.OleDbDataReader
        Try
            Dim parameters(2) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411200770), StringResolver.ResolveString(1411202442) & p_text & StringResolver.ResolveString(1411202442))
            parameters(1) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411202067), p_text & StringResolver.ResolveString(1411202442))
            parameters(2) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411200784), StringResolver.ResolveString(1411202442) & p_text & StringResolver.ResolveString(1411202442))
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411200801), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Fills a new DataSet from a parameterless query. The same two resolved arguments are later
    ''' handed to UpdateDataSet by FillMessages.
    ''' </summary>
    Public Function LoadMessageSet() As DataSet
        Try
            Return AppHelper.Database.FillDataSet(StringResolver.ResolveString(1411200456), StringResolver.ResolveString(1411200495), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Runs the same first resolved argument as LoadMessageSet, but returns a forward-only reader
    ''' instead of a filled DataSet.
    ''' </summary>
    Public Function ReadAllMessages() As OleDb.OleDbDataReader
        Try
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411200456), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function SearchMessagesByPattern(ByRef p_pattern As String, ByVal p_flag As Boolean) As OleDb.OleDbDataReader
        Try
            ' Builds the whole statement by concatenation, with no bound values. In order: a
            ' leading fragment, an extra fragment only when p_flag is True, a middle fragment,
            ' p_pattern with each apostrophe doubled, and a closing fragment. CStr turns IIf's
            ' Object result into the String that ExecuteReader takes.
            Return AppHelper.Database.ExecuteReader(CStr(StringResolver.ResolveString(1411200996) & IIf(p_flag, StringResolver.ResolveString(1411199027), String.Empty) & StringResolver.ResolveString(1411199066) & Replace(p_pattern, "'", "''") & StringResolver.ResolveString(1411199080)), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountMessages() As Integer
        Try
            ' ExecuteScalar(Of Integer) returns the single value of a parameterless resolved query
            ' as the count.
            Return AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411199091), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountPendingMessages() As Integer
        Try
            ' Same shape as CountMessages but with a different resolved query.
            ' MessageRepositoryHolder.GetCount calls this one.
            Return AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411199162), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns only the names of the groups this contact is linked to through GroupMembers, sorted
    ''' alphabetically. A contact in no group gives an empty reader.
    ''' </summary>
    Public Function GetGroupsForID(ByVal p_id As Integer) As OleDb.OleDbDataReader
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("ContactID", p_id)
            Return AppHelper.Database.ExecuteReader("SELECT ContactGroups.GroupName FROM ContactGroups INNER JOIN GroupMembers ON ContactGroups.ID = GroupMembers.GroupID WHERE GroupMembers.ContactID = ? ORDER BY ContactGroups.GroupName", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region

#Region "Article Access"

''' <summary>
''' Inserts, deletes and lists articles. InsertArticle writes the new row id back into the Article
''' it was given.
''' </summary>
Friend NotInheritable Class ArticleRepository

    ''' <summary>
    ''' Binds eight values in this order: title, summary, content, url, rank, published-on,
    ''' featured, hidden. Summary, content and url each get a Size equal to their own length, so
    ''' none of them may be Nothing when this runs. A successful SetUrl or SetContent leaves its own
    ''' field set, but the summary can still be Nothing if SetSummary was never called.
    ''' </summary>
    Public Sub InsertArticle(ByRef p_sender As Article)
        Try
            Dim parameters(7) As OleDb.OleDbParameter
            ' The four-argument constructor sets name, OleDb type, Size and SourceColumn in one
            ' call. The title is declared with Size 255, unlike the other texts, whose sizes
            ' follow their lengths.
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411198557), OleDb.OleDbType.VarWChar, 255, StringResolver.ResolveString(1411198573))
            parameters(0).Value = p_sender.GetTitle()
            parameters(1) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411198562), OleDb.OleDbType.LongVarWChar, p_sender.GetSummary().Length, StringResolver.ResolveString(1411198605))
            parameters(1).Value = p_sender.GetSummary()
            parameters(2) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411196154), OleDb.OleDbType.LongVarWChar, p_sender.GetContent().Length, StringResolver.ResolveString(1411196171))
            parameters(2).Value = p_sender.GetContent()
            parameters(3) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411200784), OleDb.OleDbType.LongVarWChar, p_sender.GetUrl().Length, StringResolver.ResolveString(1411198621))
            parameters(3).Value = p_sender.GetUrl()
            parameters(4) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411198611), OleDb.OleDbType.Integer)
            parameters(4).SourceColumn = StringResolver.ResolveString(1411198624)
            parameters(4).Value = p_sender.GetRank()
            ' Published-on goes as an OleDb Date. An Article whose date was never set sends
            ' DateTime's default value.
            parameters(5) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411198646), OleDb.OleDbType.Date)
            parameters(5).SourceColumn = StringResolver.ResolveString(1411198659)
            parameters(5).Value = p_sender.GetPublishedOn()
            parameters(6) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411198701), OleDb.OleDbType.Boolean)
            parameters(6).SourceColumn = StringResolver.ResolveString(1411198688)
            parameters(6).Value = p_sender.GetIsFeatured()
            parameters(7) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411198708), OleDb.OleDbType.Boolean)
            parameters(7).SourceColumn = StringResolver.ResolveString(1411198721)
            parameters(7).Value = p_sender.GetIsHidden()
            ' The new id is read only when the insert reports exactly one row. Any other result
            ' leaves the Article's id as it was, so no unrelated id is copied in.
            If AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411196185), parameters) = 1 Then
                p_sender.SetId(AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411202257), New OleDb.OleDbParameter() {}))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by id with the same Integer parameter shape used for messages. An Article whose id
    ''' was never set sends 0.
    ''' </summary>
    Public Sub DeleteArticle(ByRef p_sender As Article)
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
            parameters(0).SourceColumn = StringResolver.ResolveString(1411202291)
            parameters(0).Value = p_sender.GetId()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411196376), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Parameterless reader over a resolved article query.
    ''' </summary>
    Public Function ListArticles() As OleDb.OleDbDataReader
        Try
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411196403), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region

#Region "User Profile Access"

''' <summary>
''' Stores user profiles. UserProfileService runs EnsureProfileUnique before InsertProfile or
''' UpdateProfile, so a clashing user name is refused before any write.
''' </summary>
Friend NotInheritable Class UserProfileRepository

    ''' <summary>
    ''' Binds the user name (Size 50), the display name (sized from its own length) and the bio
    ''' (Size 255), in that order. The display name must not be Nothing, because its Length sets the
    ''' Size; SetDisplayName refuses only empty text. The new id is read back only when one row is
    ''' reported.
    ''' </summary>
    Public Sub InsertProfile(ByRef p_sender As UserProfile)
        Try
            Dim parameters(2) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411199225), OleDb.OleDbType.VarWChar, 50, StringResolver.ResolveString(1411199237))
            parameters(0).Value = p_sender.GetUserName()
            parameters(1) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411199254), OleDb.OleDbType.LongVarWChar, p_sender.GetDisplayName().Length, StringResolver.ResolveString(1411199270))
            parameters(1).Value = p_sender.GetDisplayName()
            parameters(2) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411199287), OleDb.OleDbType.VarWChar, 255, StringResolver.ResolveString(1411199297))
            parameters(2).Value = p_sender.GetBio()
            If AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411199312), parameters) = 1 Then
                p_sender.SetId(AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411202257), New OleDb.OleDbParameter() {}))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Sends the same three leading values as InsertProfile and adds the id as the fourth. Binding
    ''' is positional, so the id must stay last for the resolved statement. Nothing is read back.
    ''' </summary>
    Public Sub UpdateProfile(ByRef p_sender As UserProfile)
        Try
            Dim parameters(3) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411199225), OleDb.OleDbType.VarWChar, 50, StringResolver.ResolveString(1411199237))
            parameters(0).Value = p_sender.GetUserName()
            parameters(1) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411199254), OleDb.OleDbType.LongVarWChar, p_sender.GetDisplayName().Length, StringResolver.ResolveString(1411199270))
            parameters(1).Value = p_sender.GetDisplayName()
            parameters(2) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411199287), OleDb.OleDbType.VarWChar, 255, StringResolver.ResolveString(1411199297))
            parameters(2).Value = p_sender.GetBio()
            parameters(3) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
            parameters(3).SourceColumn = StringResolver.ResolveString(1411202291)
            parameters(3).Value = p_sender.GetId()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411199428), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Throws DataAccessException, with a message from AppHelper.Resources2, when the resolved
    ''' count is above 0; a count of 0 lets the caller go on to the write. In the update branch the
    ''' id is bound second, after the user name; the insert branch sends the name alone. The two
    ''' branches use different resource keys, so the refusal text differs.
    ''' </summary>
    Public Sub EnsureProfileUnique(ByRef p_sender As UserProfile, ByVal p_isUpdate As Boolean)
        Try
            If p_isUpdate Then
                Dim parameters(1) As OleDb.OleDbParameter
                parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411199225), OleDb.OleDbType.VarWChar, 50, StringResolver.ResolveString(1411199237))
                parameters(0).Value = p_sender.GetUserName()
                parameters(1) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
                parameters(1).SourceColumn = StringResolver.ResolveString(1411202291)
                parameters(1).Value = p_sender.GetId()
                If AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411199541), parameters) > 0 Then
                    Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411201650)))
                End If
            Else
                Dim parameters(0) As OleDb.OleDbParameter
                parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411199225), OleDb.OleDbType.VarWChar, 50, StringResolver.ResolveString(1411199237))
                parameters(0).Value = p_sender.GetUserName()
                If AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411199627), parameters) > 0 Then
                    Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411199685)))
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes by id alone through a resolved statement; no other profile field is read.
    ''' </summary>
    Public Sub RemoveProfile(ByRef p_sender As UserProfile)
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
            parameters(0).SourceColumn = StringResolver.ResolveString(1411202291)
            parameters(0).Value = p_sender.GetId()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411199704), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Parameterless reader over a resolved profile query.
    ''' </summary>
    Public Function ListProfiles() As OleDb.OleDbDataReader
        Try
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411199757), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region

#Region "Registration Access"

''' <summary>
''' Stores registrations in the Registrations table using inline SQL. Rows are looked up by ID,
''' site_name, cnfName, IsActive or RuleID. In this code only UpdateProfileDetails writes RuleID,
''' which makes it the key for the rule rows that DeleteAllProfiles and ReadProfilesByFlags work on.
''' </summary>
Friend NotInheritable Class RegistrationRepository

    ''' <summary>
    ''' Inserts seven fields: the name into site_name, the reference into cnfName, and the flags,
    ''' notes and priority between them. Score, address, contact details, birth year, the deleted
    ''' and locked flags and RuleID are not written.
    ''' </summary>
    Public Sub InsertProfile(ByRef p_sender As Registration)
        Try
            Dim parameters(6) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("site_name", p_sender.GetName())
            parameters(1) = New OleDb.OleDbParameter("IsActive", p_sender.GetIsActive())
            parameters(2) = New OleDb.OleDbParameter("IsVerified", p_sender.GetIsVerified())
            parameters(3) = New OleDb.OleDbParameter("IsSubscribed", p_sender.GetIsSubscribed())
            parameters(4) = New OleDb.OleDbParameter("Notes", p_sender.GetNotes())
            parameters(5) = New OleDb.OleDbParameter("Priority", p_sender.GetPriority())
            parameters(6) = New OleDb.OleDbParameter("cnfName", p_sender.GetReference())
            If AppHelper.Database.ExecuteNonQuery("INSERT INTO Registrations (site_name, IsActive, IsVerified, IsSubscribed, Notes, Priority, cnfName) VALUES (?, ?, ?, ?, ?, ?, ?)", parameters) = 1 Then
                ' SQLite's last_insert_rowid() gives the rowid of the latest insert on the
                ' connection it runs on, so it must follow the insert before any other insert
                ' there.
                p_sender.SetId(AppHelper.Database.ExecuteScalar(Of Integer)("SELECT last_insert_rowid()", New OleDb.OleDbParameter() {}))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes all seventeen fields, adding score, level, address, phone, email, birth year and the
    ''' deleted and locked flags to what InsertProfile sends. The column list and the array keep one
    ''' order, which the positional marks depend on. RegistrationService uses this insert when its
    ''' save mode is not 0.
    ''' </summary>
    Public Sub InsertProfileExtended(ByRef p_sender As Registration)
        Try
            Dim parameters(16) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("site_name", p_sender.GetName())
            parameters(1) = New OleDb.OleDbParameter("Score", p_sender.GetScore())
            parameters(2) = New OleDb.OleDbParameter("Level", p_sender.GetLevel())
            parameters(3) = New OleDb.OleDbParameter("City", p_sender.GetCity())
            parameters(4) = New OleDb.OleDbParameter("Street", p_sender.GetStreet())
            parameters(5) = New OleDb.OleDbParameter("HouseNumber", p_sender.GetHouseNumber())
            parameters(6) = New OleDb.OleDbParameter("Phone", p_sender.GetPhone())
            parameters(7) = New OleDb.OleDbParameter("Email", p_sender.GetEmail())
            parameters(8) = New OleDb.OleDbParameter("BirthYear", p_sender.GetBirthYear())
            parameters(9) = New OleDb.OleDbParameter("IsActive", p_sender.GetIsActive())
            parameters(10) = New OleDb.OleDbParameter("IsVerified", p_sender.GetIsVerified())
            parameters(11) = New OleDb.OleDbParameter("IsSubscribed", p_sender.GetIsSubscribed())
            parameters(12) = New OleDb.OleDbParameter("Notes", p_sender.GetNotes())
            parameters(13) = New OleDb.OleDbParameter("Priority", p_sender.GetPriority())
            parameters(14) = New OleDb.OleDbParameter("cnfName", p_sender.GetReference())
            parameters(15) = New OleDb.OleDbParameter("IsDeleted", p_sender.GetIsDeleted())
            parameters(16) = New OleDb.OleDbParameter("IsLocked", p_sender.GetIsLocked())
            If AppHelper.Database.ExecuteNonQuery("INSERT INTO Registrations (site_name, Score, Level, City, Street, HouseNumber, Phone, Email, BirthYear, IsActive, IsVerified, IsSubscribed, Notes, Priority, cnfName, IsDeleted, IsLocked) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", parameters) = 1 Then
                p_sender.SetId(AppHelper.Database.ExecuteScalar(Of Integer)("SELECT last_insert_rowid()", New OleDb.OleDbParameter() {}))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Removes one row by ID; an id with no row deletes nothing. RegistrationService calls it only
    ''' when its save mode is not 0.
    ''' </summary>
    Public Sub DeleteProfileById(ByRef p_id As Integer)
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("ID", p_id)
            AppHelper.Database.ExecuteNonQuery("DELETE FROM Registrations WHERE ID = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' The rules frmSettings saves carry its id (RuleID 0 or 1) and go; rows saved without one stay.
    Public Sub DeleteAllProfiles()
        Try
            AppHelper.Database.ExecuteNonQuery("DELETE FROM Registrations WHERE RuleID IS NOT NULL", New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' The rule is added if it is not there.
    Public Sub UpdateProfileDetails(ByRef p_sender As Registration, ByRef p_id As Integer)
        Try
            ' The seven values are ordered so one array fits both statements: six fields, then
            ' RuleID. RuleID is the WHERE value in the update and the last column in the insert.
            Dim parameters(6) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("IsActive", p_sender.GetIsActive())
            parameters(1) = New OleDb.OleDbParameter("IsVerified", p_sender.GetIsVerified())
            parameters(2) = New OleDb.OleDbParameter("IsSubscribed", p_sender.GetIsSubscribed())
            parameters(3) = New OleDb.OleDbParameter("Notes", p_sender.GetNotes())
            parameters(4) = New OleDb.OleDbParameter("Priority", p_sender.GetPriority())
            parameters(5) = New OleDb.OleDbParameter("cnfName", p_sender.GetReference())
            parameters(6) = New OleDb.OleDbParameter("RuleID", p_id)
            ' The insert runs only when the update reports 0 rows, and it writes no site_name. If
            ' several rows share one RuleID, the update changes all of them.
            If AppHelper.Database.ExecuteNonQuery("UPDATE Registrations SET IsActive = ?, IsVerified = ?, IsSubscribed = ?, Notes = ?, Priority = ?, cnfName = ? WHERE RuleID = ?", parameters) = 0 Then
                AppHelper.Database.ExecuteNonQuery("INSERT INTO Registrations (IsActive, IsVerified, IsSubscribed, Notes, Priority, cnfName, RuleID) VALUES (?, ?, ?, ?, ?, ?, ?)", parameters)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteProfilesByList(ByRef p_list As String)
        Try
            ' frmMain joins the list with this separator.
            Dim keys() As String = Split(p_list, StringResolver.ResolveString(1411201458))
            ' Builds one ? mark per key, so every key stays a bound value. For example, three keys
            ' give parameters 0 to 2 and the clause IN (?, ?, ?).
            Dim parameters(keys.GetUpperBound(0)) As OleDb.OleDbParameter
            Dim marks(keys.GetUpperBound(0)) As String
            ' Keys are not trimmed, so a space after a separator becomes part of the key. An empty
            ' p_list still splits into one empty key, so the statement runs as IN (?) and removes
            ' rows whose cnfName is empty text.
            For i As Integer = 0 To keys.GetUpperBound(0)
                parameters(i) = New OleDb.OleDbParameter("cnfName", keys(i))
                marks(i) = "?"
            Next
            AppHelper.Database.ExecuteNonQuery("DELETE FROM Registrations WHERE cnfName IN (" & String.Join(", ", marks) & ")", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' p_second picks rule 1 rather than rule 0.
    Public Function ReadProfilesByFlags(ByRef p_active As Boolean, ByRef p_second As Boolean) As OleDb.OleDbDataReader
        Try
            Dim parameters(1) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("IsActive", p_active)
            ' Both tests must hold: IsActive equal to p_active, and RuleID equal to 1 or 0. Rows
            ' whose RuleID is NULL never match.
            parameters(1) = New OleDb.OleDbParameter("RuleID", If(p_second, 1, 0))
            Return AppHelper.Database.ExecuteReader("SELECT * FROM Registrations WHERE IsActive = ? AND RuleID = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadProfileByName(ByRef p_name As String) As OleDb.OleDbDataReader
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            ' Tests site_name for equality, not with LIKE. Every row with that exact name comes
            ' back.
            parameters(0) = New OleDb.OleDbParameter("site_name", p_name)
            Return AppHelper.Database.ExecuteReader("SELECT * FROM Registrations WHERE site_name = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadProfilesByFlag(ByRef p_active As Boolean) As OleDb.OleDbDataReader
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("IsActive", p_active)
            ' The same IsActive test as ReadProfilesByFlags but without the RuleID condition, so
            ' rows with or without a rule come back, in ascending ID order.
            Return AppHelper.Database.ExecuteReader("SELECT * FROM Registrations WHERE IsActive = ? ORDER BY ID", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadAllProfiles() As OleDb.OleDbDataReader
        Try
            ' Every registration row, in ascending ID order.
            Return AppHelper.Database.ExecuteReader("SELECT * FROM Registrations ORDER BY ID", New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountProfiles() As Integer
        Try
            ' COUNT(*) counts the rule rows keyed by RuleID as well as the inserted registrations.
            Return AppHelper.Database.ExecuteScalar(Of Integer)("SELECT COUNT(*) FROM Registrations", New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region

#Region "Schedule Access"

''' <summary>
''' Stores schedule entries in the Scheduler table. Every read goes through SelectEntries, so all
''' readers get the same thirteen columns in the same positions.
''' </summary>
Friend NotInheritable Class ScheduleRepository

    ' frmScheduler reads the mode text as column 1 and the weekday list as column 12; the NULLs
    ' hold no field.
    Private Const SelectEntries As String = "SELECT ID, ScheduleMode, ScheduleType, dtDate, TimeOfSchedule, SchedulerMonthDay, QueryLeft, Status, NULL, NULL, NULL, NULL, WeekDays FROM Scheduler"

    ''' <summary>
    ''' Writes eight fields, including QueryLeft and Status, which UpdateEntry never changes. The
    ''' schedule day goes into dtDate. ReadDailySummary compares dtDate with a count of days from
    ''' the fixed start date in its query, so a one-off entry must hold its day in that form to be
    ''' found.
    ''' </summary>
    Public Sub InsertEntry(ByRef p_sender As ScheduleRecord)
        Try
            Dim parameters(7) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("ScheduleMode", p_sender.GetScheduleMode())
            parameters(1) = New OleDb.OleDbParameter("ScheduleType", p_sender.GetScheduleType())
            parameters(2) = New OleDb.OleDbParameter("dtDate", p_sender.GetScheduleDay())
            parameters(3) = New OleDb.OleDbParameter("TimeOfSchedule", p_sender.GetScheduleTime())
            parameters(4) = New OleDb.OleDbParameter("SchedulerMonthDay", p_sender.GetMonthDay())
            parameters(5) = New OleDb.OleDbParameter("QueryLeft", p_sender.GetQueryLeft())
            parameters(6) = New OleDb.OleDbParameter("Status", p_sender.GetStatus())
            parameters(7) = New OleDb.OleDbParameter("WeekDays", p_sender.GetWeekDays())
            If AppHelper.Database.ExecuteNonQuery("INSERT INTO Scheduler (ScheduleMode, ScheduleType, dtDate, TimeOfSchedule, SchedulerMonthDay, QueryLeft, Status, WeekDays) VALUES (?, ?, ?, ?, ?, ?, ?, ?)", parameters) = 1 Then
                p_sender.SetId(AppHelper.Database.ExecuteScalar(Of Integer)("SELECT last_insert_rowid()", New OleDb.OleDbParameter() {}))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' frmScheduler's edit holds no QueryLeft or status: they stay.
    Public Sub UpdateEntry(ByRef p_sender As ScheduleRecord)
        Try
            ' Six SET values come first and ID last, because ID fills the WHERE mark. A record
            ' whose id was never set sends 0, and the update then matches no row unless one has ID
            ' 0.
            Dim parameters(6) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("ScheduleMode", p_sender.GetScheduleMode())
            parameters(1) = New OleDb.OleDbParameter("ScheduleType", p_sender.GetScheduleType())
            parameters(2) = New OleDb.OleDbParameter("dtDate", p_sender.GetScheduleDay())
            parameters(3) = New OleDb.OleDbParameter("TimeOfSchedule", p_sender.GetScheduleTime())
            parameters(4) = New OleDb.OleDbParameter("SchedulerMonthDay", p_sender.GetMonthDay())
            parameters(5) = New OleDb.OleDbParameter("WeekDays", p_sender.GetWeekDays())
            parameters(6) = New OleDb.OleDbParameter("ID", p_sender.GetId())
            AppHelper.Database.ExecuteNonQuery("UPDATE Scheduler SET ScheduleMode = ?, ScheduleType = ?, dtDate = ?, TimeOfSchedule = ?, SchedulerMonthDay = ?, WeekDays = ? WHERE ID = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteEntry(ByRef p_sender As ScheduleRecord)
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            ' Deletes by ID. Any links to the entry elsewhere are not touched here.
            parameters(0) = New OleDb.OleDbParameter("ID", p_sender.GetId())
            AppHelper.Database.ExecuteNonQuery("DELETE FROM Scheduler WHERE ID = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function ReadEntryById(ByRef p_id As Integer) As OleDb.OleDbDataReader
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("ID", p_id)
            ' Appends WHERE to SelectEntries, so the row has the same column positions as
            ' ReadAllEntries. An unknown id gives an empty reader.
            Return AppHelper.Database.ExecuteReader(SelectEntries & " WHERE ID = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadAllEntries() As OleDb.OleDbDataReader
        Try
            ' All entries in ascending ID order, with the SelectEntries column layout.
            Return AppHelper.Database.ExecuteReader(SelectEntries & " ORDER BY ID", New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    ' Due today: on this date, daily, on this weekday or on this day of the month; by time of day.
    Public Function ReadDailySummary() As OleDb.OleDbDataReader
        Try
            Dim parameters(2) As OleDb.OleDbParameter
            ' DateDiff counts whole days from the start date in the call up to Today. A one-off
            ' entry matches only when its stored dtDate is today's count.
            parameters(0) = New OleDb.OleDbParameter("dtDate", DateDiff(DateInterval.Day, New DateTime(1970, 1, 1), Today))
            ' Weekday with FirstDayOfWeek.Monday numbers Monday as 1 through Sunday as 7. On a
            ' Wednesday the pattern is %,3,%. The query wraps the stored list in commas, so 1,3,5
            ' becomes ,1,3,5, and matches; without that wrapping, a day at the start or end of the
            ' list would be missed.
            parameters(1) = New OleDb.OleDbParameter("WeekDays", "%," & Weekday(Today, FirstDayOfWeek.Monday) & ",%")
            ' Today.Day runs from 1 to 31, so an entry set to day 31 is not returned in shorter
            ' months.
            parameters(2) = New OleDb.OleDbParameter("SchedulerMonthDay", Today.Day)
            ' ScheduleType 0 is tested against the date, 1 always matches, 2 is tested against the
            ' weekday list and 3 against the day of the month; any other type never matches.
            ' SQLite's time() reduces TimeOfSchedule to a time of day, so entries sort by clock
            ' time whatever date part the stored value carries.
            Return AppHelper.Database.ExecuteReader(SelectEntries & " WHERE (ScheduleType = 0 AND dtDate = ?) OR ScheduleType = 1 OR (ScheduleType = 2 AND ',' || WeekDays || ',' LIKE ?) OR (ScheduleType = 3 AND SchedulerMonthDay = ?) ORDER BY time(TimeOfSchedule)", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region
