Imports LannoRel.com.jalnoto
Imports System.Threading
Imports System.Globalization
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits Form

#Region " Private Sub UnsentRetrieveItem"
    ''' <summary>
    ''' Builds the row the virtual ListView asks for. The array order must match the column order,
    ''' and the key goes in Tag instead of a visible column. An ItemIndex at or past
    ''' UnsentItems.Count throws and is logged here, so VirtualListSize must not exceed the list's
    ''' count.
    ''' </summary>
    Private Sub UnsentRetrieveItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim info As UnsentRow = UnsentItems.Item(e.ItemIndex)
            Dim arr() As String = New String() _
                {info.Timestamp, _
                 info.Sender, _
                 info.Recipient, _
                 info.Body, _
                 info.Status, _
                 info.Direction, _
                 info.Reference, _
                 info.Detail}
            Dim lvi As ListViewItem = New ListViewItem(arr)
            lvi.Tag = info.Key
            e.Item = lvi
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub UnsentSearchItem"
    ''' <summary>
    ''' Finds the first entry at or after StartIndex whose first column starts with the typed text,
    ''' ignoring case under the current culture. Empty text matches the entry at StartIndex. When
    ''' nothing matches, FindIndex returns -1. A StartIndex greater than the count throws, and the
    ''' exception is logged.
    ''' </summary>
    Private Sub UnsentSearchItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim search As New UnsentSearchState()
        search.UnsentSearchArgs = e
        Try
            ' The search state object carries the event args into the predicate, because
            ' Predicate(Of T) takes only the entry.
            search.UnsentSearchArgs.Index = UnsentItems.FindIndex(search.UnsentSearchArgs.StartIndex, _
                New Predicate(Of UnsentRow)(AddressOf search.MatchesUnsentText))
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub HandleSentDelete"
    ''' <summary>
    ''' The entries are deleted first and the dependent state is refreshed afterwards, so the
    ''' refresh sees the list after deletion.
    ''' </summary>
    Private Sub HandleSentDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Delete) Then
            DeleteFromCategory(ListCommand.Sent)
            RefreshSentState()
        End If
    End Sub
#End Region

#Region " Private Sub SentRetrieveItem"
    ''' <summary>
    ''' Each field of a SentRow from SentItems becomes one column, with FirstText kept in Tag.
    ''' The array order must follow the ListView's column order.
    ''' </summary>
    Private Sub SentRetrieveItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim info As SentRow = SentItems.Item(e.ItemIndex)
            Dim arr() As String = New String() _
                {info.SecondText, _
                 info.ThirdText, _
                 info.FourthText, _
                 info.FifthText, _
                 info.SixthText, _
                 info.SeventhText, _
                 info.EighthText, _
                 info.NinthText, _
                 info.TenthText}
            Dim lvi As ListViewItem = New ListViewItem(arr)
            lvi.Tag = info.FirstText
            e.Item = lvi
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub SentSearchItem"
    Private Sub SentSearchItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim search As New SentSearchState()
        search.SentSearchArgs = e
        Try
            search.SentSearchArgs.Index = SentItems.FindIndex(search.SentSearchArgs.StartIndex, _
                New Predicate(Of SentRow)(AddressOf search.MatchesSentText))
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub HandleFailedDelete"
    Private Sub HandleFailedDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Delete) Then
            DeleteFromCategory(ListCommand.Failed)
            UpdateFailedButtons()
        End If
    End Sub
#End Region

#Region " Private Sub FailedRetrieveItem"
    ''' <summary>
    ''' Ten fields of a FailedRow from FailedItems are shown, and Key is kept in Tag.
    ''' Out-of-range indexes are logged as in the other retrieve handlers.
    ''' </summary>
    Private Sub FailedRetrieveItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim info As FailedRow = FailedItems.Item(e.ItemIndex)
            Dim arr() As String = New String() _
                {info.Name, _
                 info.Number, _
                 info.Email, _
                 info.Group, _
                 info.Address, _
                 info.City, _
                 info.ZipCode, _
                 info.Note, _
                 info.Kind, _
                 info.Extra}
            Dim lvi As ListViewItem = New ListViewItem(arr)
            lvi.Tag = info.Key
            e.Item = lvi
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub FailedSearchItem"
    Private Sub FailedSearchItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim search As New FailedSearchState()
        search.SearchArgs = e
        Try
            search.SearchArgs.Index = FailedItems.FindIndex(search.SearchArgs.StartIndex, _
                New Predicate(Of FailedRow)(AddressOf search.MatchesPrefix))
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub HandleContactDelete"
    ''' <summary>
    ''' Deletes, then updates the outbox buttons to match the remaining selection.
    ''' </summary>
    Private Sub HandleContactDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Delete) Then
            DeleteSelectedContacts()
            UpdateContactButtons()
        End If
    End Sub
#End Region

#Region " Private Sub ContactRetrieveItem"
    ''' <summary>
    ''' Reads from ContactItems, and Key is kept in Tag. This ListView needs seven columns in this
    ''' order.
    ''' </summary>
    Private Sub ContactRetrieveItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim info As ContactRow = ContactItems.Item(e.ItemIndex)
            Dim arr() As String = New String() _
                {info.Sender, _
                 info.Received, _
                 info.Body, _
                 info.Status, _
                 info.Index, _
                 info.Service, _
                 info.Tag}
            Dim lvi As ListViewItem = New ListViewItem(arr)
            lvi.Tag = info.GroupID
            e.Item = lvi
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub ContactSearchItem"
    Private Sub ContactSearchItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim search As New ContactSearchState()
        search.SearchArgs = e
        Try
            search.SearchArgs.Index = ContactItems.FindIndex(search.SearchArgs.StartIndex, _
                New Predicate(Of ContactRow)(AddressOf search.MatchesPrefix))
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub HandleGroupDelete"
    Private Sub HandleGroupDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Delete) Then
            DeleteSelectedGroups()
            UpdateGroupButtons()
        End If
    End Sub
#End Region

#Region " Private Sub GroupRetrieveItem"
    ''' <summary>
    ''' Only SecondText and ThirdText are shown, and FirstText goes in Tag.
    ''' </summary>
    Private Sub GroupRetrieveItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim info As GroupRow = GroupItems.Item(e.ItemIndex)
            Dim arr() As String = New String() _
                {info.SecondText, _
                 info.ThirdText}
            Dim lvi As ListViewItem = New ListViewItem(arr)
            lvi.Tag = info.FirstText
            e.Item = lvi
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub GroupSearchItem"
    ''' <summary>
    ''' The prefix is matched the same way as in the other search handlers, but FindIndex is not
    ''' wrapped in a Try here, so its exceptions reach the caller.
    ''' </summary>
    Private Sub GroupSearchItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim search As New GroupSearchState()
        search.SearchArgs = e
        search.SearchArgs.Index = GroupItems.FindIndex(search.SearchArgs.StartIndex, _
            New Predicate(Of GroupRow)(AddressOf search.MatchesPrefix))
    End Sub
#End Region

#Region " Private Sub HandleScheduleDelete"
    Private Sub HandleScheduleDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Delete) Then
            DeleteSelectedSchedules()
            RefreshScheduleState()
        End If
    End Sub
#End Region

#Region " Private Sub ScheduleRetrieveItem"
    Private Sub ScheduleRetrieveItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim info As ScheduleRow = ScheduleItems.Item(e.ItemIndex)
            Dim arr() As String = New String() _
                {info.SecondText, _
                 info.ThirdText, _
                 info.FourthText}
            Dim lvi As ListViewItem = New ListViewItem(arr)
            lvi.Tag = info.FirstText
            e.Item = lvi
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub ScheduleSearchItem"
    Private Sub ScheduleSearchItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim search As New ScheduleSearchState()
        search.SearchArgs = e
        Try
            search.SearchArgs.Index = ScheduleItems.FindIndex(search.SearchArgs.StartIndex, _
                New Predicate(Of ScheduleRow)(AddressOf search.MatchesPrefix))
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub HandleKeywordDelete"
    Private Sub HandleKeywordDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Delete) Then
            DeleteSelectedKeywords()
            UpdateKeywordButtons()
        End If
    End Sub
#End Region

#Region " Private Sub KeywordRetrieveItem"
    ''' <summary>
    ''' Name, Amount and Comment become the columns, and Code is kept in Tag.
    ''' </summary>
    Private Sub KeywordRetrieveItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim info As KeywordRow = KeywordItems.Item(e.ItemIndex)
            Dim arr() As String = New String() _
                {info.Name, _
                 info.Amount, _
                 info.Comment}
            Dim lvi As ListViewItem = New ListViewItem(arr)
            lvi.Tag = info.Code
            e.Item = lvi
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub KeywordSearchItem"
    Private Sub KeywordSearchItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim search As New KeywordSearchState()
        search.SearchArgs = e
        Try
            search.SearchArgs.Index = KeywordItems.FindIndex(search.SearchArgs.StartIndex, _
                New Predicate(Of KeywordRow)(AddressOf search.MatchesPrefix))
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub OnShowResumeClick"
    ''' <summary>
    ''' Holds any thread waiting on _pauseEvent for as long as the resume dialog is open. The flag
    ''' is raised before the event is reset and cleared after it is set again, so the flag covers
    ''' the whole time the event is reset.
    ''' </summary>
    Private Sub OnShowResumeClick(ByVal sender As Object, ByVal e As System.EventArgs)
        _isPaused = True
        _pauseEvent.Reset()
        My.Forms.frmResume.ShowDialog()
        ' Runs only after ShowDialog returns, so waiting threads resume once the dialog is closed.
        _pauseEvent.Set()
        _isPaused = False
    End Sub
#End Region

#Region " Private Sub OnEnglishMenuItemClick"
    ''' <summary>
    ''' The language setting is saved before the process exits, so the restarted instance starts
    ''' with the new value.
    ''' </summary>
    Private Sub OnEnglishMenuItemClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            My.Settings.Language = StringResolver.ResolveString(1411208542)
            My.Settings.Save()
            Application.Exit()
            Application.Restart()
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub OnMissedCallColumnClick"
    Private Sub OnMissedCallColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        SortListView(missCallListView, e.Column, ListCommand.MissedCalls)
    End Sub
#End Region

#Region " Private Sub HandleMissedCallDelete"
    Private Sub HandleMissedCallDelete(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If (e.KeyCode = Keys.Delete) Then
            DeleteSelectedMissedCalls()
            RefreshMissedCallState()
        End If
    End Sub
#End Region

#Region " Private Sub MissedCallRetrieveItem"
    ''' <summary>
    ''' Value and Detail become the columns, and Title is kept in Tag.
    ''' </summary>
    Private Sub MissedCallRetrieveItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs)
        Try
            Dim info As MissedCallRow = MissedCallItems.Item(e.ItemIndex)
            Dim arr() As String = New String() _
                {info.Value, _
                 info.Detail}
            Dim lvi As ListViewItem = New ListViewItem(arr)
            lvi.Tag = info.Title
            e.Item = lvi
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub MissedCallSearchItem"
    Private Sub MissedCallSearchItem(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.SearchForVirtualItemEventArgs)
        Dim search As New MissedCallSearchState()
        search.MissedCallSearchArgs = e
        Try
            search.MissedCallSearchArgs.Index = MissedCallItems.FindIndex(search.MissedCallSearchArgs.StartIndex, _
                New Predicate(Of MissedCallRow)(AddressOf search.MatchesMissedCallNumber))
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub OnRefreshRequested"
    Private Sub OnRefreshRequested(ByVal sender As Object, ByVal e As System.EventArgs)
        StartReceiveThread()
    End Sub
#End Region

#Region " Private Sub OnAutoSendCheckedChanged"
    ''' <summary>
    ''' While missCallAutoreplyCheckBox is checked, the recipient box is locked to a fixed text. Unchecking it
    ''' clears the box and makes it editable again.
    ''' </summary>
    Private Sub OnAutoSendCheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If missCallAutoreplyCheckBox.Checked Then
            autoreplyKeywordTextBox.Enabled = False
            autoreplyKeywordTextBox.Text = StringResolver.ResolveString(1411208529)
        Else
            autoreplyKeywordTextBox.Enabled = True
            autoreplyKeywordTextBox.Text = String.Empty
        End If
    End Sub
#End Region

#Region " Private Sub OnClearContactsClick"
    Private Sub OnClearContactsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        DeleteSelectedMissedCalls()
        RefreshMissedCallState()
    End Sub
#End Region

#Region " Private Sub OnMissedCallSettingsClick"
    ''' <summary>
    ''' Tab index 2 must exist on the settings tab control. The three reload calls run after the
    ''' modal dialog closes, so changes made there are in effect before the delay state is
    ''' refreshed.
    ''' </summary>
    Private Sub OnMissedCallSettingsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim settingsForm As New frmSettings
        settingsForm.TabControl1.SelectTab(2)
        settingsForm.ShowDialog()
        LoadSettingsFromDb()
        LoadConfigFromDb()
        RefreshDelayState()
    End Sub
#End Region

#Region " Private Sub OnMissedCallTimerTick"
    ''' <summary>
    ''' Runs once per missCallTimer interval and starts a receive after missCallTimer.Tag ticks. Ticks that arrive
    ''' while _isBusy is set return before counting, so they do not move the next receive closer.
    ''' With Tag 5 and no busy ticks, the receive starts on the fifth tick.
    ''' </summary>
    Private Sub OnMissedCallTimerTick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If _isBusy Then
                Return
            End If
            _pendingTicks += 1
            ' missCallTimer.Tag holds the number of ticks between receives. It is compared directly
            ' against the Long counter.
            If _pendingTicks = missCallTimer.Tag Then
                StartReceiveThread()
                ' The count is reset only when no callback is pending. Otherwise it stays at the
                ' threshold, and because the test above is an equality, the next tick moves it
                ' past Tag.
                If Not _callbackPending Then
                    _pendingTicks = 0
                End If
            End If
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub OnQueueRefresh"
    Private Sub OnQueueRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadSelectedContact()
    End Sub
#End Region

#Region " Private Sub OnSelectAllMissedCallsClick"
    Private Sub OnSelectAllMissedCallsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        SetAllSelected(missCallListView, True)
    End Sub
#End Region

#Region " Private Sub OnUnselectAllMissedCallsClick"
    Private Sub OnUnselectAllMissedCallsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        SetAllSelected(missCallListView, False)
    End Sub
#End Region

#Region " Private Sub OnServiceRefresh"
    Private Sub OnServiceRefresh(ByVal sender As Object, ByVal e As System.EventArgs)
        LoadSelectedContact()
    End Sub
#End Region

#Region " Private Sub OnClearContactsMenu"
    Private Sub OnClearContactsMenu(ByVal sender As Object, ByVal e As System.EventArgs)
        DeleteSelectedMissedCalls()
        RefreshMissedCallState()
    End Sub
#End Region

#Region " Private Sub OnAutoTimerToggle"
    ''' <summary>
    ''' When the timer is switched off, the counter goes back to zero, so re-enabling it always
    ''' waits the full Tag count.
    ''' </summary>
    Private Sub OnAutoTimerToggle(ByVal sender As Object, ByVal e As System.EventArgs)
        If pollMissCallButton.Checked Then
            ReadDelayCount(True, False)
            pollMissCallButton.Checked = False
            pollMissCallButton.ToolTipText = StringResolver.ResolveString(1411209904)
            missCallTimer.Enabled = False
            _pendingTicks = 0
        Else
            ReadDelayCount(True, True)
            RefreshDelayState()
        End If
    End Sub
#End Region

#Region " Private Sub OnCheckUpdateClick"
    ''' <summary>
    ''' The update check runs on a background thread so the form is not blocked while SmsClient is
    ''' queried. IsBackground means the thread does not keep the process alive after the main window
    ''' closes.
    ''' </summary>
    Private Sub OnCheckUpdateClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim updateThread As New Thread(AddressOf CheckForUpdate)
            updateThread.IsBackground = True
            ' The thread's UI culture is set to AppHelper.DefaultCulture so resource strings read
            ' on it use that culture.
            updateThread.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)
            updateThread.Start()
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub CheckForUpdate"
    Private Sub CheckForUpdate()
        Try
            Dim version As String
            Dim client As SmsClient = New SmsClient
            ' The version number is built as text from major, separator and minor, then read by
            ' Convert.ToSingle using the current culture. For example, major 3 and minor 2 give
            ' 3.2 only when the resolved separator is read as that culture's decimal point.
            version = client.Version(Convert.ToSingle(CStr(My.Application.Info.Version.Major) & StringResolver.ResolveString(1411208570) & CStr(My.Application.Info.Version.Minor)))
            ' An empty reply from Version shows the message box and skips the update form.
            If version = String.Empty Then
                MessageBox.Show(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411208562)), StringResolver.ResolveString(1411190879), StringResolver.ResolveString(1411190824)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                Return
            End If
            Dim updateForm As New frmUpdate
            updateForm.UpdateText = version
            updateForm.ShowDialog()
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub InstallUpdate"
    ''' <summary>
    ''' Installed is set and saved only when Update returns True. Any exception is swallowed, so a
    ''' failed call leaves the setting as it was.
    ''' </summary>
    Private Sub InstallUpdate()
        Try
            Dim client As SmsClient = New SmsClient
            If client.Update(Convert.ToSingle(CStr(My.Application.Info.Version.Major) & StringResolver.ResolveString(1411208570) & CStr(My.Application.Info.Version.Minor))) Then
                My.Settings.Installed = True
                My.Settings.Save()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Private Sub CheckRegisteredVersion"
    ''' <summary>
    ''' Only the first row returned by LoadAll is read. With no rows nothing is checked, and the
    ''' Using block disposes the reader in both cases.
    ''' </summary>
    Private Sub CheckRegisteredVersion()
        Try
            Dim gateway As ProfileGateway
            Dim client As SmsClient = New SmsClient
            gateway = New ProfileGateway
            Using reader As OleDbDataReader = gateway.LoadAll()
                If reader.HasRows Then
                    reader.Read()
                    ' RInstalled is set only when NewVersion returns True for the two stored
                    ' column values and the current version number.
                    If client.NewVersion(reader(StringResolver.ResolveString(1411192242)).ToString, reader(StringResolver.ResolveString(1411192273)).ToString, Convert.ToSingle(CStr(My.Application.Info.Version.Major) & StringResolver.ResolveString(1411208570) & CStr(My.Application.Info.Version.Minor))) Then
                        My.Settings.RInstalled = True
                        My.Settings.Save()
                    End If
                End If
            End Using
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Private Sub OnSyncEnabledChanged"
    Private Sub OnSyncEnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        autoReplyWapPushUrlTextBox.Enabled = autoReplyWpUrlCheckBox.Checked
    End Sub
#End Region

#Region " Private Sub OnSaveWindowSize"
    ''' <summary>
    ''' Stores the window size on every resize except while closing. A maximized window is stored as
    ''' 0 by 0 so its restored size is not overwritten. A minimized window leaves the stored size
    ''' unchanged, but the settings are still saved.
    ''' </summary>
    Private Sub OnSaveWindowSize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Not _isClosing Then
            If WindowState <> FormWindowState.Minimized Then
                If WindowState = FormWindowState.Maximized Then
                    My.Settings.MainSize = New Size(0, 0)
                Else
                    My.Settings.MainSize = Size
                End If
            End If
            My.Settings.Save()
        End If
    End Sub
#End Region

#Region " Private Sub OnArabicMenuItemClick"
    Private Sub OnArabicMenuItemClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            My.Settings.Language = StringResolver.ResolveString(1411208577)
            My.Settings.Save()
            Application.Exit()
            Application.Restart()
        Catch ex As Exception
            AppHelper.AppendLog((StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace))
        End Try
    End Sub
#End Region

#Region " Private Sub OnSelectDefaultNode"
    ''' <summary>
    ''' Nodes(1) requires at least two root nodes. The same key selects both the child node and the
    ''' panel, so they must stay in step.
    ''' </summary>
    Private Sub OnSelectDefaultNode(ByVal sender As Object, ByVal e As System.EventArgs)
        treeViewMain.SelectedNode = treeViewMain.Nodes(1).Nodes(StringResolver.ResolveString(1411212970))
        SelectPanel(StringResolver.ResolveString(1411212970))
        ResetComposeFields()
    End Sub
#End Region

#Region " Private Sub LoadSelectedContact"
    ''' <summary>
    ''' Starts a reply to the selected missed calls: their numbers, joined with the separator the
    ''' number completion uses, become the recipients, and the compose panel opens.
    ''' </summary>
    Private Sub LoadSelectedContact()
        Dim numbers As New List(Of String)
        For Each index As Integer In missCallListView.SelectedIndices
            numbers.Add(MissedCallItems(index).Value)
        Next
        toContactTextBox.Text = String.Join(StringResolver.ResolveString(1411201458), numbers.ToArray())
        ResetForm()
    End Sub
#End Region

#Region " Private Sub ResetForm"
    ''' <summary>
    ''' Selects the compose folder, so the message that commands or a reply filled in is on screen.
    ''' </summary>
    Private Sub ResetForm()
        treeViewMain.SelectedNode = treeViewMain.Nodes(0).Nodes(StringResolver.ResolveString(1411212906))
    End Sub
#End Region

#Region " Private Sub ResetComposeFields"
    ''' <summary>
    ''' Empties the contact editor of the panel OnSelectDefaultNode opens, ready for a new contact.
    ''' </summary>
    Private Sub ResetComposeFields()
        nameTextBox.Text = String.Empty
        mobileTextBox.Text = String.Empty
        emailTextBox.Text = String.Empty
        extraInfoTextBox.Text = String.Empty
        groupTextBox.Text = String.Empty
    End Sub
#End Region

#Region " Class InboxSearchState"
    ''' <summary>
    ''' Each search state class keeps the args of one SearchForVirtualItem event so its method can
    ''' act as the FindIndex predicate. Each match is a current-culture, case-insensitive prefix
    ''' test on one field.
    ''' </summary>
    Friend NotInheritable Class InboxSearchState
        Public InboxSearchArgs As SearchForVirtualItemEventArgs

        Public Function MatchesInboxText(ByVal entry As InboxRow) As Boolean
            Return entry _
                .SecondText _
                .StartsWith(InboxSearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class
#End Region

#Region " Class MissedCallSearchState"
    Friend NotInheritable Class MissedCallSearchState
        Public MissedCallSearchArgs As SearchForVirtualItemEventArgs

        Public Function MatchesMissedCallNumber(ByVal entry As MissedCallRow) As Boolean
            Return entry _
                .Value _
                .StartsWith(MissedCallSearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class
#End Region

#Region " Class OutboxSearchState"
    Friend NotInheritable Class OutboxSearchState
        Public OutboxSearchArgs As SearchForVirtualItemEventArgs

        Public Function MatchesOutboxText(ByVal entry As OutboxRow) As Boolean
            Return entry _
                .Name _
                .StartsWith(OutboxSearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class
#End Region

#Region " Class SentSearchState"
    Friend NotInheritable Class SentSearchState
        Public SentSearchArgs As SearchForVirtualItemEventArgs

        Public Function MatchesSentText(ByVal entry As SentRow) As Boolean
            Return entry _
                .SecondText _
                .StartsWith(SentSearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class
#End Region

#Region " Class UnsentSearchState"
    Friend NotInheritable Class UnsentSearchState
        Public UnsentSearchArgs As SearchForVirtualItemEventArgs

        ''' <summary>
        ''' Matches on Timestamp, the first column of the unsent list, rather than on the message
        ''' body.
        ''' </summary>
        Public Function MatchesUnsentText(ByVal entry As UnsentRow) As Boolean
            Return entry _
                .Timestamp _
                .StartsWith(UnsentSearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class
#End Region

#Region " Class FailedSearchState"
    Partial Friend NotInheritable Class FailedSearchState
        Public SearchArgs As SearchForVirtualItemEventArgs
    End Class
#End Region

End Class
