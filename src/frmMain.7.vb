Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits Form


#Region "Outbox Msg and Template Msg"
    Private Sub LoadCallLog()
        Try
            Dim strTemp As String = String.Empty
            ContactList.Items.Clear()
            ' ListView.Clear also removes the columns, which is why they are added again right
            ' after.
            GetSecondListView().Clear()
            GetSecondListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213254)), 330, HorizontalAlignment.Left)
            GetSecondListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213270)), 100, HorizontalAlignment.Left)
            ' The size is reset before ReportItems is cleared, for the same reason as in the other
            ' loaders.
            GetSecondListView().VirtualListSize = 0
            ReportItems.Clear()
            Dim Conn As New SessionHolder
            Dim ClsTempContDetail As OleDbDataReader = Conn.GetTemplateDetailList
            If ClsTempContDetail.HasRows Then
                While ClsTempContDetail.Read
                    ' ContactList gets column 1 in the same order as ReportItems, so index i
                    ' refers to the same row in both.
                    ContactList.Items.Add(ClsTempContDetail(1))
                    ' One extra count query runs per row, keyed by column 0 converted to Integer.
                    ' The result becomes the third field of the entry.
                    Dim tempCount As Long = Conn.PBCContactDetailCount(CInt(ClsTempContDetail(0)))
                    ReportItems.Add(New CallLogEntry(CStr(ClsTempContDetail(0)), CStr(ClsTempContDetail(1)), tempCount.ToString))
                    strTemp = String.Empty
                End While
            End If
            ClsTempContDetail.Close()
            GetSecondListView().VirtualListSize = ReportItems.Count
            ' With no rows, Items(Count - 1) would ask for index -1, so selection is skipped.
            ' TopItem brings the last row into view first, then that row is selected.
            If GetSecondListView().Items.Count > 0 Then
                GetSecondListView().SelectedIndices.Clear()
                GetSecondListView().TopItem = GetSecondListView().Items(GetSecondListView().Items.Count - 1)
                GetSecondListView().Items(GetSecondListView().Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            ' Errors are only logged. If a read fails part way, VirtualListSize is still 0 and the
            ' backing list holds the rows read so far.
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub LoadScheduledMessages()
        Try
            ArchiveView.Clear()
            ArchiveView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213282)), 100, HorizontalAlignment.Left)
            ArchiveView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211279)), 100, HorizontalAlignment.Left)
            ArchiveView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211294)), 100, HorizontalAlignment.Left)
            ArchiveView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 100, HorizontalAlignment.Left)
            ArchiveView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198659)), 130, HorizontalAlignment.Left)
            ArchiveView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211311)), 70, HorizontalAlignment.Left)
            ArchiveView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198688)), 60, HorizontalAlignment.Left)
            ArchiveView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198721)), 100, HorizontalAlignment.Left)
            ' The size drops to 0 before SentItems is cleared, so the virtual view is not asked
            ' for a row the emptied list no longer holds. The real count is set only after the
            ' reader is fully read.
            ArchiveView.VirtualListSize = 0
            SentItems.Clear()
            Dim Conn As New ArticleService
            Dim tmpData As OleDbDataReader = Conn.ListArticles
            If tmpData.HasRows Then
                While tmpData.Read
                    Dim UsedPort As String = If(CBool(tmpData(7)), StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))
                    Dim NotifyReport As String = If(CBool(tmpData(7)), StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))
                    Dim encoding As String
                    ' Codes 7, 8 and 16 each map to their own label. Every other value gets the
                    ' fallback label.
                    If tmpData(5) = 7 Then
                        encoding = StringResolver.ResolveString(1411211337)
                    ElseIf tmpData(5) = 8 Then
                        encoding = StringResolver.ResolveString(1411211359)
                    ElseIf tmpData(5) = 16 Then
                        encoding = StringResolver.ResolveString(1411211347)
                    Else
                        encoding = StringResolver.ResolveString(1411211361)
                    End If
                    SentItems.Add(New DetailRow(CStr(tmpData(0)), CStr(tmpData(1)), CStr(tmpData(2)), CStr(tmpData(3)), CStr(tmpData(4)), CStr(tmpData(6)), encoding, UsedPort, NotifyReport))
                End While
            End If
            tmpData.Close()
            ArchiveView.VirtualListSize = SentItems.Count
            If ArchiveView.Items.Count > 0 Then
                ArchiveView.SelectedIndices.Clear()
                ArchiveView.TopItem = ArchiveView.Items(ArchiveView.Items.Count - 1)
                ArchiveView.Items(ArchiveView.Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Load ContactList and PBC Contacts"

    ''' <summary>
    ''' GroupName takes precedence over index. A non-empty name reloads that group from scratch, and
    ''' index 0 reloads everything. Any other index appends its rows to MessageItems without
    ''' clearing the columns or the existing rows.
    ''' </summary>
    Private Sub LoadSmsList(ByVal index As Integer, ByVal GroupName As String)
        ' This is created outside the Try, so a constructor failure reaches the caller instead of
        ' the log.
        Dim Conn As New MessageRepositoryHolder
        Try
            Dim PBCData As OleDbDataReader
            Dim strText As String
            If GroupName.Length > 0 Then
                PBCData = Conn.GetPhoneBookContactList(GroupName)

                GetFirstListView().Clear()
                GetFirstListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213095)), 140, HorizontalAlignment.Left)
                GetFirstListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 450, HorizontalAlignment.Left)
                GetFirstListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211382)), 150, HorizontalAlignment.Left)
                GetFirstListView().VirtualListSize = 0
                MessageItems.Clear()
            Else
                If index = 0 Then
                    PBCData = Conn.GetPhoneBookContactList(0)

                    GetFirstListView().Clear()
                    GetFirstListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213095)), 140, HorizontalAlignment.Left)
                    GetFirstListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 450, HorizontalAlignment.Left)
                    GetFirstListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211382)), 150, HorizontalAlignment.Left)
                    GetFirstListView().VirtualListSize = 0
                    MessageItems.Clear()
                Else
                    PBCData = Conn.GetPhoneBookContactList(index)
                End If
            End If
            If PBCData.HasRows Then
                While PBCData.Read
                    ' DBNull.ToString gives an empty string, so a null or empty value here falls
                    ' back to column 1.
                    If PBCData(StringResolver.ResolveString(1411211395)).ToString = String.Empty Then
                        strText = PBCData(1).ToString
                    Else
                        strText = PBCData(StringResolver.ResolveString(1411211395)).ToString
                    End If
                    ' Rows with column 4 false are drawn bold and the others regular. A null value
                    ' makes CBool throw, which ends the load at that row.
                    MessageItems.Add(New GroupEntry(CStr(PBCData(0)), strText, PBCData(2).ToString, CStr(PBCData(3)), If(CBool(PBCData(4)), FontStyle.Regular, FontStyle.Bold)))
                End While
            End If
            PBCData.Close()
            GetFirstListView().VirtualListSize = MessageItems.Count
            If GroupName.Length > 0 Or index = 0 Then
                If GetFirstListView().Items.Count > 0 Then
                    GetFirstListView().SelectedIndices.Clear()
                    GetFirstListView().TopItem = GetFirstListView().Items(GetFirstListView().Items.Count - 1)
                    GetFirstListView().Items(GetFirstListView().Items.Count - 1).Selected = True
                End If
            Else
                ' In the append branch the last row is only scrolled into view, not selected, so
                ' the current selection survives.
                GetFirstListView().TopItem = GetFirstListView().Items(GetFirstListView().Items.Count - 1)
                If FolderTree.SelectedNode.Text = StringResolver.ResolveString(1411212886) Then
                    StatusLabel.Text = StringResolver.ResolveString(1411211412) & MessageItems.Count.ToString & StringResolver.ResolveString(1411212469)
                End If
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' index 0 clears the view and reloads it, while any other index appends to _contacts.
    ''' GroupName plays no part in the query.
    ''' </summary>
    Private Sub LoadContacts(ByVal index As Integer, ByVal GroupName As String)
        Try
            Dim Conn As New DatabaseGateway
            Dim ContactInfoData As OleDbDataReader
            Dim strText As String
            If index = 0 Then
                ContactInfoData = Conn.ReadById(0)
                ListView3.Clear()
                ' These headers take the resolved strings as they are, without the Resources2
                ' lookup the other lists use.
                ListView3.Columns.Add(StringResolver.ResolveString(1411211434), 140, HorizontalAlignment.Left)
                ListView3.Columns.Add(StringResolver.ResolveString(1411211449), 150, HorizontalAlignment.Left)
                ListView3.VirtualListSize = 0
                _contacts.Clear()
            Else
                ContactInfoData = Conn.ReadById(index)
            End If
            If ContactInfoData.HasRows Then
                While ContactInfoData.Read
                    If ContactInfoData(StringResolver.ResolveString(1411211395)).ToString = String.Empty Then
                        strText = ContactInfoData(1).ToString
                    Else
                        strText = ContactInfoData(StringResolver.ResolveString(1411211395)).ToString
                    End If
                    _contacts.Add(New ContactRecord2(CStr(ContactInfoData(0)), strText, ContactInfoData(2).ToString))
                End While
            End If
            ContactInfoData.Close()
            ListView3.VirtualListSize = _contacts.Count
            ' GroupName only decides whether the last row is reselected or just scrolled into
            ' view.
            If GroupName.Length > 0 Or index = 0 Then
                If ListView3.Items.Count > 0 Then
                    ListView3.SelectedIndices.Clear()
                    ListView3.TopItem = ListView3.Items(ListView3.Items.Count - 1)
                    ListView3.Items(ListView3.Items.Count - 1).Selected = True
                End If
            Else
                ListView3.TopItem = ListView3.Items(ListView3.Items.Count - 1)
                If FolderTree.SelectedNode.Text = StringResolver.ResolveString(1411213149) Then
                    StatusLabel.Text = StringResolver.ResolveString(1411211412) & _contacts.Count.ToString & StringResolver.ResolveString(1411212469)
                End If
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Load Inbox Msg List"

    ''' <summary>
    ''' Rows come from LoadItemById(1) and go to DraftItems as ArchiveItem, shown in the fourth list
    ''' view.
    ''' </summary>
    Private Sub LoadInboxMessages()
        Try
            Dim Conn As ItemManager
            Dim ContactInfoData As OleDbDataReader
            Dim strText, strContent, strStatus, strRead, strType As String

            GetFourthListView().Clear()
            GetFourthListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213282)), 100, HorizontalAlignment.Left)
            GetFourthListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198605)), 100, HorizontalAlignment.Left)
            GetFourthListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 185, HorizontalAlignment.Left)
            GetFourthListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212415)), 60, HorizontalAlignment.Left)
            GetFourthListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198659)), 140, HorizontalAlignment.Left)
            GetFourthListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411196996)), 140, HorizontalAlignment.Left)
            GetFourthListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211311)), 70, HorizontalAlignment.Left)
            GetFourthListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198688)), 60, HorizontalAlignment.Left)
            GetFourthListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198721)), 100, HorizontalAlignment.Left)
            GetFourthListView().VirtualListSize = 0
            DraftItems.Clear()

            Conn = New ItemManager
            ContactInfoData = Conn.LoadItemById(1)
            If ContactInfoData.HasRows Then
                While ContactInfoData.Read
                    If ContactInfoData(StringResolver.ResolveString(1411211395)).ToString = String.Empty Then
                        ' CStr on a null column 2 throws, so a row with neither a name nor column
                        ' 2 ends the load there.
                        strText = CStr(ContactInfoData(2))
                    Else
                        strText = ContactInfoData(StringResolver.ResolveString(1411211395)).ToString
                    End If
                    ' Only rows with code 32 get the resolved string and column 13 appended. For
                    ' example, column 3 "Hi" becomes "Hi", then the resolved string, then column
                    ' 13's value. Code 32 still gets the fallback status label below.
                    strContent = ContactInfoData(3).ToString & If(ContactInfoData(4) = 32, StringResolver.ResolveString(1411211461) & ContactInfoData(13), String.Empty)
                    If ContactInfoData(4) = 7 Then
                        strStatus = StringResolver.ResolveString(1411211337)
                    ElseIf ContactInfoData(4) = 8 Then
                        strStatus = StringResolver.ResolveString(1411211359)
                    ElseIf ContactInfoData(4) = 16 Then
                        strStatus = StringResolver.ResolveString(1411211347)
                    Else
                        strStatus = StringResolver.ResolveString(1411211361)
                    End If
                    ' Columns 9 and 10 become the same pair of labels used by the scheduled list.
                    strRead = If(CBool(ContactInfoData(9)), StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))
                    strType = If(CBool(ContactInfoData(10)), StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))

                    DraftItems.Add(New ArchiveItem(CStr(ContactInfoData(0)), CStr(ContactInfoData(1)), strText, strContent, _
                    ContactInfoData(11).ToString, CStr(ContactInfoData(5)), ContactInfoData(6).ToString, strStatus, strRead, strType))
                End While
            End If
            ContactInfoData.Close()
            GetFourthListView().VirtualListSize = DraftItems.Count
            If GetFourthListView().Items.Count > 0 Then
                GetFourthListView().SelectedIndices.Clear()
                GetFourthListView().TopItem = GetFourthListView().Items(GetFourthListView().Items.Count - 1)
                GetFourthListView().Items(GetFourthListView().Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Load Sent item List"

    ''' <summary>
    ''' Rows come from LoadItemById(0) and go to InboxItems as InboxMessage, shown in the third list
    ''' view. Unlike the fourth view, it carries column 12 and leaves out columns 6 and 11.
    ''' </summary>
    Private Sub LoadSentMessages()
        Try
            Dim Conn As ItemManager
            Dim ContactInfoData As OleDbDataReader
            Dim strText, strContent, strStatus, strRead, strType, strGroup As String

            GetThirdListView().Clear()
            GetThirdListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213282)), 100, HorizontalAlignment.Left)
            GetThirdListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198605)), 100, HorizontalAlignment.Left)
            GetThirdListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 175, HorizontalAlignment.Left)
            GetThirdListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198659)), 140, HorizontalAlignment.Left)
            GetThirdListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211311)), 70, HorizontalAlignment.Left)
            GetThirdListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198688)), 60, HorizontalAlignment.Left)
            GetThirdListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198721)), 100, HorizontalAlignment.Left)
            GetThirdListView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211484)), 140, HorizontalAlignment.Left)
            GetThirdListView().VirtualListSize = 0
            InboxItems.Clear()

            Conn = New ItemManager
            ContactInfoData = Conn.LoadItemById(0)
            If ContactInfoData.HasRows Then
                While ContactInfoData.Read
                    If ContactInfoData(StringResolver.ResolveString(1411211395)).ToString = String.Empty Then
                        strText = CStr(ContactInfoData(2))
                    Else
                        strText = ContactInfoData(StringResolver.ResolveString(1411211395)).ToString
                    End If
                    strContent = ContactInfoData(3) & If(ContactInfoData(4) = 32, StringResolver.ResolveString(1411211461) & ContactInfoData(13), String.Empty)
                    If ContactInfoData(4) = 7 Then
                        strStatus = StringResolver.ResolveString(1411211337)
                    ElseIf ContactInfoData(4) = 8 Then
                        strStatus = StringResolver.ResolveString(1411211359)
                    ElseIf ContactInfoData(4) = 16 Then
                        strStatus = StringResolver.ResolveString(1411211347)
                    Else
                        strStatus = StringResolver.ResolveString(1411211361)
                    End If
                    strRead = If(CBool(ContactInfoData(9)), StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))
                    strType = If(CBool(ContactInfoData(10)), StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))
                    strGroup = CStr(ContactInfoData(12))
                    InboxItems.Add(New InboxMessage(CStr(ContactInfoData(0)), CStr(ContactInfoData(1)), strText, strContent, _
                    CStr(ContactInfoData(5)), strStatus, strRead, strType, strGroup))
                End While
            End If
            ContactInfoData.Close()
            GetThirdListView().VirtualListSize = InboxItems.Count
            If GetThirdListView().Items.Count > 0 Then
                GetThirdListView().SelectedIndices.Clear()
                GetThirdListView().TopItem = GetThirdListView().Items(GetThirdListView().Items.Count - 1)
                GetThirdListView().Items(GetThirdListView().Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

End Class
