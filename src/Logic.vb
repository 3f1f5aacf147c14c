#Region "Holders"

Friend NotInheritable Class CacheHolder

    Private m_pTag As CacheTag
    Private m_iMode As Integer

    Sub New()
        Me.m_pTag = New CacheTag
    End Sub

End Class

Friend NotInheritable Class SessionHolder

    Private m_pSession As Session
    Private m_iMode As Integer

    Sub New()
        Me.m_pSession = New Session
    End Sub

End Class

Friend NotInheritable Class MessageRepositoryHolder

    Private m_pAccess As MessageRepository
    Private m_iMode As Integer

    Sub New()
        Me.m_pAccess = New MessageRepository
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

    Private m_pAccess As ProfileCommands
    Private m_iSaveMode As Integer

    Sub New()
        Me.m_pAccess = New ProfileCommands
    End Sub

#Region "Method"

    Public Sub SaveRegistration(ByRef p_sender As Registration)
        Try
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
            Me.m_pAccess.UpdateProfileDetails(p_sender, p_id)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Sub DeleteRegistrationsByKey(ByRef p_key As String)
        Try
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
