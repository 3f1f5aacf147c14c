#Region "Contact Record"

''' <summary>
''' Holds the plain records that the repositories read and write, together with the contact and
''' group repositories. Most records keep private fields behind a getter and setter pair;
''' ContactRecord uses properties instead, and several of its properties share one field. A few
''' setters refuse empty text by throwing DataAccessException with a message from
''' AppHelper.Resources2. Those checks run only when the setter is called, so a field that was never
''' set stays Nothing. ContactRepository and GroupRepository run inline SQL through
''' AppHelper.Database with positional ? parameters, and keep group membership in a GroupMembers
''' link table.
''' </summary>
Friend NotInheritable Class ContactRecord

    Private m_iId As Integer
    ''' <summary>
    ''' Backs the Group property; InsertContact and UpdateContact write it to the GroupName column.
    ''' </summary>
    Private m_sCode As String
    Private m_sName As String
    ''' <summary>
    ''' One store behind both Number and Mobile, so a write through either property is seen by both.
    ''' </summary>
    Private m_sValue As String
    ''' <summary>
    ''' Backs Extra, which is stored in the Extra column.
    ''' </summary>
    Private m_sNote As String
    Private m_sEmail As String
    Private m_sFirstName As String

    ''' <summary>
    ''' Read-only; only SetId changes it. InsertContact calls SetId with the new row id.
    ''' </summary>
    Public ReadOnly Property Id() As Integer
        Get
            Return Me.m_iId
        End Get
    End Property

    ' GroupID is the contact's id too: a contact row's key goes by that name (frmMain.ContactRow).
    Public ReadOnly Property GroupID() As Integer
        Get
            Return Me.m_iId
        End Get
    End Property

    Public Sub SetId(ByVal Value As Integer)
        Me.m_iId = Value
    End Sub

    Public Property Name() As String
        Get
            Return Me.m_sName
        End Get
        Set(ByVal Value As String)
            Me.m_sName = Value
        End Set
    End Property

    ' Number and Mobile are the one mobile number.
    Public Property Number() As String
        Get
            Return Me.m_sValue
        End Get
        Set(ByVal Value As String)
            Me.m_sValue = Value
        End Set
    End Property

    Public Property Mobile() As String
        Get
            Return Me.m_sValue
        End Get
        Set(ByVal Value As String)
            Me.m_sValue = Value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return Me.m_sEmail
        End Get
        Set(ByVal Value As String)
            Me.m_sEmail = Value
        End Set
    End Property

    Public Property Extra() As String
        Get
            Return Me.m_sNote
        End Get
        Set(ByVal Value As String)
            Me.m_sNote = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the text held in m_sCode, not a group id.
    ''' </summary>
    Public Property Group() As String
        Get
            Return Me.m_sCode
        End Get
        Set(ByVal Value As String)
            Me.m_sCode = Value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return Me.m_sFirstName
        End Get
        Set(ByVal Value As String)
            Me.m_sFirstName = Value
        End Set
    End Property

End Class

#End Region

#Region "Contact Repository"

''' <summary>
''' Runs the SQL for the Contacts table. The mobile number is the value checked for uniqueness and
''' the key that AddSent updates by.
''' </summary>
Friend NotInheritable Class ContactRepository

    ''' <summary>
    ''' Sends six values in column order, and sets the new id only when one row is reported. No
    ''' group link is made here; GroupRepository.InsertMember adds that row using the contact id.
    ''' </summary>
    Public Sub InsertContact(ByRef p_sender As ContactRecord)
        Try
            Dim parameters(5) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("Mobile", p_sender.Mobile)
            parameters(1) = New OleDb.OleDbParameter("Name", p_sender.Name)
            parameters(2) = New OleDb.OleDbParameter("FirstName", p_sender.FirstName)
            parameters(3) = New OleDb.OleDbParameter("Email", p_sender.Email)
            parameters(4) = New OleDb.OleDbParameter("Extra", p_sender.Extra)
            parameters(5) = New OleDb.OleDbParameter("GroupName", p_sender.Group)
            If AppHelper.Database.ExecuteNonQuery("INSERT INTO Contacts (Mobile, Name, FirstName, Email, Extra, GroupName) VALUES (?, ?, ?, ?, ?, ?)", parameters) = 1 Then
                p_sender.SetId(AppHelper.Database.ExecuteScalar(Of Integer)("SELECT last_insert_rowid()", New OleDb.OleDbParameter() {}))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites all six fields with the record's current values. ID goes last to fill the WHERE
    ''' mark.
    ''' </summary>
    Public Sub UpdateContact(ByRef p_sender As ContactRecord)
        Try
            Dim parameters(6) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("Mobile", p_sender.Mobile)
            parameters(1) = New OleDb.OleDbParameter("Name", p_sender.Name)
            parameters(2) = New OleDb.OleDbParameter("FirstName", p_sender.FirstName)
            parameters(3) = New OleDb.OleDbParameter("Email", p_sender.Email)
            parameters(4) = New OleDb.OleDbParameter("Extra", p_sender.Extra)
            parameters(5) = New OleDb.OleDbParameter("GroupName", p_sender.Group)
            parameters(6) = New OleDb.OleDbParameter("ID", p_sender.Id)
            AppHelper.Database.ExecuteNonQuery("UPDATE Contacts SET Mobile = ?, Name = ?, FirstName = ?, Email = ?, Extra = ?, GroupName = ? WHERE ID = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' The import counts a contact refused with the text of "mobile_exists" as ignored.
    Public Sub EnsureContactUnique(ByRef p_sender As ContactRecord, ByVal p_isUpdate As Boolean)
        Try
            ' On insert the bound id is 0, so the count covers every contact whose id is not 0. On
            ' update the contact's own row is left out, so it can keep its own number. For
            ' example, updating contact 7 when contact 12 holds the same number gives a count of 1
            ' and throws.
            Dim parameters(1) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("Mobile", p_sender.Mobile)
            parameters(1) = New OleDb.OleDbParameter("ID", IIf(p_isUpdate, p_sender.Id, 0))
            If AppHelper.Database.ExecuteScalar(Of Integer)("SELECT COUNT(*) FROM Contacts WHERE Mobile = ? AND ID <> ?", parameters) > 0 Then
                Throw New DataAccessException(AppHelper.Resources2.GetString("mobile_exists"))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Counts only rows where name and number both match exactly; Number reads the same field as
    ''' Mobile. ContactService.ContainsContact turns the count into a Boolean.
    ''' </summary>
    Public Function CountContact(ByRef p_sender As ContactRecord) As Integer
        Try
            Dim parameters(1) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("Name", p_sender.Name)
            parameters(1) = New OleDb.OleDbParameter("Mobile", p_sender.Number)
            Return AppHelper.Database.ExecuteScalar(Of Integer)("SELECT COUNT(*) FROM Contacts WHERE Name = ? AND Mobile = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Membership rows are deleted first, so no GroupMembers row is left naming a contact that no
    ''' longer exists. The same one-value array serves both statements, since each has a single
    ''' mark.
    ''' </summary>
    Public Sub DeleteContact(ByRef p_sender As ContactRecord)
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("ID", p_sender.Id)
            AppHelper.Database.ExecuteNonQuery("DELETE FROM GroupMembers WHERE ContactID = ?", parameters)
            AppHelper.Database.ExecuteNonQuery("DELETE FROM Contacts WHERE ID = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Adds one to SentCount and sets LastSent to the local Now on every contact with exactly this
    ''' number; a number no contact holds changes no row. A SentCount that is NULL stays NULL,
    ''' because NULL + 1 is NULL in SQL.
    ''' </summary>
    Public Sub AddSent(ByRef p_number As String)
        Try
            Dim parameters(1) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("LastSent", Now)
            parameters(1) = New OleDb.OleDbParameter("Mobile", p_number)
            AppHelper.Database.ExecuteNonQuery("UPDATE Contacts SET SentCount = SentCount + 1, LastSent = ? WHERE Mobile = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' Columns: id, mobile, name, e-mail, extra, messages sent, last sent. In the filter, / escapes
    ' the LIKE marks (frmSearch).
    Public Function ReadContacts(ByRef p_filter As String, ByVal p_mode As Integer) As OleDb.OleDbDataReader
        Try
            Dim sql As String = "SELECT ID, Mobile, Name, Email, Extra, SentCount, LastSent FROM Contacts"
            ' With p_mode 0 the filter is ignored and every contact is listed. Any other mode
            ' wraps the filter in % on both sides and matches it anywhere in the name or mobile.
            ' For example, a filter of 55 becomes %55% and finds every mobile with 55 anywhere in
            ' it.
            If p_mode = 0 Then
                Return AppHelper.Database.ExecuteReader(sql & " ORDER BY ID", New OleDb.OleDbParameter() {})
            End If
            Dim parameters(1) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("Name", "%" & p_filter & "%")
            parameters(1) = New OleDb.OleDbParameter("Mobile", "%" & p_filter & "%")
            Return AppHelper.Database.ExecuteReader(sql & " WHERE Name LIKE ? ESCAPE '/' OR Mobile LIKE ? ESCAPE '/' ORDER BY ID", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region

#Region "Group Record"

''' <summary>
''' Only its id is used, by GroupRepository.DeleteGroup.
''' </summary>
Friend NotInheritable Class GroupRecord

    Private m_iId As Integer
    Private m_sMessage As String

    Public Function GetId() As Integer
        Return Me.m_iId
    End Function

    Public Sub SetId(ByVal Value As Integer)
        Me.m_iId = Value
    End Sub

End Class

#End Region

#Region "Group Repository"

''' <summary>
''' Groups are stored in ContactGroups and memberships in GroupMembers, one row for each group and
''' contact pair.
''' </summary>
Friend NotInheritable Class GroupRepository

    ' The group is made if there is none of that name.
    Public Sub InsertMember(ByRef p_group As String, ByRef p_contactId As Integer)
        Try
            Dim names(0) As OleDb.OleDbParameter
            names(0) = New OleDb.OleDbParameter("GroupName", p_group)
            ' Looks the group up by its exact name. A result of 0 is taken to mean no such group,
            ' so the name is inserted and its new rowid read; the same one-value array serves the
            ' lookup and the insert.
            Dim groupId As Integer = AppHelper.Database.ExecuteScalar(Of Integer)("SELECT ID FROM ContactGroups WHERE GroupName = ?", names)
            If groupId = 0 Then
                AppHelper.Database.ExecuteNonQuery("INSERT INTO ContactGroups (GroupName) VALUES (?)", names)
                groupId = AppHelper.Database.ExecuteScalar(Of Integer)("SELECT last_insert_rowid()", New OleDb.OleDbParameter() {})
            End If
            Dim parameters(1) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("GroupID", groupId)
            parameters(1) = New OleDb.OleDbParameter("ContactID", p_contactId)
            ' The membership row is added without checking for an existing pair, so two calls with
            ' the same contact and group add two rows.
            AppHelper.Database.ExecuteNonQuery("INSERT INTO GroupMembers (GroupID, ContactID) VALUES (?, ?)", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the group's members first and then the group, so no GroupMembers row outlives its
    ''' group. The contacts themselves stay.
    ''' </summary>
    Public Sub DeleteGroup(ByRef p_sender As GroupRecord)
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("ID", p_sender.GetId())
            AppHelper.Database.ExecuteNonQuery("DELETE FROM GroupMembers WHERE GroupID = ?", parameters)
            AppHelper.Database.ExecuteNonQuery("DELETE FROM ContactGroups WHERE ID = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Columns are ID then GroupName, in ascending ID order.
    ''' </summary>
    Public Function ReadGroups() As OleDb.OleDbDataReader
        Try
            Return AppHelper.Database.ExecuteReader("SELECT ID, GroupName FROM ContactGroups ORDER BY ID", New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Counts the link rows for the group; a group id with no rows gives 0.
    ''' </summary>
    Public Function CountMembers(ByRef p_groupId As Integer) As Integer
        Try
            Dim parameters(0) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter("GroupID", p_groupId)
            Return AppHelper.Database.ExecuteScalar(Of Integer)("SELECT COUNT(*) FROM GroupMembers WHERE GroupID = ?", parameters)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Counts every row in ContactGroups, including groups that have no members.
    ''' </summary>
    Public Function CountGroups() As Integer
        Try
            Return AppHelper.Database.ExecuteScalar(Of Integer)("SELECT COUNT(*) FROM ContactGroups", New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region

#Region "Message"

''' <summary>
''' Only SetBody validates its input. MessageRepository reads just the id and the published flag
''' from this record.
''' </summary>
Friend NotInheritable Class MessageRecord

    Private m_iId As Integer
    Private m_sTitle As String
    Private m_sBody As String
    Private m_dPostedOn As System.DateTime
    Private m_bIsPublished As Boolean
    Private m_sAuthor As String

    Public Function GetId() As Integer
        Return Me.m_iId
    End Function

    Public Sub SetId(ByVal Value As Integer)
        Me.m_iId = Value
    End Sub

    Public Function GetTitle() As String
        Return Me.m_sTitle
    End Function

    Public Sub SetTitle(ByVal Value As String)
        Me.m_sTitle = Value
    End Sub

    Public Function GetBody() As String
        Return Me.m_sBody
    End Function

    ''' <summary>
    ''' Refuses empty text by throwing DataAccessException with a resource message, and the stored
    ''' body stays unchanged. Value must not be Nothing, because its Length is read first.
    ''' </summary>
    Public Sub SetBody(ByVal Value As String)
        If Value.Length = 0 Then
            Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411200354)))
        End If
        Me.m_sBody = Value
    End Sub

    Public Function GetPostedOn() As DateTime
        Return Me.m_dPostedOn
    End Function

    Public Sub SetPostedOn(ByVal Value As System.DateTime)
        Me.m_dPostedOn = Value
    End Sub

    Public Function GetIsPublished() As Boolean
        Return Me.m_bIsPublished
    End Function

    Public Sub SetIsPublished(ByVal Value As Boolean)
        Me.m_bIsPublished = Value
    End Sub

    Public Function GetAuthor() As String
        Return Me.m_sAuthor
    End Function

    Public Sub SetAuthor(ByVal Value As String)
        Me.m_sAuthor = Value
    End Sub

End Class

#End Region

#Region "Article"

''' <summary>
''' InsertArticle reads every field except the id, and uses the summary, content and url lengths as
''' parameter sizes.
''' </summary>
Friend NotInheritable Class Article

    Private m_iId As Integer
    Private m_sTitle As String
    Private m_sSummary As String
    Private m_sContent As String
    Private m_sUrl As String
    Private m_iRank As Integer
    Private m_dPublishedOn As System.DateTime
    Private m_bIsFeatured As Boolean
    Private m_bIsHidden As Boolean

    Public Function GetId() As Integer
        Return Me.m_iId
    End Function

    Public Sub SetId(ByVal Value As Integer)
        Me.m_iId = Value
    End Sub

    Public Function GetTitle() As String
        Return Me.m_sTitle
    End Function

    Public Sub SetTitle(ByVal Value As String)
        Me.m_sTitle = Value
    End Sub

    Public Function GetSummary() As String
        Return Me.m_sSummary
    End Function

    Public Sub SetSummary(ByVal Value As String)
        Me.m_sSummary = Value
    End Sub

    Public Function GetContent() As String
        Return Me.m_sContent
    End Function

    Public Sub SetContent(ByVal Value As String)
        ' Empty content is allowed only when a summary is already set, so SetSummary must be
        ' called first. For example, summary abc with empty content passes, while an empty summary
        ' with empty content throws. If no summary was ever set and the content is empty, the
        ' Length call on the Nothing summary fails before the check can throw.
        If Value.Length = 0 AndAlso Me.GetSummary().Length = 0 Then
            Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411196134)))
        End If
        Me.m_sContent = Value
    End Sub

    Public Function GetUrl() As String
        Return Me.m_sUrl
    End Function

    Public Sub SetUrl(ByVal Value As String)
        ' An empty url throws with the same resource key that SetBody uses. A non-empty url is
        ' required because InsertArticle uses its length as a parameter size.
        If Value.Length = 0 Then
            Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411200354)))
        End If
        Me.m_sUrl = Value
    End Sub

    Public Function GetRank() As Integer
        Return Me.m_iRank
    End Function

    Public Sub SetRank(ByVal Value As Integer)
        Me.m_iRank = Value
    End Sub

    Public Function GetPublishedOn() As DateTime
        Return Me.m_dPublishedOn
    End Function

    Public Sub SetPublishedOn(ByVal Value As System.DateTime)
        Me.m_dPublishedOn = Value
    End Sub

    Public Function GetIsFeatured() As Boolean
        Return Me.m_bIsFeatured
    End Function

    Public Sub SetIsFeatured(ByVal Value As Boolean)
        Me.m_bIsFeatured = Value
    End Sub

    Public Function GetIsHidden() As Boolean
        Return Me.m_bIsHidden
    End Function

    Public Sub SetIsHidden(ByVal Value As Boolean)
        Me.m_bIsHidden = Value
    End Sub

End Class

#End Region

#Region "Registration"

''' <summary>
''' Has seventeen data fields plus the id. RegistrationRepository.InsertProfile sends seven of them
''' and InsertProfileExtended sends all of them; UpdateProfileDetails sends six, plus a rule id
''' passed to it separately.
''' </summary>
Friend NotInheritable Class Registration

    Private m_iId As Integer
    ''' <summary>
    ''' Stored in the site_name column, which ReadProfileByName matches exactly.
    ''' </summary>
    Private m_sName As String
    Private m_iScore As Integer
    Private m_iLevel As Integer
    Private m_sCity As String
    Private m_sStreet As String
    Private m_iHouseNumber As Integer
    Private m_sPhone As String
    Private m_sEmail As String
    Private m_iBirthYear As Integer
    Private m_bIsActive As Boolean
    Private m_bIsVerified As Boolean
    Private m_bIsSubscribed As Boolean
    Private m_sNotes As String
    Private m_iPriority As Integer
    ''' <summary>
    ''' Written to and matched in the cnfName column; DeleteProfilesByList removes rows by this
    ''' value.
    ''' </summary>
    Private m_sReference As String
    Private m_bIsDeleted As Boolean
    Private m_bIsLocked As Boolean

    Public Function GetId() As Integer
        Return Me.m_iId
    End Function

    Public Sub SetId(ByVal Value As Integer)
        Me.m_iId = Value
    End Sub

    Public Function GetName() As String
        Return Me.m_sName
    End Function

    Public Sub SetName(ByVal Value As String)
        Me.m_sName = Value
    End Sub

    Public Function GetScore() As Integer
        Return Me.m_iScore
    End Function

    Public Sub SetScore(ByVal Value As Integer)
        Me.m_iScore = Value
    End Sub

    Public Function GetLevel() As Integer
        Return Me.m_iLevel
    End Function

    Public Sub SetLevel(ByVal Value As Integer)
        Me.m_iLevel = Value
    End Sub

    Public Function GetCity() As String
        Return Me.m_sCity
    End Function

    Public Sub SetCity(ByVal Value As String)
        Me.m_sCity = Value
    End Sub

    Public Function GetStreet() As String
        Return Me.m_sStreet
    End Function

    Public Sub SetStreet(ByVal Value As String)
        Me.m_sStreet = Value
    End Sub

    Public Function GetHouseNumber() As Integer
        Return Me.m_iHouseNumber
    End Function

    Public Sub SetHouseNumber(ByVal Value As Integer)
        Me.m_iHouseNumber = Value
    End Sub

    Public Function GetPhone() As String
        Return Me.m_sPhone
    End Function

    Public Sub SetPhone(ByVal Value As String)
        Me.m_sPhone = Value
    End Sub

    Public Function GetEmail() As String
        Return Me.m_sEmail
    End Function

    Public Sub SetEmail(ByVal Value As String)
        Me.m_sEmail = Value
    End Sub

    Public Function GetBirthYear() As Integer
        Return Me.m_iBirthYear
    End Function

    Public Sub SetBirthYear(ByVal Value As Integer)
        Me.m_iBirthYear = Value
    End Sub

    Public Function GetIsActive() As Boolean
        Return Me.m_bIsActive
    End Function

    Public Sub SetIsActive(ByVal Value As Boolean)
        Me.m_bIsActive = Value
    End Sub

    Public Function GetIsVerified() As Boolean
        Return Me.m_bIsVerified
    End Function

    Public Sub SetIsVerified(ByVal Value As Boolean)
        Me.m_bIsVerified = Value
    End Sub

    Public Function GetIsSubscribed() As Boolean
        Return Me.m_bIsSubscribed
    End Function

    Public Sub SetIsSubscribed(ByVal Value As Boolean)
        Me.m_bIsSubscribed = Value
    End Sub

    Public Function GetNotes() As String
        Return Me.m_sNotes
    End Function

    Public Sub SetNotes(ByVal Value As String)
        Me.m_sNotes = Value
    End Sub

    Public Function GetPriority() As Integer
        Return Me.m_iPriority
    End Function

    Public Sub SetPriority(ByVal Value As Integer)
        Me.m_iPriority = Value
    End Sub

    Public Function GetReference() As String
        Return Me.m_sReference
    End Function

    Public Sub SetReference(ByVal Value As String)
        Me.m_sReference = Value
    End Sub

    Public Function GetIsDeleted() As Boolean
        Return Me.m_bIsDeleted
    End Function

    Public Sub SetIsDeleted(ByVal Value As Boolean)
        Me.m_bIsDeleted = Value
    End Sub

    Public Function GetIsLocked() As Boolean
        Return Me.m_bIsLocked
    End Function

    Public Sub SetIsLocked(ByVal Value As Boolean)
        Me.m_bIsLocked = Value
    End Sub

End Class

#End Region

#Region "User Profile"

''' <summary>
''' The user name and display name setters refuse empty text, each with its own resource message;
''' the bio accepts any value.
''' </summary>
Friend NotInheritable Class UserProfile

    Private m_iId As Integer
    Private m_sUserName As String
    Private m_sDisplayName As String
    Private m_sBio As String

    Public Function GetId() As Integer
        Return Me.m_iId
    End Function

    Public Sub SetId(ByVal Value As Integer)
        Me.m_iId = Value
    End Sub

    Public Function GetUserName() As String
        Return Me.m_sUserName
    End Function

    ''' <summary>
    ''' Refuses only empty text. Uniqueness is checked separately, by
    ''' UserProfileRepository.EnsureProfileUnique.
    ''' </summary>
    Public Sub SetUserName(ByVal Value As String)
        If Value.Length = 0 Then
            Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411199191)))
        End If
        Me.m_sUserName = Value
    End Sub

    Public Function GetDisplayName() As String
        Return Me.m_sDisplayName
    End Function

    ''' <summary>
    ''' Must hold text before a save, because InsertProfile and UpdateProfile use its length as a
    ''' parameter size.
    ''' </summary>
    Public Sub SetDisplayName(ByVal Value As String)
        If Value.Length = 0 Then
            Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411199210)))
        End If
        Me.m_sDisplayName = Value
    End Sub

    Public Function GetBio() As String
        Return Me.m_sBio
    End Function

    Public Sub SetBio(ByVal Value As String)
        Me.m_sBio = Value
    End Sub

End Class

#End Region

#Region "Schedule Record"

''' <summary>
''' ScheduleRepository.InsertEntry writes every field; UpdateEntry leaves QueryLeft and Status as
''' stored.
''' </summary>
Friend NotInheritable Class ScheduleRecord

    Private m_iId As Integer
    Private m_sScheduleMode As String
    ''' <summary>
    ''' Values 0 to 3 select the rule that ReadDailySummary tests: a single date, every day, listed
    ''' weekdays, or a day of the month.
    ''' </summary>
    Private m_iScheduleType As Integer
    ''' <summary>
    ''' Stored as TimeOfSchedule; only its time of day is used to order the daily summary.
    ''' </summary>
    Private m_dScheduleTime As System.DateTime
    ''' <summary>
    ''' Goes to the dtDate column, where the daily summary compares it with a day count from a fixed
    ''' start date.
    ''' </summary>
    Private m_iScheduleDay As Integer
    ''' <summary>
    ''' A comma list of day numbers from Monday 1 to Sunday 7, with no spaces, such as 1,3,5,
    ''' because the daily summary searches it for the pattern ,N, without spaces.
    ''' </summary>
    Private m_sWeekDays As String
    ''' <summary>
    ''' Ranges from 1 to 31 and is compared with today's day of the month.
    ''' </summary>
    Private m_iMonthDay As Integer
    Private m_sQueryLeft As String
    Private m_iStatus As Integer

    Public Function GetId() As Integer
        Return Me.m_iId
    End Function

    Public Sub SetId(ByVal Value As Integer)
        Me.m_iId = Value
    End Sub

    Public Function GetScheduleMode() As String
        Return Me.m_sScheduleMode
    End Function

    Public Sub SetScheduleMode(ByVal Value As String)
        Me.m_sScheduleMode = Value
    End Sub

    Public Function GetScheduleType() As Integer
        Return Me.m_iScheduleType
    End Function

    Public Sub SetScheduleType(ByVal Value As Integer)
        Me.m_iScheduleType = Value
    End Sub

    Public Function GetScheduleTime() As DateTime
        Return Me.m_dScheduleTime
    End Function

    Public Sub SetScheduleTime(ByVal Value As System.DateTime)
        Me.m_dScheduleTime = Value
    End Sub

    Public Function GetScheduleDay() As Integer
        Return Me.m_iScheduleDay
    End Function

    Public Sub SetScheduleDay(ByVal Value As Integer)
        Me.m_iScheduleDay = Value
    End Sub

    Public Function GetWeekDays() As String
        Return Me.m_sWeekDays
    End Function

    Public Sub SetWeekDays(ByVal Value As String)
        Me.m_sWeekDays = Value
    End Sub

    Public Function GetMonthDay() As Integer
        Return Me.m_iMonthDay
    End Function

    Public Sub SetMonthDay(ByVal Value As Integer)
        Me.m_iMonthDay = Value
    End Sub

    Public Function GetQueryLeft() As String
        Return Me.m_sQueryLeft
    End Function

    Public Sub SetQueryLeft(ByVal Value As String)
        Me.m_sQueryLeft = Value
    End Sub

    Public Function GetStatus() As Integer
        Return Me.m_iStatus
    End Function

    Public Sub SetStatus(ByVal Value As Integer)
        Me.m_iStatus = Value
    End Sub

End Class

#End Region

#Region "Settings Record"

''' <summary>
''' Nine fields, each with a plain getter and setter and no validation.
''' </summary>
Friend NotInheritable Class SettingsRecord

    Private m_bIsActive As Boolean
    Private m_bIsVisible As Boolean
    Private m_bIsLocked As Boolean
    Private m_sTitle As String
    Private m_bIsPinned As Boolean
    Private m_bIsArchived As Boolean
    Private m_sNotes As String
    Private m_bIsDefault As Boolean
    Private m_sCode As String

    Public Function GetIsActive() As Boolean
        Return Me.m_bIsActive
    End Function

    Public Sub SetIsActive(ByVal Value As Boolean)
        Me.m_bIsActive = Value
    End Sub

    Public Function GetIsVisible() As Boolean
        Return Me.m_bIsVisible
    End Function

    Public Sub SetIsVisible(ByVal Value As Boolean)
        Me.m_bIsVisible = Value
    End Sub

    Public Function GetIsLocked() As Boolean
        Return Me.m_bIsLocked
    End Function

    Public Sub SetIsLocked(ByVal Value As Boolean)
        Me.m_bIsLocked = Value
    End Sub

    Public Function GetTitle() As String
        Return Me.m_sTitle
    End Function

    Public Sub SetTitle(ByVal Value As String)
        Me.m_sTitle = Value
    End Sub

    Public Function GetIsPinned() As Boolean
        Return Me.m_bIsPinned
    End Function

    Public Sub SetIsPinned(ByVal Value As Boolean)
        Me.m_bIsPinned = Value
    End Sub

    Public Function GetIsArchived() As Boolean
        Return Me.m_bIsArchived
    End Function

    Public Sub SetIsArchived(ByVal Value As Boolean)
        Me.m_bIsArchived = Value
    End Sub

    Public Function GetNotes() As String
        Return Me.m_sNotes
    End Function

    Public Sub SetNotes(ByVal Value As String)
        Me.m_sNotes = Value
    End Sub

    Public Function GetIsDefault() As Boolean
        Return Me.m_bIsDefault
    End Function

    Public Sub SetIsDefault(ByVal Value As Boolean)
        Me.m_bIsDefault = Value
    End Sub

    Public Function GetCode() As String
        Return Me.m_sCode
    End Function

    Public Sub SetCode(ByVal Value As String)
        Me.m_sCode = Value
    End Sub

End Class

#End Region
