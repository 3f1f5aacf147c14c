Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Message Handling"


    Private Sub ImportMessages()

        Dim strconn As String
        Dim PopDate As DateTime
        Dim dset As DataSet 'This will hold the data read by the cmd object
        Dim ID As Long
        Dim SmsType As Long
        Dim adapter As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim conn As OleDbConnection = Nothing
        cmd = Nothing
        adapter = Nothing
        Dim SmsTypeText As String = String.Empty

        ' Only indexes 0 to 2 are handled. Any other index leaves SmsType at 0 and SmsTypeText
        ' empty.
        Select Case characterToolStripComboBox.SelectedIndex
            Case 0
                SmsType = 7
                SmsTypeText = StringResolver.ResolveString(1411211337)
            Case 1
                SmsType = 8
                SmsTypeText = StringResolver.ResolveString(1411211359)
            Case 2
                SmsType = 16
                SmsTypeText = StringResolver.ResolveString(1411211347)
        End Select

        With openFileDialog1
            .InitialDirectory = My.Application.Info.DirectoryPath & StringResolver.ResolveString(1411211241)
            .DefaultExt = StringResolver.ResolveString(1411211248)
            .Filter = StringResolver.ResolveString(1411209221)
            .FilterIndex = 1
            .FileName = String.Empty
            .Title = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411209371))

            If .ShowDialog() = DialogResult.Cancel Then

                Exit Sub

            End If

        End With

        ' The extension test ignores case and picks one of two connection string forms for the
        ' chosen file.
        If openFileDialog1.FileName.EndsWith(StringResolver.ResolveString(1411209390), True, Nothing) Then
            strconn = StringResolver.ResolveString(1411191298) & openFileDialog1.FileName & StringResolver.ResolveString(1411209376) 'setting the connection string to the db file name.
        Else
            strconn = StringResolver.ResolveString(1411209455) & openFileDialog1.FileName & StringResolver.ResolveString(1411209498)
        End If

        dset = Nothing
        Try
            'Connect to the db and get a list of messages
            conn = New OleDbConnection
            conn.ConnectionString = strconn
            cmd = New OleDbCommand
            cmd.CommandText = StringResolver.ResolveString(1411209536)
            cmd.Connection = conn
            adapter = New OleDbDataAdapter(cmd)
            dset = New DataSet
            conn.Open()
            adapter.Fill(dset, StringResolver.ResolveString(1411209574))

            If Not IsNothing(dset) Then
                For i As Integer = 0 To dset.Tables(0).Rows.Count - 1
                    ' Each row takes its own timestamp. The same value goes into the saved record
                    ' and into the list row text.
                    PopDate = Now
                    Dim SMSGW As New ArticleService
                    Dim newSms As New Article
                    With newSms

                        .SetTitle(StringResolver.ResolveString(1411209589))
                        .SetSummary(dset.Tables(0).Rows(i).Item(0).ToString)
                        .SetContent(String.Empty)
                        .SetUrl(dset.Tables(0).Rows(i).Item(1).ToString)
                        .SetRank(CInt(SmsType))
                        .SetPublishedOn(PopDate)
                        .SetIsFeatured(alertButton.Checked)
                        .SetIsHidden(concatenateButton.Checked)
                        SMSGW.SaveArticle(newSms)
                        ' The id is read only after SaveArticle, so the list row gets whatever id
                        ' newSms holds once it has been saved.
                        ID = .GetId()

                    End With

                    OutboxItems.Add(New OutboxRow(ID.ToString, StringResolver.ResolveString(1411209589), dset.Tables(0).Rows(i).Item(0).ToString, String.Empty, dset.Tables(0).Rows(i).Item(1).ToString, PopDate.ToString, SmsTypeText, If(alertButton.Checked, StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324)), If(concatenateButton.Checked, StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))))

                    ' In virtual mode Items.Count equals VirtualListSize, so the size must be
                    ' raised before the last item is fetched for TopItem. With the new size, index
                    ' Count - 1 is the row just added.
                    outboxListView.VirtualListSize = OutboxItems.Count
                    outboxListView.TopItem = outboxListView.Items.Item(outboxListView.Items.Count - 1)
                    outboxListView.Refresh()

                    ' Each imported row is saved twice: once as an Article shown in outboxListView,
                    ' and once as a PageRecord shown in unsentListView. ID is overwritten with
                    ' the second record's id.
                    Dim newMsg As New PageRecord
                    Dim clsInbox As New ItemManager
                    With newMsg

                        .SetTitle(StringResolver.ResolveString(1411209589))
                        .SetBody(dset.Tables(0).Rows(i).Item(0).ToString)
                        .SetName(dset.Tables(0).Rows(i).Item(1).ToString)
                        .SetOrder(CInt(SmsType))
                        .SetCreatedAt(PopDate)
                        .SetIsPublished(alertButton.Checked)
                        .SetIsHidden(concatenateButton.Checked)
                        .SetCategory(StringResolver.ResolveString(1411211815))
                        .SetNotes(String.Empty)
                        clsInbox.SetMode(0)
                        clsInbox.SaveItem(newMsg)
                        ID = .GetId()

                    End With

                    UnsentItems.Add(New UnsentRow(ID.ToString, StringResolver.ResolveString(1411209589), dset.Tables(0).Rows(i).Item(0).ToString, dset.Tables(0).Rows(i).Item(1).ToString, PopDate.ToString, SmsTypeText, If(alertButton.Checked, StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324)), If(concatenateButton.Checked, StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324)), StringResolver.ResolveString(1411211815)))

                    unsentListView.VirtualListSize = UnsentItems.Count
                    unsentListView.TopItem = unsentListView.Items.Item(unsentListView.Items.Count - 1)
                    unsentListView.Refresh()

                Next

                ' The count is the number of rows in the table. If any row throws, the Catch skips
                ' this message, and rows saved before the failure stay saved.
                MessageBox.Show(dset.Tables(0).Rows.Count.ToString & AppHelper.Resources2.GetString(StringResolver.ResolveString(1411209606)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions) 'show the number of messages successfully imported
            End If
            Exit Sub

        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
            Exit Sub

        Finally
            ' Each object is checked before it is disposed because an exception can occur before
            ' it was created. The Exit Sub calls in Try and Catch still pass through here.
            If Not IsNothing(conn) Then
                conn.Dispose()
            End If
            If Not IsNothing(cmd) Then
                cmd.Dispose()
            End If
            If Not IsNothing(adapter) Then
                adapter.Dispose()
            End If
            If Not IsNothing(dset) Then
                dset.Dispose()
            End If

        End Try

    End Sub

    Private Sub ImportContacts()

        Dim strconn As String 'holds the complete connection string
        Dim dset As DataSet
        Dim qtyimported As Long
        Dim qtyfound As Long
        Dim adapter As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim conn As OleDbConnection = Nothing
        cmd = Nothing
        adapter = Nothing

        With openFileDialog1
            .InitialDirectory = My.Application.Info.DirectoryPath & StringResolver.ResolveString(1411211241)
            .DefaultExt = StringResolver.ResolveString(1411211248)
            .Filter = StringResolver.ResolveString(1411209621)
            .FilterIndex = 1
            .FileName = String.Empty
            .Title = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411209371))

            If .ShowDialog() = DialogResult.Cancel Then

                Exit Sub

            End If

        End With

        If openFileDialog1.FileName.EndsWith(StringResolver.ResolveString(1411209390), True, Nothing) Then
            strconn = StringResolver.ResolveString(1411191298) & openFileDialog1.FileName & StringResolver.ResolveString(1411209376) 'setting the connection string to the db file name.
        Else
            strconn = StringResolver.ResolveString(1411209455) & openFileDialog1.FileName & StringResolver.ResolveString(1411209498)
        End If

        qtyimported = 0
        qtyfound = 0
        dset = Nothing
        'Connect to the database to get the list
        conn = New OleDbConnection(strconn)
        Try
            conn.Open()
            cmd = New OleDbCommand
            cmd.CommandText = StringResolver.ResolveString(1411209536)
            cmd.Connection = conn
            adapter = New OleDbDataAdapter(cmd)
            dset = New DataSet
            adapter.Fill(dset, StringResolver.ResolveString(1411209574))
            If Not IsNothing(dset) Then

                ' A single ContactRecord is reused for every row. Its fields are overwritten on each
                ' pass, so the duplicate check sees only the current row's name and number.
                Dim mbr As New ContactRecord
                Dim mbrList As New ContactService
                Dim newSfx As New GroupService
                For i As Integer = 0 To dset.Tables(0).Rows.Count - 1
                    mbr.Name = dset.Tables(0).Rows(i).Item(0).ToString
                    mbr.Number = dset.Tables(0).Rows(i).Item(1).ToString
                    ' Rows whose name and number already exist are counted as found and not added.
                    ' Each row adds to exactly one of the two counters.
                    If Not mbrList.ContainsContact(mbr) Then
                        mbr.Name = dset.Tables(0).Rows(i).Item(0).ToString
                        mbr.Number = dset.Tables(0).Rows(i).Item(1).ToString
                        ' The query must return at least five columns. Item(3) and Item(4) throw
                        ' otherwise, which ends the import in the Catch.
                        mbr.Group = dset.Tables(0).Rows(i).Item(3).ToString
                        mbr.FirstName = dset.Tables(0).Rows(i).Item(4).ToString
                        mbrList.SetMode(0)
                        mbrList.AddContact(mbr)
                        ' This runs after AddContact, so it receives mbr.Id as that call leaves
                        ' it.
                        newSfx.AddMember(dset.Tables(0).Rows(i).Item(2).ToString, mbr.Id)
                        qtyimported += 1
                    Else
                        qtyfound += 1
                    End If
                Next

                ' The first placeholder becomes the imported count and the second the found count.
                ' For example, 10 rows with 3 duplicates show 7 and 3.
                MessageBox.Show(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411186860)).Replace(StringResolver.ResolveString(1411186851), qtyimported.ToString), StringResolver.ResolveString(1411190879), qtyfound), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            End If
            Exit Sub
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
            Exit Sub
        Finally
            If Not IsNothing(conn) Then
                conn.Dispose()
            End If
            If Not IsNothing(cmd) Then
                cmd.Dispose()
            End If
            If Not IsNothing(adapter) Then
                adapter.Dispose()
            End If
            If Not IsNothing(dset) Then
                dset.Dispose()
            End If
            ' The call log reloads after every import attempt, whether it succeeded or failed, but
            ' not when the file dialog is cancelled.
            LoadGroups()

        End Try
    End Sub

    Private Sub OnExportSmsClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmExportSMS
        frm.ShowDialog()
    End Sub

    Private Sub OnAddContactsClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim dlg As New frmImportAddressBook
        dlg.ShowDialog()

        If dlg.DialogResult = DialogResult.OK Then
            LoadContacts(String.Empty)
            ' The outbox buttons are refreshed only when the status label is tagged with the same
            ' key that UpdateContactButtons writes into its text.
            If modeLabel.Tag = StringResolver.ResolveString(1411212970) Then
                UpdateContactButtons()
            End If

        End If

    End Sub

    Private Sub OnImportFileClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' ImportContacts always returns normally, even on cancel or error, so the reload below
        ' always runs.
        ImportContacts()

        LoadContacts(String.Empty)
        If modeLabel.Tag = StringResolver.ResolveString(1411212970) Then
            UpdateContactButtons()
        End If

    End Sub

    Private Sub OnImportDataClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ImportContacts()
        LoadContacts(String.Empty)
        If modeLabel.Tag = StringResolver.ResolveString(1411212970) Then
            UpdateContactButtons()
        End If

    End Sub

    Private Sub OnNewContactsClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim dlg As New frmImportAddressBook
        dlg.ShowDialog()

        If dlg.DialogResult = DialogResult.OK Then
            LoadContacts(String.Empty)
            If modeLabel.Tag = StringResolver.ResolveString(1411212970) Then
                UpdateContactButtons()
            End If

        End If

    End Sub

#End Region

#Region "Scheduler"

    Private Sub LoadSchedulerReader()
        Try

            ' The previous reader is closed before it is replaced, so at most one scheduler reader
            ' is open at a time.
            If _dbReader IsNot Nothing Then
                _dbReader.Close()
            End If

            Dim store As New ScheduleService

            _dbReader = store.LoadDailySummary()

        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub CheckDueSchedules()
        Try

            Dim CheckCur As DateTime
            ' Now and each stored time go through the same format before they are compared, so
            ' both sides have the same precision.
            Dim Current As DateTime = CDate(Format(Now, StringResolver.ResolveString(1411211584)))
            LoadSchedulerReader()

            If _dbReader.HasRows Then
                ' Rows are taken in the order LoadDailySummary returns them, and the first one
                ' that qualifies wins. If the rows are not sorted by ascending time, a later entry
                ' can be picked before an earlier one.
                Do While _dbReader.Read 'looks for a record where the time is the same as the current time
                    'Retrieve the time
                    CheckCur = CDate(Format(_dbReader.Item(StringResolver.ResolveString(1411194369)), StringResolver.ResolveString(1411211584)))

                    ' An entry whose time equals _lastPollTime is skipped. Without this, the
                    ' rescan after an entry fires would pick the same entry again while its
                    ' formatted time is still current.
                    If CheckCur >= Current And CheckCur <> _lastPollTime Then 'look for current events only

                        _databasePath = CStr(_dbReader.Item(StringResolver.ResolveString(1411194310)))
                        ' ToString turns a DBNull field into an empty string, so CStr is only
                        ' applied to a field that has a value.
                        If _dbReader.Item(StringResolver.ResolveString(1411194525)).ToString <> String.Empty Then
                            _draftText = CStr(_dbReader.Item(StringResolver.ResolveString(1411194525)))
                        Else
                            _draftText = String.Empty
                        End If
                        tmInterval = CheckCur 'set the time of the event
                        dtInterval = Date.Today 'set the date of the event
                        ' When an entry is found, only scheduleTimer runs. queryTimer stays
                        ' off, as StartScheduler left it, until the entry has been processed.
                        scheduleTimer.Enabled = True
                        Exit Sub
                    End If

                Loop
            End If

            'Switch the timer on
            queryTimer.Enabled = True

        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Public Sub StartScheduler()

        'Switch off the timers
        Me.scheduleTimer.Enabled = False 'turns off the timer
        Me.queryTimer.Enabled = False

        CheckDueSchedules()

    End Sub

    Private Sub OnSchedulerTick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim current As DateTime
        Try
            'check date - day switch
            If Date.Today <> dtInterval Then
                StartScheduler()
                Exit Sub
            End If
            current = CDate(Format(Now, StringResolver.ResolveString(1411211584)))
            ' This is an exact match. A tick must land while the formatted current time equals
            ' tmInterval; if the ticks skip past that value, the entry never fires.
            If current = tmInterval Then 'Has the time been equal to our set time
                ' This is recorded before the action runs, so the rescan triggered by any later
                ' StartScheduler skips this entry.
                _lastPollTime = tmInterval 'Set the time of the record that has been processed
                scheduleTimer.Enabled = False
                'Process the event
                Select Case _databasePath

                    Case StringResolver.ResolveString(1411209781)
                        RequestRefresh(_draftText)

                    Case StringResolver.ResolveString(1411209806)
                        StartSendThread()

                    Case StringResolver.ResolveString(1411209820)
                        RequestRefresh(_draftText)
                        _isConnected = True

                End Select
                ' A _databasePath that matches no case runs nothing, but the entry still counts as
                ' processed and polling resumes.
                queryTimer.Enabled = True
            End If

        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub OnStartSchedulerClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StartScheduler()
    End Sub

#End Region

#Region "Scheduler handling"

    Private Sub OnAddScheduleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditSchedule(False) 'adds a new schedule through the scheduler dialog
    End Sub

    Private Sub OnDeleteScheduleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        DeleteSelectedSchedules()
        RefreshScheduleState()
    End Sub

    Private Sub OnNewScheduleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        EditSchedule(False)
    End Sub

    Private Sub OnEditScheduleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        EditSchedule(True)
    End Sub

    Private Sub EditSchedule(ByVal editExisting As Boolean)
        Try

            Dim frm As New frmScheduler
            frm.FullMode = True
            If editExisting Then
                ' At least one row must be selected and its Tag must convert to Integer. Otherwise
                ' the exception is logged and the reload below is skipped.
                frm.SetID = CInt(schedulerListView.Items(schedulerListView.SelectedIndices(0)).Tag)
            Else
                frm.SetID = 0
            End If

            If frm.ShowDialog() = DialogResult.OK Then
                Dim store As New ScheduleService
                Dim entry As ScheduleRecord = frm.GetPendingEntry()
                ' New entries start with an empty description and status 0 and are saved with mode
                ' 0. Edits are saved unchanged with mode 1.
                If Not editExisting Then
                    entry.SetQueryLeft(String.Empty)
                    entry.SetStatus(0)
                    store.SetMode(0)
                    store.SaveEntry(entry)
                Else
                    store.SetMode(1)
                    store.SaveEntry(entry)
                End If
            End If

            ' This runs after the dialog closes, including on Cancel, so the scheduler always
            ' re-reads the stored entries.
            LoadSchedules()
            RefreshScheduleState()
            StartScheduler()

        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub OnEditScheduleDoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        EditSchedule(True)
    End Sub

#End Region

#Region "Sms lists"

    Private Sub OnScheduleColumnClick(ByVal sender As System.Object, ByVal m As System.Windows.Forms.ColumnClickEventArgs)
        SortListView(schedulerListView, m.Column, ListCommand.Schedules)
    End Sub

    Private Sub OnAddressBookColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        SortListView(contactListView, e.Column, ListCommand.AddressBook)
    End Sub

    Private Sub OnGroupColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        SortListView(groupListView, e.Column, ListCommand.Groups)
    End Sub

    Private Sub OnInboxColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        SortListView(inboxListView, e.Column, ListCommand.Inbox)
    End Sub

    Private Sub OnOutboxColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        SortListView(outboxListView, e.Column, ListCommand.Outbox)
    End Sub

    Private Sub OnUnsentColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        SortListView(unsentListView, e.Column, ListCommand.Unsent)
    End Sub

    Private Sub OnSentColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        SortListView(sentListView, e.Column, ListCommand.Sent)
    End Sub

    Private Sub OnFailedColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        SortListView(failedListView, e.Column, ListCommand.Failed)
    End Sub

    Private Sub OnSelectAllSchedulesClick(ByVal sender As Object, ByVal e As System.EventArgs)
        SetAllSelected(schedulerListView, True)
    End Sub

    Private Sub OnUnselectAllSchedulesClick(ByVal sender As Object, ByVal e As System.EventArgs)
        SetAllSelected(schedulerListView, False)
    End Sub

    ''' <summary>
    ''' Sorts the list behind a virtual list view by the clicked column, with the comparer for that
    ''' list's rows, and redraws the view. The column remembers its order in its Tag, so the next
    ''' click on it sorts the other way.
    ''' </summary>
    Private Sub SortListView(ByVal lv As ListView, ByVal column As Integer, ByVal kind As ListCommand)
        Dim order As SortOrder = If(Equals(lv.Columns(column).Tag, SortOrder.Ascending), SortOrder.Descending, SortOrder.Ascending)
        lv.Columns(column).Tag = order
        Select Case kind
            Case ListCommand.Schedules
                ScheduleItems.Sort(New ScheduleRowComparer(column, order))
            Case ListCommand.Keywords
                KeywordItems.Sort(New KeywordRowComparer(column, order))
            Case ListCommand.MissedCalls
                MissedCallItems.Sort(New MissedCallRowComparer(column, order))
            Case ListCommand.AddressBook
                ContactItems.Sort(New ContactRowComparer(column, order))
            Case ListCommand.Groups
                GroupItems.Sort(New GroupRowComparer(column, order))
            Case ListCommand.Inbox
                InboxItems.Sort(New InboxRowComparer(column, order))
            Case ListCommand.Outbox
                OutboxItems.Sort(New OutboxRowComparer(column, order))
            Case ListCommand.Unsent
                UnsentItems.Sort(New UnsentRowComparer(column, order))
            Case ListCommand.Sent
                SentItems.Sort(New SentRowComparer(column, order))
            Case ListCommand.Failed
                FailedItems.Sort(New FailedRowComparer(column, order))
        End Select
        lv.Refresh()
    End Sub

    Private Sub SetAllSelected(ByVal lv As ListView, ByVal selected As Boolean)
        For index As Integer = 0 To lv.Items.Count - 1
            lv.Items(index).Selected = selected
        Next
    End Sub

    Private Sub OnInboxTimerTick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Busy ticks do not advance the counter, so busy time does not count toward the interval.
        If _isBusy Then
            Exit Sub
        End If

        _autoRefreshTicks = _autoRefreshTicks + 1

        ' inboxTimer.Tag holds the tick count set by RefreshRetryState. With Tag 5, a send starts on
        ' the fifth non-busy tick and the counter returns to 0.
        If _autoRefreshTicks = inboxTimer.Tag Then

            StartSendThread()
            ' A read now running (this one, or one already going) ends in ReadPollSMSComplete.
            _callbackPending = _activeJobs > 0

            ' While a callback is pending the counter is kept. It then climbs past Tag, and no
            ' further send starts from here until the counter is reset elsewhere.
            If Not _callbackPending Then
                _autoRefreshTicks = 0
            End If

        End If

    End Sub

#End Region

#Region "Tool counters"

    ''' <summary>
    ''' With setCount True, this writes reset to record 0 and returns 0. With setCount False, it
    ''' returns the stored count only when the flag column is True. Otherwise, with no rows or on
    ''' error, it returns 0.
    ''' </summary>
    Private Function ReadRetryCount(ByVal setCount As Boolean, ByVal reset As Boolean) As Long

        Dim NumCount As Long
        Try

            Dim SMSCount As New ProfileGateway

            If setCount Then
                SMSCount.SetMode(1)
                SMSCount.SaveFlag(reset, 0)
            Else
                Using SMSReader As OleDbDataReader = SMSCount.LoadById(0)
                    If SMSReader.HasRows Then
                        SMSReader.Read()
                        If SMSReader(StringResolver.ResolveString(1411193559)) = True Then
                            NumCount = CLng(SMSReader(StringResolver.ResolveString(1411193586)))
                        Else
                            NumCount = 0
                        End If
                    End If

                End Using
            End If

        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try

        Return NumCount
    End Function

    ''' <summary>
    ''' This follows the same rules as ReadRetryCount but uses record 1.
    ''' </summary>
    Private Function ReadDelayCount(ByVal setCount As Boolean, ByVal reset As Boolean) As Long
        'Set count is true if the value must be set, or false if it must be read.

        Dim NumCount As Long
        Try
            Dim SMSCount As New ProfileGateway

            If setCount Then
                SMSCount.SetMode(1)
                SMSCount.SaveFlag(reset, 1)
            Else
                Using SMSReader As OleDbDataReader = SMSCount.LoadById(1)
                    If SMSReader.HasRows Then
                        SMSReader.Read()
                        If SMSReader(StringResolver.ResolveString(1411193795)) = True Then
                            NumCount = CLng(SMSReader(StringResolver.ResolveString(1411193844)))
                        Else
                            NumCount = 0
                        End If
                    End If

                End Using
            End If

        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try

        Return NumCount
    End Function

#End Region

#Region "Toggle tool buttons"

    Private Sub UpdateContactButtons()

        Dim enabled As Boolean

        ' The buttons follow whether contactListView has rows, while the status text counts ContactItems.
        If contactListView.Items.Count = 0 Then enabled = False Else enabled = True

        composeContactItem.Enabled = enabled
        deleteContactItem.Enabled = enabled
        selectAllContactItem.Enabled = enabled
        unselectAllContactItem.Enabled = enabled
        composeContactButton.Enabled = enabled
        deleteContactButton.Enabled = enabled
        searchContactButton.Enabled = enabled

        modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212970)) & StringResolver.ResolveString(1411210286) & ContactItems.Count.ToString & StringResolver.ResolveString(1411212469)

    End Sub

    Private Sub UpdateKeywordButtons()

        Dim enabled As Boolean

        If autoreplyListView.Items.Count = 0 Then enabled = False Else enabled = True

        deleteKeywordItem.Enabled = enabled
        selectAllKeywordItem.Enabled = enabled
        unselectAllKeywordItem.Enabled = enabled
        deleteKeywordButton.Enabled = enabled
        autoreplyButton.Enabled = enabled

        modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411199908)) & StringResolver.ResolveString(1411210286) & KeywordItems.Count.ToString & StringResolver.ResolveString(1411212469)

    End Sub

    Private Sub ToggleOption()

        Dim enabled As Boolean

        ' The new state is the inverse of the current one. It is written before the button
        ' changes, so if WriteFlag throws, the button keeps its old state.
        If autoreplyButton.Checked Then enabled = False Else enabled = True

        Dim writer As New FlaggedWriter
        writer.SetEnabledFlag(1)
        writer.WriteFlag(enabled)
        autoreplyButton.Checked = enabled

    End Sub

#End Region

#Region "CountCheck"

    Private Sub RefreshRetryState()

        Dim NumCount As Long = ReadRetryCount(False, False)

        ' A count of 0, or a failed read, turns the timer off. Both branches reset the tick
        ' counter so a new interval starts from zero.
        If NumCount > 0 Then
            inboxTimer.Tag = NumCount
            inboxTimer.Enabled = True

            pollInboxButton.Checked = True
            _autoRefreshTicks = 0
            pollInboxButton.ToolTipText = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411209833)).Replace(StringResolver.ResolveString(1411190879), NumCount.ToString)
        Else
            inboxTimer.Enabled = False
            pollInboxButton.Checked = False
            _autoRefreshTicks = 0
            pollInboxButton.ToolTipText = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411209855))
        End If

    End Sub

    Private Sub RefreshDelayState()

        Dim NumCount As Long = ReadDelayCount(False, False)

        ' missCallTimer.Tag holds the count. _pendingTicks is reset on both branches, as in
        ' RefreshRetryState.
        If NumCount > 0 Then
            missCallTimer.Tag = NumCount
            missCallTimer.Enabled = True

            pollMissCallButton.Checked = True
            _pendingTicks = 0
            pollMissCallButton.ToolTipText = StringResolver.ResolveString(1411209869) & NumCount & StringResolver.ResolveString(1411209916)
        Else
            missCallTimer.Enabled = False
            pollMissCallButton.Checked = False
            _pendingTicks = 0
            pollMissCallButton.ToolTipText = StringResolver.ResolveString(1411209904)
        End If

    End Sub

#End Region

#Region "Toggle list tools"

    Private Sub UpdateFailedButtons()

        Dim enabled As Boolean

        ' When the list is empty, the three detail boxes are cleared so no stale entry stays
        ' visible.
        If failedListView.Items.Count = 0 Then
            enabled = False
            inboxReadOnlyRichTextBox.Text = Nothing
            messageNumberLabel.Text = Nothing
            messageDateLabel.Text = Nothing
        Else
            enabled = True
        End If

        forwardFailedItem.Enabled = enabled
        deleteFailedItem.Enabled = enabled
        selectAllFailedItem.Enabled = enabled
        unselectAllFailedItem.Enabled = enabled
        resendFailedItem.Enabled = enabled

        forwardFailedButton.Enabled = enabled
        deleteFailedButton.Enabled = enabled
        resendFailedButton.Enabled = enabled
        modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187153)) & StringResolver.ResolveString(1411210286) & FailedItems.Count.ToString & StringResolver.ResolveString(1411212469)

        ' Nodes(key) returns Nothing for an unknown key, so both folder keys must exist in
        ' treeViewMain. Image 3 marks a folder with entries and image 2 an empty one.
        If failedListView.Items.Count > 0 Then
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187153)).SelectedImageIndex = 3
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187153)).ImageIndex = 3
        Else
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187153)).SelectedImageIndex = 2
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187153)).ImageIndex = 2
        End If

    End Sub

    Private Sub UpdateGroupButtons()

        Dim enabled As Boolean

        If groupListView.Items.Count = 0 Then enabled = False Else enabled = True

        composeGroupItem.Enabled = enabled
        deleteGroupItem.Enabled = enabled
        selectAllGroupItem.Enabled = enabled
        unselectAllGroupItem.Enabled = enabled
        composeGroupButton.Enabled = enabled
        deleteGroupButton.Enabled = enabled

        modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212987)) & StringResolver.ResolveString(1411210286) & GroupItems.Count.ToString & StringResolver.ResolveString(1411212469)

    End Sub

    Private Sub UpdateInboxButtons()

        Dim enabled As Boolean

        If inboxListView.Items.Count = 0 Then
            enabled = False
            inboxReadOnlyRichTextBox.Text = Nothing
            messageNumberLabel.Text = Nothing
            messageDateLabel.Text = Nothing
        Else
            enabled = True
        End If

        forwardInboxItem.Enabled = enabled
        deleteInboxItem.Enabled = enabled
        selectAllInboxItem.Enabled = enabled
        unselectAllInboxItem.Enabled = enabled
        replyInboxItem.Enabled = enabled
        markReadInboxItem.Enabled = enabled
        markUnreadInboxItem.Enabled = enabled
        forwardInboxButton.Enabled = enabled
        deleteInboxButton.Enabled = enabled
        replyInboxButton.Enabled = enabled
        searchInboxButton.Enabled = enabled

        Dim repository As New MessageRepositoryHolder
        ' This icon follows the repository count, not the rows in inboxListView.
        If repository.GetCount() > 0 Then
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411212886)).SelectedImageIndex = 7
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411212886)).ImageIndex = 7
        Else
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411212886)).SelectedImageIndex = 2
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411212886)).ImageIndex = 2
        End If

        modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212886)) & StringResolver.ResolveString(1411210286) & InboxItems.Count.ToString & StringResolver.ResolveString(1411212469)

    End Sub

#End Region


#Region "Stored settings"

    ''' <summary>
    ''' The sending settings of the profile row: the values every send worker hands to the modem,
    ''' and the modem log folder (empty when the log is off).
    ''' </summary>
    Private Sub LoadSettingsFromDb()
        Try
            Dim gateway As New ProfileGateway
            Using reader As OleDbDataReader = gateway.LoadAll()
                If reader.HasRows Then
                    reader.Read()
                    _autoSend = CBool(reader(StringResolver.ResolveString(1411198721)))
                    _deliveryReport = CBool(reader(StringResolver.ResolveString(1411193443)))
                    _defaultSender = reader(StringResolver.ResolveString(1411193527)).ToString
                    _retryCount = CInt(reader(StringResolver.ResolveString(1411193359)))
                    _maxRetries = CInt(reader(StringResolver.ResolveString(1411193385)))
                    _connectionString = reader(StringResolver.ResolveString(1411193766)).ToString
                    _lastCommand = If(CBool(reader(StringResolver.ResolveString(1411193646))), reader(StringResolver.ResolveString(1411193675)).ToString, String.Empty)
                End If
            End Using
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The auto-reply settings: whether it is on, how keywords match, the reply log file, and the
    ''' address-book and national-code filters that LoadMessageList adds to its query.
    ''' </summary>
    Private Sub LoadConfigFromDb()
        Try
            Dim writer As New FlaggedWriter
            Using reader As OleDbDataReader = writer.ReadRecords()
                If reader.HasRows Then
                    reader.Read()
                    autoreplyButton.Checked = CBool(reader(StringResolver.ResolveString(1411199908)))
                    _enableAutoReply = CBool(reader(StringResolver.ResolveString(1411199936)))
                    _enableAutoSave = CBool(reader(StringResolver.ResolveString(1411199996)))
                    _defaultRecipient = reader(StringResolver.ResolveString(1411197977)).ToString
                    _filterActive = CBool(reader(StringResolver.ResolveString(1411198003)))
                    _enableLogging = CBool(reader(StringResolver.ResolveString(1411198129)))
                    _defaultSender2 = reader(StringResolver.ResolveString(1411198185)).ToString
                End If
            End Using
        Catch ex As Exception
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

#End Region

End Class
