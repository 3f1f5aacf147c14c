' Keeps the main form's toolbars and menus in step with its folder lists, edits auto-reply
' keywords, and runs the automatic replies that follow each finished read. The Refresh…State
' methods enable commands by list count, set tree icons and write a count into modeLabel.
' Completion events decrement shared counters (_activeJobs, _errorCount, _pendingCount), and only
' the event that brings its counter to zero goes on to the wrap-up. That wrap-up may run
' LoadMessageList or LoadDetailRecords on the form's thread, where each returned row is put in the
' compose controls and passed to SendMessages. Keyword saves go through UserProfileService and are
' mirrored in KeywordItems, which feeds the virtual autoreplyListView, as InboxItems and
' OutboxItems feed their lists through the retrieve and search callbacks.
Imports System.Threading
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Commands that act on items are enabled only while missCallListView has items. The folder node icon
    ''' follows the record count in the database, not the list: 7 when there are records and 2 when
    ''' there are none.
    ''' </summary>
    Private Sub RefreshMissedCallState()
        ' The check is on the visible list, so it reflects what the user can act on right now. The
        ' icon below is decided separately from the database.
        If missCallListView.Items.Count = 0 Then
            deleteMissCallItem.Enabled = False
            selectAllMissCallItem.Enabled = False
            unselectAllMissCallItem.Enabled = False
            replyMissCallItem.Enabled = False
            deleteMissCallButton.Enabled = False
            replyMissCallButton.Enabled = False
        Else
            deleteMissCallItem.Enabled = True
            selectAllMissCallItem.Enabled = True
            unselectAllMissCallItem.Enabled = True
            replyMissCallItem.Enabled = True
            deleteMissCallButton.Enabled = True
            replyMissCallButton.Enabled = True
        End If
        Dim gateway As New DatabaseGateway
        If gateway.CountRecords() > 0 Then
            treeViewMain.Nodes(StringResolver.ResolveString(1411213132)).SelectedImageIndex = 7
            treeViewMain.Nodes(StringResolver.ResolveString(1411213132)).ImageIndex = 7
        Else
            treeViewMain.Nodes(StringResolver.ResolveString(1411213132)).SelectedImageIndex = 2
            treeViewMain.Nodes(StringResolver.ResolveString(1411213132)).ImageIndex = 2
        End If
        ' The count in the label comes from MissedCallItems, the collection behind the list. It
        ' can differ from the database count that chose the icon above.
        modeLabel.Text = StringResolver.ResolveString(1411209978) + MissedCallItems.Count.ToString + StringResolver.ResolveString(1411212469)
    End Sub
    ''' <summary>
    ''' Enables the Outbox commands only while outboxListView has rows. With no rows it also blanks
    ''' the shared reading pane, so text from a deleted or absent message is not left on screen.
    ''' Then it writes the folder's resource title, a separator and the OutboxItems count into
    ''' modeLabel.
    ''' </summary>
    Private Sub RefreshOutboxState()
        If outboxListView.Items.Count = 0 Then
            forwardOutboxItem.Enabled = False
            deleteOutboxItem.Enabled = False
            selectAllOutboxItem.Enabled = False
            unselectAllOutboxItem.Enabled = False
            forwardOutboxButton.Enabled = False
            deleteOutboxButton.Enabled = False
            ' The reading pane and its number and date labels are shared by the folders. Blanking
            ' them here keeps an emptied folder from showing another message.
            inboxReadOnlyRichTextBox.Text = Nothing
            messageNumberLabel.Text = Nothing
            messageDateLabel.Text = Nothing
        Else
            forwardOutboxItem.Enabled = True
            deleteOutboxItem.Enabled = True
            selectAllOutboxItem.Enabled = True
            unselectAllOutboxItem.Enabled = True
            forwardOutboxButton.Enabled = True
            deleteOutboxButton.Enabled = True
        End If
        modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212920)) + StringResolver.ResolveString(1411210286) + OutboxItems.Count.ToString + StringResolver.ResolveString(1411212469)
    End Sub
    ''' <summary>
    ''' Same pattern for the scheduler: edit and delete are offered only while schedulerListView has
    ''' rows. The label count is taken from ScheduleItems. Nothing is cleared in the reading pane
    ''' here.
    ''' </summary>
    Private Sub RefreshScheduleState()
        If schedulerListView.Items.Count = 0 Then
            selectAllSchedulerItem.Enabled = False
            unselectAllSchedulerItem.Enabled = False
            editScheduleItem.Enabled = False
            deleteScheduleItem.Enabled = False
            deleteScheduleButton.Enabled = False
            editScheduleButton.Enabled = False
        Else
            selectAllSchedulerItem.Enabled = True
            unselectAllSchedulerItem.Enabled = True
            editScheduleItem.Enabled = True
            deleteScheduleItem.Enabled = True
            deleteScheduleButton.Enabled = True
            editScheduleButton.Enabled = True
        End If
        modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213006)) + StringResolver.ResolveString(1411210286) + ScheduleItems.Count.ToString + StringResolver.ResolveString(1411212469)
    End Sub
    ''' <summary>
    ''' Same pattern as RefreshOutboxState, applied to sentListView and SentItems. An empty list
    ''' blanks the reading pane.
    ''' </summary>
    Private Sub RefreshSentState()
        If sentListView.Items.Count = 0 Then
            forwardSentItem.Enabled = False
            deleteSentItem.Enabled = False
            selectAllSentItem.Enabled = False
            unselectAllSentItem.Enabled = False
            forwardSentButton.Enabled = False
            deleteSentButton.Enabled = False
            inboxReadOnlyRichTextBox.Text = Nothing
            messageNumberLabel.Text = Nothing
            messageDateLabel.Text = Nothing
        Else
            forwardSentItem.Enabled = True
            deleteSentItem.Enabled = True
            selectAllSentItem.Enabled = True
            unselectAllSentItem.Enabled = True
            forwardSentButton.Enabled = True
            deleteSentButton.Enabled = True
        End If
        modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212461)) + StringResolver.ResolveString(1411210286) + SentItems.Count.ToString + StringResolver.ResolveString(1411212469)
    End Sub
    ''' <summary>
    ''' Same pattern as RefreshOutboxState for unsentListView. In addition, the Unsent child node's
    ''' icon follows the visible list.
    ''' </summary>
    Private Sub RefreshUnsentState()
        If unsentListView.Items.Count = 0 Then
            forwardUnsentItem.Enabled = False
            deleteUnsentItem.Enabled = False
            selectAllUnsentItem.Enabled = False
            unselectAllUnsentItem.Enabled = False
            forwardUnsentButton.Enabled = False
            deleteUnsentButton.Enabled = False
            inboxReadOnlyRichTextBox.Text = Nothing
            messageNumberLabel.Text = Nothing
            messageDateLabel.Text = Nothing
        Else
            forwardUnsentItem.Enabled = True
            deleteUnsentItem.Enabled = True
            selectAllUnsentItem.Enabled = True
            unselectAllUnsentItem.Enabled = True
            forwardUnsentButton.Enabled = True
            deleteUnsentButton.Enabled = True
        End If
        modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187138)) + StringResolver.ResolveString(1411210286) + UnsentItems.Count.ToString + StringResolver.ResolveString(1411212469)
        ' Unlike the missed-call node, this icon is chosen from the list count, not the database.
        ' With 1 or more rows it gets image 3, and with 0 rows it gets image 2.
        If unsentListView.Items.Count > 0 Then
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187138)).SelectedImageIndex = 3
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187138)).ImageIndex = 3
        Else
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187138)).SelectedImageIndex = 2
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187138)).ImageIndex = 2
        End If
    End Sub
    ''' <summary>
    ''' Checked means auto refresh is on, so this click turns it off. The button is unchecked here,
    ''' inboxTimer is stopped, and the tick count is zeroed so a restart counts from zero.
    ''' </summary>
    Private Sub OnAutoRefreshToggled(ByVal sender As Object, ByVal e As System.EventArgs)
        If pollInboxButton.Checked = True Then
            ReadRetryCount(True, False)
            pollInboxButton.Checked = False
            pollInboxButton.ToolTipText = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411209855))
            inboxTimer.Enabled = False
            _autoRefreshTicks = 0
        Else
            ' The unchecked path passes True as the second argument where the checked path passes
            ' False. RefreshRetryState then applies the setting to the polling state; the button
            ' is not checked directly here.
            ReadRetryCount(True, True)
            RefreshRetryState()
        End If
    End Sub
    ''' <summary>
    ''' Resets the keyword editor to Add mode with all fields empty and the URL box unchecked. The
    ''' next save then inserts a new keyword instead of updating one. Focus goes to the keyword box
    ''' for typing.
    ''' </summary>
    Private Sub ClearInputFields()
        _editMode = EditMode.Add
        autoreplyKeywordTextBox.Text = String.Empty
        autoReplyMessageTextBox.Text = String.Empty
        autoReplyWapPushUrlTextBox.Text = String.Empty
        autoReplyWpUrlCheckBox.Checked = False
        autoreplyKeywordTextBox.Focus()
    End Sub
    ''' <summary>
    ''' A keyword row selected in the list goes into the editor, and the next save updates it. When
    ''' the row is unselected the editor is cleared for a new keyword.
    ''' </summary>
    Private Sub FillKeywordEditor(ByVal isSelected As Boolean, ByVal index As Integer)
        If Not isSelected Then
            ClearInputFields()
            Return
        End If
        _editMode = EditMode.Edit
        autoreplyKeywordTextBox.Text = KeywordItems(index).Name
        autoReplyMessageTextBox.Text = KeywordItems(index).Amount
        autoReplyWapPushUrlTextBox.Text = KeywordItems(index).Comment
        ' The checkbox is derived from whether Comment is empty. This mirrors the save rule, so a
        ' keyword loaded and saved again without changes keeps its third field.
        autoReplyWpUrlCheckBox.Checked = KeywordItems(index).Comment <> String.Empty
    End Sub
    ''' <summary>
    ''' Reads the stored settings again and brings the polling timers and the auto-reply state in
    ''' line with them.
    ''' </summary>
    Private Sub RefreshMessageStatus()
        LoadSettingsFromDb()
        LoadConfigFromDb()
        RefreshRetryState()
        RefreshDelayState()
    End Sub
    ''' <summary>
    ''' Saves the keyword editor in whichever mode _editMode holds. It then updates KeywordItems so
    ''' the virtual list shows the change without reloading from storage.
    ''' </summary>
    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim profile As New UserProfile
            Dim service As New UserProfileService

            ' The keyword and message are trimmed. The third field below is stored exactly as
            ' typed.
            profile.SetUserName(autoreplyKeywordTextBox.Text.Trim)
            profile.SetDisplayName(autoReplyMessageTextBox.Text.Trim)

            ' The third field is kept only when autoReplyWpUrlCheckBox is checked; otherwise an empty string
            ' is saved. The in-memory row below follows the same rule, so the saved profile and
            ' the list agree.
            If autoReplyWpUrlCheckBox.Checked = True Then
                profile.SetBio(autoReplyWapPushUrlTextBox.Text)
            Else
                profile.SetBio(String.Empty)
            End If

            ' The service gets the same mode that picks the branch below, so the store and the
            ' in-memory list take the same path.
            service.SetSaveMode(_editMode)

            ' Edit mode updates the selected record. Its id comes from the Tag of the selected
            ' autoreplyListView item, so an item must be selected; otherwise the index lookup throws and
            ' the general handler reports it.
            If _editMode = EditMode.Edit Then
                ' Only the first selected index is used. With several rows selected, the one with
                ' the lowest index is the one updated.
                profile.SetId(Convert.ToInt32(autoreplyListView.Items(autoreplyListView.SelectedIndices.Item(0)).Tag))
                service.SaveProfile(profile)

                ' The row is changed and then stored back at the same index. This keeps KeywordItems
                ' in step whether KeywordRow is a class or a structure. autoreplyListView then redraws
                ' from KeywordItems.
                Dim row As KeywordRow = KeywordItems(autoreplyListView.SelectedIndices.Item(0))
                row.Name = autoreplyKeywordTextBox.Text.Trim
                row.Amount = autoReplyMessageTextBox.Text.Trim
                If autoReplyWpUrlCheckBox.Checked = True Then
                    row.Comment = autoReplyWapPushUrlTextBox.Text
                Else
                    row.Comment = String.Empty
                End If
                KeywordItems(autoreplyListView.SelectedIndices.Item(0)) = row
                autoreplyListView.Refresh()
            Else
                service.SaveProfile(profile)
                ' The id is read after SaveProfile returns and becomes the new KeywordRow's first
                ' field, as text.
                Dim newId As Long = profile.GetId()
                KeywordItems.Add(New KeywordRow(newId.ToString, autoreplyKeywordTextBox.Text.Trim, autoReplyMessageTextBox.Text.Trim, IIf(autoReplyWpUrlCheckBox.Checked = True, autoReplyWapPushUrlTextBox.Text, String.Empty)))
                ' VirtualListSize must grow before the new last index exists. Without this, the
                ' Items(Count - 1) lookups below would still refer to the old last row.
                autoreplyListView.VirtualListSize = KeywordItems.Count
                autoreplyListView.TopItem = autoreplyListView.Items(autoreplyListView.Items.Count - 1)
                autoreplyListView.Refresh()
                ' Other selections are cleared first, so the new row ends up as the only selected
                ' one.
                autoreplyListView.SelectedIndices.Clear()
                autoreplyListView.Items(autoreplyListView.Items.Count - 1).Selected = True
            End If
            ' Runs on both paths, so the keyword buttons reflect the list after an add or an edit.
            UpdateKeywordButtons()
        Catch ex As DataAccessException
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    Private Sub OnNewKeywordClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ClearInputFields()
    End Sub
    Private Sub OnDeleteKeywordClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Deletes first, then refreshes the buttons, so their enabled state matches the list after
        ' removal.
        DeleteSelectedKeywords()
        UpdateKeywordButtons()
    End Sub
    Private Sub OnKeywordColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        ' The clicked column index and ListCommand.Keywords tell SortListView which list and which
        ' key to sort by.
        SortListView(autoreplyListView, e.Column, ListCommand.Keywords)
    End Sub
    Private Sub OnKeywordSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        FillKeywordEditor(e.IsSelected, e.ItemIndex)
    End Sub
    ''' <summary>
    ''' Auto-replies to messages after recordId. Each matching row is loaded into the compose
    ''' controls and passed to SendMessages, and RequestRefresh runs once after the last row. With
    ''' no rows it only clears _isBusy, which OnSendFinished may have set.
    ''' </summary>
    Private Sub LoadMessageList(ByVal recordId As Long)
        Dim reader As OleDb.OleDbDataReader
        Dim writer As StreamWriter = Nothing
        Try
            Dim sql As String = String.Empty

            ' _enableAutoReply picks between two base queries. Both embed recordId and end with
            ' the same resolved string.
            If _enableAutoReply = True Then
                sql = StringResolver.ResolveString(1411209988) & recordId & StringResolver.ResolveString(1411212469)
            Else
                sql = StringResolver.ResolveString(1411210066) & recordId & StringResolver.ResolveString(1411212469)
            End If

            ' The same _filterActive flag that adds this clause is also passed to ReadMessages
            ' below.
            If _filterActive = True Then
                sql = sql + StringResolver.ResolveString(1411210212)
            End If

            If _enableLogging = True Then
                ' Apostrophes in _defaultSender2 are doubled, which is how SQL writes a quote
                ' inside a quoted literal.
                sql = sql + StringResolver.ResolveString(1411208217) + Replace(_defaultSender2, "'", "''") + StringResolver.ResolveString(1411208257)
            End If

            Dim query As New MessageRepositoryHolder

            reader = query.ReadMessages(sql, _filterActive)

            If reader.HasRows Then
                If _enableAutoSave = True Then
                    ' The True argument opens _defaultRecipient for appending, so each run adds
                    ' lines after earlier ones. The writer is opened only when rows exist, so an
                    ' empty result leaves the file untouched.
                    writer = New StreamWriter(_defaultRecipient, True)
                End If

                Do While reader.Read
                    toContactTextBox.Text = reader.Item(0).ToString
                    ' For either Flash state, a resolved prefix is put in front of the message
                    ' body before it is sent.
                    If _currentState = ModemState.Flash Or _currentState = ModemState.FlashUnicode Then
                        messageTextBox.Text = StringResolver.ResolveString(1411208283) + reader.Item(1).ToString
                    Else
                        messageTextBox.Text = reader.Item(1).ToString
                    End If
                    titleTextBox.Text = StringResolver.ResolveString(1411213022)

                    ' A non-empty third column checks wapPushCheckBox and fills wpUrlTextBox. An empty one
                    ' clears both, so a value never carries over from the previous row.
                    If reader.Item(2).ToString <> String.Empty Then
                        wapPushCheckBox.Checked = True
                        wpUrlTextBox.Text = reader.Item(2).ToString
                    Else
                        wapPushCheckBox.Checked = False
                        wpUrlTextBox.Text = String.Empty
                    End If

                    ' The compose controls are filled first, so each call sees this row's
                    ' recipient, text and URL and not the previous row's.
                    SendMessages()

                    If _enableAutoSave = True Then
                        ' The line holds the recipient and the message, joined by a resolved
                        ' separator. The third column is added, with the same separator, only when
                        ' it is not empty.
                        writer.WriteLine(reader.Item(0).ToString + StringResolver.ResolveString(1411201458) & reader.Item(1).ToString & IIf(reader.Item(2).ToString <> String.Empty, StringResolver.ResolveString(1411201458) + reader.Item(2).ToString, String.Empty))
                    End If
                Loop

                If _enableAutoSave = True Then
                    writer.Close()
                End If

                ' Runs once after all rows have been passed to SendMessages, not once per row.
                RequestRefresh(String.Empty)
            Else
                ' With nothing to answer, the busy flag is released here, because no send will
                ' follow to release it.
                _isBusy = False
            End If
            reader.Close()
        Catch ex As Exception
            ' Both are closed on failure so the log file and the data reader are not left open.
            ' The error is then reported with its stack trace.
            If writer IsNot Nothing Then writer.Close()
            If reader IsNot Nothing Then reader.Close()
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as LoadMessageList, but rows have two columns. wapPushCheckBox and wpUrlTextBox are left as
    ''' they are, and the saved line has no third field.
    ''' </summary>
    Private Sub LoadDetailRecords(ByVal recordId As Long)
        Dim reader As OleDb.OleDbDataReader
        Dim writer As StreamWriter = Nothing
        Try
            Dim sql As String = String.Empty

            ' The base query embeds recordId the same way LoadMessageList does, but there is no
            ' choice of base query here.
            sql = StringResolver.ResolveString(1411208313) & recordId & StringResolver.ResolveString(1411212469)

            If _filterActive = True Then
                sql = sql + StringResolver.ResolveString(1411208380)
            End If

            If _enableLogging = True Then
                sql = sql + StringResolver.ResolveString(1411208401) + Replace(_defaultSender2, "'", "''") + StringResolver.ResolveString(1411208257)
            End If

            Dim gateway As New DatabaseGateway

            ' Rows come from DatabaseGateway.ReadByFilter here, not from the
            ' MessageRepositoryHolder that LoadMessageList uses.
            reader = gateway.ReadByFilter(sql, _filterActive)

            If reader.HasRows Then
                If _enableAutoSave = True Then
                    writer = New StreamWriter(_defaultRecipient, True)
                End If

                Do While reader.Read
                    toContactTextBox.Text = reader.Item(0).ToString
                    If _currentState = ModemState.Flash Or _currentState = ModemState.FlashUnicode Then
                        messageTextBox.Text = StringResolver.ResolveString(1411208283) + reader.Item(1).ToString
                    Else
                        messageTextBox.Text = reader.Item(1).ToString
                    End If
                    titleTextBox.Text = StringResolver.ResolveString(1411213022)

                    SendMessages()

                    If _enableAutoSave = True Then
                        writer.WriteLine(reader.Item(0).ToString + StringResolver.ResolveString(1411201458) + reader.Item(1).ToString)
                    End If
                Loop

                If _enableAutoSave = True Then
                    writer.Close()
                End If

                RequestRefresh(String.Empty)
            Else
                ' As in LoadMessageList, an empty result only clears the busy flag set before this
                ' method was invoked.
                _isBusy = False
            End If
            reader.Close()
        Catch ex As Exception
            If writer IsNot Nothing Then writer.Close()
            If reader IsNot Nothing Then reader.Close()
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the settings dialog on the tab at index 4. ShowDialog blocks until it closes, so the
    ''' reloads that follow see anything saved there. Unlike RefreshMessageStatus, this path does
    ''' not call RefreshDelayState.
    ''' </summary>
    Private Sub OnOpenSettingsClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim settingsForm As New frmSettings
        settingsForm.TabControl1.SelectTab(4)
        settingsForm.ShowDialog()
        LoadSettingsFromDb()
        LoadConfigFromDb()
        RefreshRetryState()
    End Sub
    Private Sub OnNewKeywordItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ClearInputFields()
    End Sub
    Private Sub OnDeleteKeywordItemClick(ByVal sender As Object, ByVal e As System.EventArgs)
        DeleteSelectedKeywords()
        UpdateKeywordButtons()
    End Sub
    Private Sub OnSelectAllKeywordsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selects every row in autoreplyListView; the False call below clears them all.
        SetAllSelected(autoreplyListView, True)
    End Sub
    Private Sub OnUnselectAllKeywordsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        SetAllSelected(autoreplyListView, False)
    End Sub
    Private Sub OnAutoreplyToggled(ByVal sender As Object, ByVal e As System.EventArgs)
        ToggleOption()
    End Sub
    Private Sub OnKeywordSettingsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        RefreshMessageStatus()
    End Sub
    ''' <summary>
    ''' Runs on ReadSMSComplete. _activeJobs counts the reads still running, and only the finish
    ''' that brings it to zero starts the auto-reply and the pending poll callback.
    ''' </summary>
    Private Sub OnSendFinished() Handles Me.ReadSMSComplete
        Try
            ' While autoreplyButton is checked, every finish marks the form busy again.
            If autoreplyButton.Checked = True Then
                _isBusy = True
            End If

            ' With two reads running, the first finish leaves 1 and does nothing more. The second
            ' leaves 0 and runs the block below.
            _activeJobs -= 1

            If _activeJobs = 0 Then
                If autoreplyButton.Checked = True Then
                    ' Invoke runs LoadMessageList, the auto-reply to the messages just read, on the
                    ' thread that owns the form and waits until it returns.
                    Invoke(New Action(Of Integer)(AddressOf LoadMessageList), _currentIndex)
                End If

                ' The flag is cleared before the callback runs, so one poll gets one notification.
                ' The null-conditional call does nothing when no handler is set.
                If _callbackPending = True Then
                    _callbackPending = False
                    _pollReadFinished?.Invoke()
                End If
            End If
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on SendSMSComplete. _errorCount is read and decremented under SendLock. Only the
    ''' call that brings it to zero does the wrap-up: it clears the busy flag, shows the summary,
    ''' hides the status strip and calls SetControlsEnabled(False).
    ''' </summary>
    Private Sub OnOperationsDrained() Handles Me.SendSMSComplete
        Try
            ' SendLock serialises this handler, so two completions cannot both see _errorCount
            ' reach zero.
            Monitor.Enter(SendLock)
            _errorCount -= 1

            If _errorCount = 0 Then
                _isBusy = False

                If _columnCount > 0 Then
                    ' The resource text has two placeholders. One is replaced with _sentCount and
                    ' the other with _completedCount. The text is set only when _columnCount is
                    ' above zero.
                    SetStatusText(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411208473)).Replace(StringResolver.ResolveString(1411186851), _sentCount.ToString), StringResolver.ResolveString(1411190879), _completedCount.ToString))
                End If

                SetStatusStripVisible(False, False)

                SetControlsEnabled(False)

                If pollInboxButton.Checked = True Then
                    ' With auto refresh on, its tick count restarts, so the next poll waits a full
                    ' interval after this send ended.
                    _autoRefreshTicks = 0
                End If

                ' _isConnected is reset before StartSendThread runs, so a later completion does
                ' not start it again.
                If _isConnected = True Then
                    _isConnected = False
                    StartSendThread()
                End If
            End If
            Monitor.Exit(SendLock)
        Catch ex As Exception
            ' Releases the lock only if this thread still holds it, so a failure inside the block
            ' cannot leave SendLock held.
            If Monitor.IsEntered(SendLock) Then Monitor.Exit(SendLock)
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on ReadPollSMSComplete, when the read that inboxTimer started has ended (and its
    ''' auto-reply with it): the timer counts its interval again from zero.
    ''' </summary>
    Private Sub OnPollReadFinished() Handles Me.ReadPollSMSComplete
        _autoRefreshTicks = 0
    End Sub
    ''' <summary>
    ''' Runs on ReadMissCallComplete. As with the SMS read, only the end that brings _pendingCount
    ''' to zero counts (a worker that stops early reports twice): another read may then start, the
    ''' missed-call timer counts from zero, and with missed-call auto-reply on, the calls read after
    ''' _progressValue are answered on the form's thread.
    ''' </summary>
    Private Sub OnMissCallReadFinished() Handles Me.ReadMissCallComplete
        Try
            _pendingCount -= 1

            If _pendingCount = 0 Then
                _pendingTicks = 0
                If missCallAutoreplyCheckBox.Checked = True Then
                    _isBusy = True
                    ' _progressValue is converted to Long and becomes the recordId for
                    ' LoadDetailRecords. Invoke blocks until that method returns on the form's
                    ' thread.
                    Invoke(New Action(Of Long)(AddressOf LoadDetailRecords), CLng(_progressValue))
                End If
            End If
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    Private Sub OnClearStatusClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Calls RequestRefresh with an empty argument, the same call Send now makes after a
        ' successful SendMessages.
        RequestRefresh(String.Empty)
    End Sub
    ''' <summary>
    ''' The compose panel's Send now: the message goes to the Unsent folder, and the folder is sent
    ''' unless the message was refused.
    ''' </summary>
    Private Sub OnSendNowClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If SendMessages() Then RequestRefresh(String.Empty)
    End Sub
    Private Sub OnStopAllClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Calls StartSendThread directly, the same call OnOperationsDrained makes when
        ' _isConnected is set.
        StartSendThread()
    End Sub
    ''' <summary>
    ''' Removes the selected contacts from the group list, then reselects near where they were, so
    ''' the Remove command can be repeated.
    ''' </summary>
    Private Sub OnRemoveSelectedClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim removedIndex As Integer
        Try
            ' Walks from the highest selected index down, so each removal leaves the lower indices
            ' still to be removed where they were.
            For i As Integer = groupContactsListBox.SelectedItems.Count - 1 To 0 Step -1
                removedIndex = groupContactsListBox.SelectedIndices(i)
                groupContactsListBox.Items.RemoveAt(removedIndex)
            Next

            If groupContactsListBox.Items.Count <> 0 Then
                ' removedIndex ends as the lowest removed index. With items A to E and D, E
                ' selected, removedIndex becomes 3 and the list keeps 3 items. Since 3 > 2, index
                ' 2 (C) is selected. With nothing selected the loop does not run and index 0 is
                ' selected.
                If removedIndex > groupContactsListBox.Items.Count - 1 Then
                    removedIndex -= 1
                End If

                groupContactsListBox.SelectedIndex = removedIndex
            End If

            groupContactsListBox.Focus()
            groupContactsListBox.Select()
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    Private Sub OnAddSelectedClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' If a single selected item is already in groupContactsListBox, a message is shown and nothing is
            ' added. With several selected, duplicates are skipped silently and the rest are
            ' added.
            For i As Integer = 0 To fullContactsListBox.SelectedItems.Count - 1
                If groupContactsListBox.Items.Contains(fullContactsListBox.SelectedItems(i)) Then
                    If fullContactsListBox.SelectedItems.Count = 1 Then
                        MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411208492)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                        Exit Sub
                    Else
                        Continue For
                    End If
                Else
                    groupContactsListBox.Items.Add(fullContactsListBox.SelectedItems(i))
                End If
            Next
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    Private Sub OnScheduleToggled(ByVal sender As Object, ByVal e As System.EventArgs)
        ' When the button is checked, _scheduler opens with SetID 0 and FullMode False. Cancel
        ' unchecks the button and clears the flag. Accepting sets the flag and keeps the chosen
        ' ScheduleDate as text in _lastMessage.
        If scheduleMessageButton.Checked = True Then
            _scheduler.SetID = 0
            _scheduler.FullMode = False
            If _scheduler.ShowDialog = DialogResult.Cancel Then
                _isAutoreplyEnabled = False
                scheduleMessageButton.Checked = False
            Else
                _isAutoreplyEnabled = True
                _lastMessage = _scheduler.ScheduleDate.ToString
            End If
        Else
            _isAutoreplyEnabled = False
        End If
    End Sub
    Private Sub OnFontIncreaseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each click grows the message font by 2 points and keeps the family. Other style settings
        ' are not carried over.
        Dim newFont As Font = New Font(messageTextBox.Font.FontFamily, messageTextBox.Font.Size + 2)
        messageTextBox.Font = newFont
        newFont = Nothing
    End Sub
    Private Sub OnFontDecreaseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim newFont As Font = New Font(messageTextBox.Font.FontFamily, messageTextBox.Font.Size - 2)
        ' The new size is applied only when the current size is at least 10.25. From 10.25 it
        ' drops to 8.25, and from 8.25 a click changes nothing, so 8.25 is the floor when steps
        ' start at 10.25.
        If messageTextBox.Font.Size >= 10.25 Then
            messageTextBox.Font = newFont
        End If
        newFont = Nothing
    End Sub
    ''' <summary>
    ''' Opens a non-modal search window owned by this form. Each TextChange reloads the inbox
    ''' through LoadInbox, with 0 and the typed text.
    ''' </summary>
    Private Sub OnOpenSearchClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim searchForm As New frmSearch
            searchForm.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411208483))
            searchForm.Show(Me)
            AddHandler searchForm.TextChange, AddressOf OnSearchTextChanged
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    Private Sub OnSearchTextChanged(ByVal searchText As String)
        LoadInbox(0, searchText)
    End Sub
    ''' <summary>
    ''' Same as the inbox search window, but each TextChange reloads the contacts through
    ''' LoadContacts.
    ''' </summary>
    Private Sub OnOpenDetailSearchClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim searchForm As New frmSearch
            searchForm.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411208499))
            searchForm.Show(Me)
            AddHandler searchForm.TextChange, AddressOf OnDetailSearchTextChanged
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    Private Sub OnDetailSearchTextChanged(ByVal searchText As String)
        LoadContacts(searchText)
    End Sub
    ''' <summary>
    ''' The WAP push option and the plain text options are exclusive. Checking wapPushCheckBox
    ''' enables the URL controls and disables alert, concatenation, character set and encoding, and
    ''' unchecking it does the reverse.
    ''' </summary>
    Private Sub OnFilterCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim isChecked As Boolean = wapPushCheckBox.Checked
        wpUrlLabel.Enabled = isChecked
        wpUrlTextBox.Enabled = isChecked

        alertButton.Enabled = Not isChecked
        concatenateButton.Enabled = Not isChecked
        characterToolStripComboBox.Enabled = Not isChecked
        encodingToolStripLabel.Enabled = Not isChecked
    End Sub
    ''' <summary>
    ''' Only the Delete key acts. The inbox buttons are updated after the deletion so they match
    ''' what remains.
    ''' </summary>
    Private Sub HandleInboxDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            DeleteSelectedInbox()
            UpdateInboxButtons()
        End If
    End Sub
    ''' <summary>
    ''' Virtual-mode callback. The entry at e.ItemIndex in InboxItems supplies three columns, its
    ''' FirstText goes into Tag, and its Style sets the font.
    ''' </summary>
    Private Sub InboxRetrieveItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim entry As InboxRow = InboxItems(e.ItemIndex)
            ' A new Font is made for each retrieved row, from the list's font with the row's
            ' Style. The row's Style therefore controls how that row looks, whatever the list's
            ' own style is.
            e.Item = New System.Windows.Forms.ListViewItem(New String() {(entry.SecondText), (entry.ThirdText), (entry.FourthText)}) With {.Tag = entry.FirstText, .Font = New Font(inboxListView.Font, InboxItems(e.ItemIndex).Style)}
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Virtual-mode search. The event args are kept in a state object whose MatchesInboxText
    ''' predicate can read them. FindIndex scans InboxItems from StartIndex and returns -1 when
    ''' nothing matches, and that value goes into e.Index.
    ''' </summary>
    Private Sub InboxSearchItem(ByVal sender As Object, ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim searchState As New InboxSearchState
        searchState.InboxSearchArgs = e
        Try
            searchState.InboxSearchArgs.Index = InboxItems.FindIndex(searchState.InboxSearchArgs.StartIndex, AddressOf searchState.MatchesInboxText)
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    Private Sub HandleOutboxDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            DeleteSelectedOutbox()
            RefreshOutboxState()
        End If
    End Sub
    ''' <summary>
    ''' Fills the eight Outbox columns in the order Name, Type, Date, Status, Quantity, Price,
    ''' Location, Notes. Code goes into Tag. No per-row font is set here.
    ''' </summary>
    Private Sub OutboxRetrieveItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim row As OutboxRow = OutboxItems(e.ItemIndex)
            e.Item = New System.Windows.Forms.ListViewItem(New String() {(row.Name), (row.Type), (row.Date), (row.Status), (row.Quantity), (row.Price), (row.Location), (row.Notes)}) With {.Tag = row.Code}
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' Same search scheme as the inbox, using OutboxItems and MatchesOutboxText. Index becomes -1
    ''' when no row matches from StartIndex on.
    ''' </summary>
    Private Sub OutboxSearchItem(ByVal sender As Object, ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim searchState As New OutboxSearchState
        searchState.OutboxSearchArgs = e
        Try
            searchState.OutboxSearchArgs.Index = OutboxItems.FindIndex(searchState.OutboxSearchArgs.StartIndex, AddressOf searchState.MatchesOutboxText)
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub
    Private Sub HandleUnsentDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            ' Deletes through the shared DeleteFromCategory with ListCommand.Unsent.
            ' RefreshUnsentState then updates the commands, the label count and the Unsent node
            ' icon.
            DeleteFromCategory(ListCommand.Unsent)
            RefreshUnsentState()
        End If
    End Sub
End Class
