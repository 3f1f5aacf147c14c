#Region "Import Row"

Friend NotInheritable Class ImportRow

    Private m_iId As Integer
    Private m_sCode As String
    Private m_sName As String
    Private m_sValue As String
    Private m_sNote As String

End Class

#End Region

#Region "Cache Tag"

Friend NotInheritable Class CacheTag

End Class

#End Region

#Region "Error Info"

Friend NotInheritable Class ErrorInfo

    Private m_iCode As Integer
    Private m_sMessage As String

End Class

#End Region

#Region "Session"

Friend NotInheritable Class Session

End Class

#End Region

#Region "Message"

Friend NotInheritable Class Message2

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
        If Value.Length = 0 And Me.GetSummary().Length = 0 Then
            Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411196134)))
        End If
        Me.m_sContent = Value
    End Sub

    Public Function GetUrl() As String
        Return Me.m_sUrl
    End Function

    Public Sub SetUrl(ByVal Value As String)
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

Friend NotInheritable Class Registration

    Private m_iId As Integer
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

    Public Sub SetUserName(ByVal Value As String)
        If Value.Length = 0 Then
            Throw New DataAccessException(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411199191)))
        End If
        Me.m_sUserName = Value
    End Sub

    Public Function GetDisplayName() As String
        Return Me.m_sDisplayName
    End Function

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
