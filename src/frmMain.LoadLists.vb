Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits Form


#Region "Outbox Msg and Template Msg"
    Private Sub LoadGroups()
        Try
            groupListBox.Items.Clear()
            groupListView.Columns.Clear()
            groupListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213254)), 330, HorizontalAlignment.Left)
            groupListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213270)), 100, HorizontalAlignment.Left)
            ' The size is reset before GroupItems is cleared, for the same reason as in the other
            ' loaders.
            groupListView.VirtualListSize = 0
            GroupItems.Clear()
            Dim Conn As New GroupService
            Dim ClsTempContDetail As OleDbDataReader = Conn.ReadGroups
            If ClsTempContDetail.HasRows Then
                While ClsTempContDetail.Read
                    ' groupListBox gets column 1 in the same order as GroupItems, so index i
                    ' refers to the same row in both.
                    groupListBox.Items.Add(ClsTempContDetail(1))
                    ' One extra count query runs per row, keyed by column 0 converted to Integer.
                    ' The result becomes the third field of the entry.
                    Dim tempCount As Long = Conn.CountMembers(CInt(ClsTempContDetail(0)))
                    GroupItems.Add(New GroupRow(CStr(ClsTempContDetail(0)), CStr(ClsTempContDetail(1)), tempCount.ToString))
                End While
            End If
            ClsTempContDetail.Close()
            groupListView.VirtualListSize = GroupItems.Count
            ' With no rows, Items(Count - 1) would ask for index -1, so selection is skipped.
            ' EnsureVisible brings the last row into view first, then that row is selected.
            If groupListView.Items.Count > 0 Then
                groupListView.SelectedIndices.Clear()
                groupListView.EnsureVisible(groupListView.Items.Count - 1)
                groupListView.Items(groupListView.Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            ' Errors are only logged. If a read fails part way, VirtualListSize is still 0 and the
            ' backing list holds the rows read so far.
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub LoadOutbox()
        Try
            outboxListView.Columns.Clear()
            outboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213282)), 100, HorizontalAlignment.Left)
            outboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211279)), 100, HorizontalAlignment.Left)
            outboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211294)), 100, HorizontalAlignment.Left)
            outboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 100, HorizontalAlignment.Left)
            outboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198659)), 130, HorizontalAlignment.Left)
            outboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211311)), 70, HorizontalAlignment.Left)
            outboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198688)), 60, HorizontalAlignment.Left)
            outboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198721)), 100, HorizontalAlignment.Left)
            ' The size drops to 0 before OutboxItems is cleared, so the virtual view is not asked
            ' for a row the emptied list no longer holds. The real count is set only after the
            ' reader is fully read.
            outboxListView.VirtualListSize = 0
            OutboxItems.Clear()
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
                    OutboxItems.Add(New OutboxRow(CStr(tmpData(0)), CStr(tmpData(1)), CStr(tmpData(2)), CStr(tmpData(3)), CStr(tmpData(4)), CStr(tmpData(6)), encoding, UsedPort, NotifyReport))
                End While
            End If
            tmpData.Close()
            outboxListView.VirtualListSize = OutboxItems.Count
            If outboxListView.Items.Count > 0 Then
                outboxListView.SelectedIndices.Clear()
                outboxListView.TopItem = outboxListView.Items(outboxListView.Items.Count - 1)
                outboxListView.Items(outboxListView.Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Load ContactList and PBC Contacts"

    ''' <summary>
    ''' GroupName takes precedence over index. A non-empty name reloads that group from scratch, and
    ''' index 0 reloads everything. Any other index appends its rows to InboxItems without
    ''' clearing the columns or the existing rows.
    ''' </summary>
    Private Sub LoadInbox(ByVal index As Integer, ByVal GroupName As String)
        ' This is created outside the Try, so a constructor failure reaches the caller instead of
        ' the log.
        Dim Conn As New MessageRepositoryHolder
        Try
            Dim PBCData As OleDbDataReader
            Dim strText As String
            If GroupName.Length > 0 Then
                PBCData = Conn.GetPhoneBookContactList(GroupName)

                inboxListView.Columns.Clear()
                inboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213095)), 140, HorizontalAlignment.Left)
                inboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 450, HorizontalAlignment.Left)
                inboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211382)), 150, HorizontalAlignment.Left)
                inboxListView.VirtualListSize = 0
                InboxItems.Clear()
            Else
                If index = 0 Then
                    PBCData = Conn.GetPhoneBookContactList(0)

                    inboxListView.Columns.Clear()
                    inboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213095)), 140, HorizontalAlignment.Left)
                    inboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 450, HorizontalAlignment.Left)
                    inboxListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211382)), 150, HorizontalAlignment.Left)
                    inboxListView.VirtualListSize = 0
                    InboxItems.Clear()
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
                    InboxItems.Add(New InboxRow(CStr(PBCData(0)), strText, PBCData(2).ToString, CStr(PBCData(3)), If(CBool(PBCData(4)), FontStyle.Regular, FontStyle.Bold)))
                End While
            End If
            PBCData.Close()
            inboxListView.VirtualListSize = InboxItems.Count
            If GroupName.Length > 0 Or index = 0 Then
                If inboxListView.Items.Count > 0 Then
                    inboxListView.SelectedIndices.Clear()
                    inboxListView.TopItem = inboxListView.Items(inboxListView.Items.Count - 1)
                    inboxListView.Items(inboxListView.Items.Count - 1).Selected = True
                End If
            Else
                ' In the append branch the last row is only scrolled into view, not selected, so
                ' the current selection survives.
                inboxListView.TopItem = inboxListView.Items(inboxListView.Items.Count - 1)
                If modeLabel.Tag = StringResolver.ResolveString(1411212886) Then
                    modeLabel.Text = StringResolver.ResolveString(1411211412) & InboxItems.Count.ToString & StringResolver.ResolveString(1411212469)
                End If
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' index 0 clears the view and reloads it, while any other index appends to MissedCallItems.
    ''' GroupName plays no part in the query.
    ''' </summary>
    Private Sub LoadMissedCalls(ByVal index As Integer, ByVal GroupName As String)
        Try
            Dim Conn As New DatabaseGateway
            Dim ContactInfoData As OleDbDataReader
            Dim strText As String
            If index = 0 Then
                ContactInfoData = Conn.ReadById(0)
                missCallListView.Columns.Clear()
                ' These headers take the resolved strings as they are, without the Resources2
                ' lookup the other lists use.
                missCallListView.Columns.Add(StringResolver.ResolveString(1411211434), 140, HorizontalAlignment.Left)
                missCallListView.Columns.Add(StringResolver.ResolveString(1411211449), 150, HorizontalAlignment.Left)
                missCallListView.VirtualListSize = 0
                MissedCallItems.Clear()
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
                    MissedCallItems.Add(New MissedCallRow(CStr(ContactInfoData(0)), strText, ContactInfoData(2).ToString))
                End While
            End If
            ContactInfoData.Close()
            missCallListView.VirtualListSize = MissedCallItems.Count
            ' GroupName only decides whether the last row is reselected or just scrolled into
            ' view.
            If GroupName.Length > 0 Or index = 0 Then
                If missCallListView.Items.Count > 0 Then
                    missCallListView.SelectedIndices.Clear()
                    missCallListView.TopItem = missCallListView.Items(missCallListView.Items.Count - 1)
                    missCallListView.Items(missCallListView.Items.Count - 1).Selected = True
                End If
            Else
                missCallListView.TopItem = missCallListView.Items(missCallListView.Items.Count - 1)
                If modeLabel.Tag = StringResolver.ResolveString(1411213149) Then
                    modeLabel.Text = StringResolver.ResolveString(1411211412) & MissedCallItems.Count.ToString & StringResolver.ResolveString(1411212469)
                End If
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Load Inbox Msg List"

    ''' <summary>
    ''' Rows come from LoadItemById(1) and go to SentItems as SentRow, shown in the fourth list
    ''' view.
    ''' </summary>
    Private Sub LoadSentMessages()
        Try
            Dim Conn As ItemManager
            Dim ContactInfoData As OleDbDataReader
            Dim strText, strContent, strStatus, strRead, strType As String

            sentListView.Columns.Clear()
            sentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213282)), 100, HorizontalAlignment.Left)
            sentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198605)), 100, HorizontalAlignment.Left)
            sentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 185, HorizontalAlignment.Left)
            sentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212415)), 60, HorizontalAlignment.Left)
            sentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198659)), 140, HorizontalAlignment.Left)
            sentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411196996)), 140, HorizontalAlignment.Left)
            sentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211311)), 70, HorizontalAlignment.Left)
            sentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198688)), 60, HorizontalAlignment.Left)
            sentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198721)), 100, HorizontalAlignment.Left)
            sentListView.VirtualListSize = 0
            SentItems.Clear()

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

                    SentItems.Add(New SentRow(CStr(ContactInfoData(0)), CStr(ContactInfoData(1)), strText, strContent, _
                    ContactInfoData(11).ToString, CStr(ContactInfoData(5)), ContactInfoData(6).ToString, strStatus, strRead, strType))
                End While
            End If
            ContactInfoData.Close()
            sentListView.VirtualListSize = SentItems.Count
            If sentListView.Items.Count > 0 Then
                sentListView.SelectedIndices.Clear()
                sentListView.TopItem = sentListView.Items(sentListView.Items.Count - 1)
                sentListView.Items(sentListView.Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Load Sent item List"

    ''' <summary>
    ''' Rows come from LoadItemById(0) and go to UnsentItems as UnsentRow, shown in the third list
    ''' view. Unlike the fourth view, it carries column 12 and leaves out columns 6 and 11.
    ''' </summary>
    Private Sub LoadUnsentMessages()
        Try
            Dim Conn As ItemManager
            Dim ContactInfoData As OleDbDataReader
            Dim strText, strContent, strStatus, strRead, strType, strGroup As String

            unsentListView.Columns.Clear()
            unsentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213282)), 100, HorizontalAlignment.Left)
            unsentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198605)), 100, HorizontalAlignment.Left)
            unsentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198621)), 175, HorizontalAlignment.Left)
            unsentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198659)), 140, HorizontalAlignment.Left)
            unsentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211311)), 70, HorizontalAlignment.Left)
            unsentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198688)), 60, HorizontalAlignment.Left)
            unsentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411198721)), 100, HorizontalAlignment.Left)
            unsentListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411211484)), 140, HorizontalAlignment.Left)
            unsentListView.VirtualListSize = 0
            UnsentItems.Clear()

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
                    UnsentItems.Add(New UnsentRow(CStr(ContactInfoData(0)), CStr(ContactInfoData(1)), strText, strContent, _
                    CStr(ContactInfoData(5)), strStatus, strRead, strType, strGroup))
                End While
            End If
            ContactInfoData.Close()
            unsentListView.VirtualListSize = UnsentItems.Count
            If unsentListView.Items.Count > 0 Then
                unsentListView.SelectedIndices.Clear()
                unsentListView.TopItem = unsentListView.Items(unsentListView.Items.Count - 1)
                unsentListView.Items(unsentListView.Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Backing lists; Failed, Keyword and Schedule lists"

    ''' <summary>
    ''' Creates the backing lists the loaders fill. Each list view that shows one is virtual: it asks
    ''' for the row at an index of its list, so its VirtualListSize must follow that list's Count.
    ''' </summary>
    Private Sub InitializeListViews()
        MissedCallItems = New List(Of MissedCallRow)
        InboxItems = New List(Of InboxRow)
        OutboxItems = New List(Of OutboxRow)
        UnsentItems = New List(Of UnsentRow)
        SentItems = New List(Of SentRow)
        FailedItems = New List(Of FailedRow)
        ContactItems = New List(Of ContactRow)
        GroupItems = New List(Of GroupRow)
        ScheduleItems = New List(Of ScheduleRow)
        KeywordItems = New List(Of KeywordRow)
    End Sub

    ''' <summary>
    ''' Rows come from LoadItemById(2), the messages whose send failed, and go to FailedItems as
    ''' FailedRow, shown in the failed list view with the modem's error after the send time.
    ''' </summary>
    Private Sub LoadFailedMessages()
        Try
            Dim strText, strStatus As String

            failedListView.VirtualListSize = 0
            FailedItems.Clear()

            Dim Conn As New ItemManager
            Using ContactInfoData As OleDbDataReader = Conn.LoadItemById(2)
                While ContactInfoData.Read
                    strText = ContactInfoData(StringResolver.ResolveString(1411211395)).ToString
                    If strText = String.Empty Then strText = CStr(ContactInfoData(2))
                    Select Case CInt(ContactInfoData(4))
                        Case 7 : strStatus = StringResolver.ResolveString(1411211337)
                        Case 8 : strStatus = StringResolver.ResolveString(1411211359)
                        Case 16 : strStatus = StringResolver.ResolveString(1411211347)
                        Case Else : strStatus = StringResolver.ResolveString(1411211361)
                    End Select
                    FailedItems.Add(New FailedRow(CStr(ContactInfoData(0)), CStr(ContactInfoData(1)), strText, _
                    ContactInfoData(3).ToString & If(ContactInfoData(4) = 32, StringResolver.ResolveString(1411211461) & ContactInfoData(13), String.Empty), _
                    ContactInfoData(11).ToString, CStr(ContactInfoData(5)), ContactInfoData(6).ToString, ContactInfoData(StringResolver.ResolveString(1411197060)).ToString, strStatus, _
                    If(CBool(ContactInfoData(9)), StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324)), _
                    If(CBool(ContactInfoData(10)), StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))))
                End While
            End Using
            failedListView.VirtualListSize = FailedItems.Count
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The auto-reply keywords: each row is a keyword, its reply and the WAP push address sent with
    ''' it, kept in KeywordItems as KeywordRow with the record id as Code.
    ''' </summary>
    Private Sub LoadKeywords()
        Try
            autoreplyListView.VirtualListSize = 0
            KeywordItems.Clear()

            Dim service As New UserProfileService
            Using reader As OleDbDataReader = service.GetProfiles()
                While reader.Read
                    KeywordItems.Add(New KeywordRow(reader(0).ToString, reader(1).ToString, reader(2).ToString, reader(3).ToString))
                End While
            End Using
            autoreplyListView.VirtualListSize = KeywordItems.Count
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Every schedule, kept in ScheduleItems as ScheduleRow: its id, its action, when it falls (the
    ''' date of a one-time schedule, else how often) and its time.
    ''' </summary>
    Private Sub LoadSchedules()
        Try
            schedulerListView.VirtualListSize = 0
            ScheduleItems.Clear()

            Using reader As OleDbDataReader = New ScheduleService().LoadAllEntries()
                While reader.Read
                    ScheduleItems.Add(New ScheduleRow(reader(0).ToString, reader(1).ToString, _
                    If(CInt(reader(2)) = 0, DateAdd(DateInterval.Day, CDbl(reader(3)), New DateTime(1970, 1, 1)).ToShortDateString, AppHelper.Resources2.GetString({"msg4", "msg19", "msg136"}(CInt(reader(2)) - 1))), _
                    CDate(reader(4)).ToShortTimeString))
                End While
            End Using
            schedulerListView.VirtualListSize = ScheduleItems.Count
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub
#End Region
End Class
