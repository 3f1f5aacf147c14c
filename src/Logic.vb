#Region "Contact, Group and Message Bll"

''' <summary>
''' Sits between callers and the repositories. Each service creates its own repository in New and
''' forwards calls to it, and rethrows whatever the repository throws. Several services keep an
''' integer mode: 0 means insert, and any other value means update (or, for registrations, the
''' extended insert). For messages and registrations, mode 0 also makes some writes return without
''' doing anything. The mode is plain instance state and a new instance starts at 0, so a caller
''' must set it on the same instance before the call it governs.
''' </summary>
Friend NotInheritable Class ContactService

    Private m_pContacts As ContactRepository
    ''' <summary>
    ''' 0 selects insert and any other value update. The Active property and SetMode both write this
    ''' field.
    ''' </summary>
    Private m_iMode As Integer

    Sub New()
        Me.m_pContacts = New ContactRepository
    End Sub

    Public Property Active() As Integer
        Get
            Return Me.m_iMode
        End Get
        Set(ByVal Value As Integer)
            Me.m_iMode = Value
        End Set
    End Property

    Public Sub SetMode(ByVal Value As Integer)
        Me.m_iMode = Value
    End Sub

    Public Sub AddContact(ByRef p_sender As ContactRecord)
        Try
            ' The uniqueness check runs first, so a duplicate number throws before any write. In
            ' mode 0 the new id is stored in p_sender; otherwise p_sender.Id selects the row to
            ' update.
            If Me.m_iMode = 0 Then
                Me.m_pContacts.EnsureContactUnique(p_sender, False)
                Me.m_pContacts.InsertContact(p_sender)
            Else
                Me.m_pContacts.EnsureContactUnique(p_sender, True)
                Me.m_pContacts.UpdateContact(p_sender)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function ContainsContact(ByRef p_sender As ContactRecord) As Boolean
        Try
            ' True when at least one contact has both this name and this number.
            Return Me.m_pContacts.CountContact(p_sender) > 0
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub DeleteContact(ByRef p_sender As ContactRecord)
        Try
            Me.m_pContacts.DeleteContact(p_sender)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub AddSent(ByVal p_number As String)
        Try
            ' p_number is ByVal here and passed on ByRef; the repository does not change it.
            Me.m_pContacts.AddSent(p_number)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class

Friend NotInheritable Class GroupService

    Private m_pGroups As GroupRepository
    Private m_iMode As Integer

    Sub New()
        Me.m_pGroups = New GroupRepository
    End Sub

    Public Sub AddMember(ByVal p_group As String, ByVal p_contactId As Integer)
        Try
            ' A contact with no group name joins none.
            If p_group.Length = 0 Then
                Exit Sub
            End If
            Me.m_pGroups.InsertMember(p_group, p_contactId)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteGroup(ByRef p_sender As GroupRecord)
        Try
            Me.m_pGroups.DeleteGroup(p_sender)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function ReadGroups() As OleDb.OleDbDataReader
        Try
            Return Me.m_pGroups.ReadGroups()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountMembers(ByVal p_groupId As Integer) As Integer
        Try
            Return Me.m_pGroups.CountMembers(p_groupId)
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

''' <summary>
''' Forwards every call to MessageRepository; its mode affects only FillMessages.
''' </summary>
Friend NotInheritable Class MessageRepositoryHolder

    Private m_pAccess As MessageRepository
    Private m_iMode As Integer

    Sub New()
        Me.m_pAccess = New MessageRepository
    End Sub

    Public Sub DeleteMessage(ByRef p_sender As MessageRecord)
        Try
            Me.m_pAccess.DeleteMessage(p_sender)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs MessageRepository.SearchMessages. The overload that takes an Integer runs FindMessage
    ''' instead, where an id of 0 selects the parameterless query.
    ''' </summary>
    Public Function GetPhoneBookContactList(ByRef p_text As String) As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.SearchMessages(p_text)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetPhoneBookContactList(ByRef p_id As Integer) As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.FindMessage(p_id)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadMessages(ByRef p_pattern As String, ByVal p_flag As Boolean) As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.SearchMessagesByPattern(p_pattern, p_flag)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ' The unread messages.
    Public Function GetCount() As Integer
        Try
            Return Me.m_pAccess.CountPendingMessages()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountMessages() As Integer
        Try
            Return Me.m_pAccess.CountMessages()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function LoadMessageSet() As DataSet
        Try
            Return Me.m_pAccess.LoadMessageSet()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub SetMode(ByVal Value As Integer)
        Me.m_iMode = Value
    End Sub

    Public Sub FillMessages(ByRef p_data As DataSet)
        Try
            ' With mode 0, the default, changes in p_data are not written back and no error is
            ' raised. A nonzero mode must be set first.
            If Me.m_iMode = 0 Then
                Exit Sub
            End If
            Me.m_pAccess.FillMessages(p_data)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class

#End Region

#Region "Article Bll"

Friend NotInheritable Class ArticleService

    Private m_pAccess As ArticleRepository

    Sub New()
        Me.m_pAccess = New ArticleRepository
    End Sub

#Region "Method"

    ''' <summary>
    ''' Always inserts; this service has no update path.
    ''' </summary>
    Public Sub SaveArticle(ByRef p_sender As Article)
        Try
            Me.m_pAccess.InsertArticle(p_sender)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteArticle(ByRef p_sender As Article)
        Try
            Me.m_pAccess.DeleteArticle(p_sender)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function ListArticles() As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.ListArticles()
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class

#End Region

#Region "User Profile Bll"

Friend NotInheritable Class UserProfileService

    Private m_pAccess As UserProfileRepository
    Private m_iSaveMode As Integer

    Sub New()
        Me.m_pAccess = New UserProfileRepository
    End Sub

#Region "Method"

    Public Sub SaveProfile(ByRef p_sender As UserProfile)
        Try
            ' Mode 0 checks and then inserts, and any other value checks and then updates. In both
            ' cases the uniqueness check runs before the write.
            If Me.m_iSaveMode = 0 Then
                Me.m_pAccess.EnsureProfileUnique(p_sender, False)
                Me.m_pAccess.InsertProfile(p_sender)
            Else
                Me.m_pAccess.EnsureProfileUnique(p_sender, True)
                Me.m_pAccess.UpdateProfile(p_sender)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteProfile(ByRef p_sender As UserProfile)
        Try
            Me.m_pAccess.RemoveProfile(p_sender)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function GetSaveMode() As Integer
        Return Me.m_iSaveMode
    End Function

    Public Sub SetSaveMode(ByVal Value As Integer)
        Me.m_iSaveMode = Value
    End Sub

    Public Function GetProfiles() As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.ListProfiles()
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class

#End Region

#Region "Registration Bll"

Friend NotInheritable Class RegistrationService

    Private m_pAccess As RegistrationRepository
    Private m_iSaveMode As Integer

    Sub New()
        Me.m_pAccess = New RegistrationRepository
    End Sub

#Region "Method"

    Public Sub SaveRegistration(ByRef p_sender As Registration)
        Try
            ' Mode 0 does the seven-field insert and any other value the seventeen-field one. Both
            ' store the new id in p_sender.
            If Me.m_iSaveMode = 0 Then
                Me.m_pAccess.InsertProfile(p_sender)
            Else
                Me.m_pAccess.InsertProfileExtended(p_sender)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteRegistration(ByRef p_id As Integer)
        Try
            ' With save mode 0, this delete, PurgeRegistrations and SaveRegistrationWithId all
            ' return without touching the table.
            If Me.GetSaveMode() = 0 Then
                Exit Sub
            End If
            Me.m_pAccess.DeleteProfileById(p_id)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub PurgeRegistrations()
        Try
            If Me.GetSaveMode() = 0 Then
                Exit Sub
            End If
            Me.m_pAccess.DeleteAllProfiles()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub SaveRegistrationWithId(ByRef p_sender As Registration, ByRef p_id As Integer)
        Try
            If Me.GetSaveMode() = 0 Then
                Exit Sub
            End If
            ' p_id becomes the RuleID that the update matches and the insert writes.
            Me.m_pAccess.UpdateProfileDetails(p_sender, p_id)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteRegistrationsByKey(ByRef p_key As String)
        Try
            ' Not gated by the save mode, unlike the other deletes.
            Me.m_pAccess.DeleteProfilesByList(p_key)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function GetSaveMode() As Integer
        Return Me.m_iSaveMode
    End Function

    Public Sub SetSaveMode(ByVal Value As Integer)
        Me.m_iSaveMode = Value
    End Sub

    Public Function ListRegistrationsFiltered(ByRef p_flag1 As Boolean, ByRef p_flag2 As Boolean) As OleDb.OleDbDataReader
        Try
            ' p_flag1 is matched against IsActive, and p_flag2 picks RuleID 1 rather than 0.
            Return Me.m_pAccess.ReadProfilesByFlags(p_flag1, p_flag2)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function SearchRegistrations(ByRef p_name As String) As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.ReadProfileByName(p_name)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ListRegistrationsByFlag(ByRef p_flag As Boolean) As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.ReadProfilesByFlag(p_flag)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ListRegistrations() As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.ReadAllProfiles()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountRegistrations() As Integer
        Try
            Return Me.m_pAccess.CountProfiles()
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class

#End Region

#Region "Item Bll"

Friend NotInheritable Class ItemManager

    Private m_pAccess As PageRepository
    Private m_iMode As Integer

    Sub New()
        Me.m_pAccess = New PageRepository
    End Sub

    Public Sub SetMode(ByVal Value As Integer)
        Me.m_iMode = Value
    End Sub

    Public Sub SaveItem(ByRef p_sender As PageRecord)
        Try
            ' Mode 0 inserts the page record and any other value updates it; delete and load
            ' ignore the mode.
            If Me.m_iMode = 0 Then
                Me.m_pAccess.InsertPage(p_sender)
            Else
                Me.m_pAccess.UpdatePage(p_sender)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteItem(ByRef p_sender As PageRecord)
        Try
            Me.m_pAccess.DeletePage(p_sender)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function LoadItemById(ByVal p_id As Integer) As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.ReadPageById(p_id)
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region

#Region "Schedule Bll"

Friend NotInheritable Class ScheduleService

    Private m_pAccess As ScheduleRepository
    Private m_iMode As Integer

    Sub New()
        Me.m_pAccess = New ScheduleRepository
    End Sub

    Public Sub SetMode(ByVal Value As Integer)
        Me.m_iMode = Value
    End Sub

    Public Sub SaveEntry(ByRef p_sender As ScheduleRecord)
        Try
            ' Mode 0 inserts and stores the new id on the record. Other values update by the
            ' record's id and leave QueryLeft and Status as stored.
            If Me.m_iMode = 0 Then
                Me.m_pAccess.InsertEntry(p_sender)
            Else
                Me.m_pAccess.UpdateEntry(p_sender)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteEntry(ByRef p_sender As ScheduleRecord)
        Try
            Me.m_pAccess.DeleteEntry(p_sender)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function LoadEntryById(ByVal p_id As Integer) As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.ReadEntryById(p_id)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function LoadDailySummary() As OleDb.OleDbDataReader
        Try
            ' Today's due entries, ordered by time of day.
            Return Me.m_pAccess.ReadDailySummary()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function LoadAllEntries() As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.ReadAllEntries()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region

#Region "Address Book Queries"

Friend NotInheritable Class ContactQuery

    Private m_pAccess As ContactRepository

    Sub New()
        Me.m_pAccess = New ContactRepository
    End Sub

    Public Function GetContacts(ByVal p_filter As String, ByVal p_mode As Integer) As OleDb.OleDbDataReader
        Try
            ' p_mode 0 returns every contact; other values filter names and mobiles by p_filter.
            Return Me.m_pAccess.ReadContacts(p_filter, p_mode)
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

Friend NotInheritable Class InboxQuery

    Private m_pAccess As MessageRepository
    Private m_pGroups As GroupRepository

    Sub New()
        Me.m_pAccess = New MessageRepository
        Me.m_pGroups = New GroupRepository
    End Sub

    ''' <summary>
    ''' Returns the same parameterless resolved query that LoadMessageSet fills with, but as a
    ''' reader.
    ''' </summary>
    Public Function ReadSMSFolder() As OleDb.OleDbDataReader
        Try
            Return Me.m_pAccess.ReadAllMessages()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetGroupCount() As Integer
        Try
            Return Me.m_pGroups.CountGroups()
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region
