#Region "Message Access"

Friend NotInheritable Class MessageRepository

    Public Sub InsertMessage(ByRef p_sender As Message2)
        Try
            Dim parameters(1) As OleDb.OleDbParameter
            parameters(0) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411200374), p_sender.GetIsPublished())
            parameters(1) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411202297), OleDb.OleDbType.Integer)
            parameters(1).SourceColumn = StringResolver.ResolveString(1411202291)
            parameters(1).Value = p_sender.GetId()
            AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411200390), parameters)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Public Function FillMessages(ByRef p_data As DataSet) As Object
        Try
            Return AppHelper.Database.UpdateDataSet(StringResolver.ResolveString(1411200456), StringResolver.ResolveString(1411200495), p_data)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub DeleteMessage(ByRef p_sender As Message2)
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

    Public Function LoadMessageSet() As DataSet
        Try
            Return AppHelper.Database.FillDataSet(StringResolver.ResolveString(1411200456), StringResolver.ResolveString(1411200495), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function ReadAllMessages() As OleDb.OleDbDataReader
        Try
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411200456), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function SearchMessagesByPattern(ByRef p_pattern As String, ByVal p_flag As Boolean) As OleDb.OleDbDataReader
        Try
            Return AppHelper.Database.ExecuteReader(CStr(StringResolver.ResolveString(1411200996) & IIf(p_flag, StringResolver.ResolveString(1411199027), String.Empty) & StringResolver.ResolveString(1411199066) & Replace(p_pattern, "'", "''") & StringResolver.ResolveString(1411199080)), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountMessages() As Integer
        Try
            Return AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411199091), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function CountPendingMessages() As Integer
        Try
            Return AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411199162), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region

#Region "Article Access"

Friend NotInheritable Class ArticleRepository

    Public Sub InsertArticle(ByRef p_sender As Article)
        Try
            Dim parameters(7) As OleDb.OleDbParameter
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
            parameters(5) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411198646), OleDb.OleDbType.Date)
            parameters(5).SourceColumn = StringResolver.ResolveString(1411198659)
            parameters(5).Value = p_sender.GetPublishedOn()
            parameters(6) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411198701), OleDb.OleDbType.Boolean)
            parameters(6).SourceColumn = StringResolver.ResolveString(1411198688)
            parameters(6).Value = p_sender.GetIsFeatured()
            parameters(7) = New OleDb.OleDbParameter(StringResolver.ResolveString(1411198708), OleDb.OleDbType.Boolean)
            parameters(7).SourceColumn = StringResolver.ResolveString(1411198721)
            parameters(7).Value = p_sender.GetIsHidden()
            If AppHelper.Database.ExecuteNonQuery(StringResolver.ResolveString(1411196185), parameters) = 1 Then
                p_sender.SetId(AppHelper.Database.ExecuteScalar(Of Integer)(StringResolver.ResolveString(1411202257), New OleDb.OleDbParameter() {}))
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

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

Friend NotInheritable Class UserProfileRepository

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

    Public Function ListProfiles() As OleDb.OleDbDataReader
        Try
            Return AppHelper.Database.ExecuteReader(StringResolver.ResolveString(1411199757), New OleDb.OleDbParameter() {})
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class

#End Region
