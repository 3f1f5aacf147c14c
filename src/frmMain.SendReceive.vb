' Moves SMS messages between the database and serial modems on background threads. SendMessages
' saves the compose panel's message as Unsent records, and RequestRefresh copies those records
' into _contactTable and the configured modems into _groupTable, then starts one
' SendQueuedMessages thread per modem. The send workers share the message rows: each claims
' pending rows under SendLock and records every result under ResultLock, so SendLock, ResultLock,
' _contactTable and the counters are the state they share. ReceiveMessagesWorker, started by
' StartSendThread, reads one modem's stored messages into a DataSet, adds those whose time is not
' yet stored, and writes the set back. StartReceiveThread starts ReadMissedCallsWorker, and all
' three start methods refuse to run while _errorCount is above zero.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.Threading

Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Body of each send thread started by RequestRefresh. It takes the next _groupTable row as its
    ''' modem, configures and connects it, then walks every _contactTable row, sending the pending
    ''' ones and recording each outcome. The ConfigLoader it owns is disposed and _sendFinished
    ''' invoked on every exit path.
    ''' </summary>
    Private Sub SendQueuedMessages()
        Dim groupIndex As Integer
        ' Created before the Try so that the Finally block can dispose it even when configuration
        ' or connection throws.
        Dim modem As ConfigLoader = New ConfigLoader
        Dim portName As String = String.Empty

        Try
            Dim reportFlag As Boolean
            Dim sentTime As DateTime
            Dim listIndex As Integer
            Dim sentCount As Long
            Dim rowIndex As Long
            Dim deviceName As String
            Dim initCommand As String
            Dim connected As Boolean
            Dim extraFlag As Boolean
            Dim scheduledDate As DateTime
            Dim messageId As Long
            Dim messageText As String
            Dim recipientGroup As String
            Dim codingType As String
            Dim phoneNumber As String
            Dim contactName As String
            Dim messageSuffix As String

            ' This is this worker's own success count, shown in column 2 of its list item; it is
            ' separate from the shared _sentCount.
            sentCount = 0
            deviceName = String.Empty
            initCommand = String.Empty

            SyncLock SendLock
                ' RequestRefresh sets _groupTableTicks to -1, so the first worker gets row 0, the
                ' second row 1, and so on. Incrementing and reading under SendLock keeps two
                ' workers from taking the same modem row.
                _groupTableTicks += 1
                groupIndex = CInt(_groupTableTicks)
                ' Column 1 holds the port and column 10 the modem's name, in the row layout
                ' RequestRefresh builds.
                portName = _groupTable(groupIndex, 1)
                deviceName = _groupTable(groupIndex, 10)
                ' The list item added here is addressed by groupIndex in every later
                ' SetListViewSubItemText call of this worker, so the index doubles as the item
                ' key.
                Me.AddListViewItem(deviceName, groupIndex, AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212115)) & portName, StringResolver.ResolveString(1411193272))
            End SyncLock

            ' Columns 1 to 9 of the modem row go to the ConfigLoader in order. With the rows
            ' RequestRefresh builds, column 7 is empty, so initCommand stays empty and the
            ' AutoConnect branch below is the one taken.
            modem.SetDeviceName(portName)
            modem.SetBaudRate(CInt(_groupTable(groupIndex, 2)))
            modem.SetDataBits(CInt(_groupTable(groupIndex, 3)))
            modem.SetParity(_groupTable(groupIndex, 4))
            modem.SetStopBits(_groupTable(groupIndex, 5))
            modem.SetFlowControl(CInt(_groupTable(groupIndex, 6)))
            initCommand = _groupTable(groupIndex, 7)
            modem.ow(_groupTable(groupIndex, 8))
            modem.SetTimeout(CInt(_groupTable(groupIndex, 9)))
            ' These settings come from form fields, so every worker of a run gets the same values.
            modem.SetRetryCount(_retryCount)
            modem.SetMaxRetries(_maxRetries)
            modem.SetDefaultSender(_defaultSender)
            modem.SetConnectionString(_connectionString)
            modem.SetDeliveryReport(_deliveryReport)
            ' A non-empty _lastCommand turns on SetLogging(True) and passes SetLogFile a text built
            ' from it and this worker's device name.
            If _lastCommand.Length > 0 Then
                modem.SetLogging(True)
                modem.SetLogFile(_lastCommand & StringResolver.ResolveString(1411199805) & deviceName & StringResolver.ResolveString(1411212134))
            End If

            ' _currentState is set by ReceiveMessagesWorker from the profile. Basic, Standard,
            ' Enterprise and Corporate send one set of SendInit arguments; Professional and
            ' Ultimate send the second; None skips SendInit.
            If _currentState <> ModemState.None Then
                If _currentState = ModemState.Basic Or _currentState = ModemState.Standard Or _currentState = ModemState.Enterprise Or _currentState = ModemState.Corporate Then
                    modem.SendInit(StringResolver.ResolveString(1411212155), StringResolver.ResolveString(1411212166), StringResolver.ResolveString(1411212178))
                Else
                    modem.SendInit(StringResolver.ResolveString(1411212155), StringResolver.ResolveString(1411212210), StringResolver.ResolveString(1411212254))
                End If
            End If

            ' With an init command, the result of Connect is judged by GetResults() = 0. Without one,
            ' AutoConnect() decides. Either failure ends this worker before any row of _contactTable is touched.
            If initCommand <> String.Empty Then
                modem.Connect(initCommand)
                Select Case modem.GetResults()
                    Case 0
                        ' Replace with start 1 and count -1 substitutes every occurrence, so the
                        ' status text gets the port for one placeholder and the current time for
                        ' the other.
                        SetListViewSubItemText(groupIndex, 1, Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212258)).Replace(StringResolver.ResolveString(1411186851), portName), StringResolver.ResolveString(1411190879), Now.ToLongTimeString, 1, -1))
                    Case Else
                        SetListViewSubItemText(groupIndex, 1, AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212273)))
                        ' Return still runs the Finally block, so the modem is disposed and
                        ' _sendFinished fires even though no row was sent.
                        Return
                End Select
            Else
                connected = modem.AutoConnect()
                If connected Then
                    SetListViewSubItemText(groupIndex, 1, Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212258)).Replace(StringResolver.ResolveString(1411186851), portName), StringResolver.ResolveString(1411190879), Now.ToLongTimeString, 1, -1))
                Else
                    ' On failure the second placeholder takes GetLastError() instead of a time.
                    SetListViewSubItemText(groupIndex, 1, Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210244)).Replace(StringResolver.ResolveString(1411186851), portName), StringResolver.ResolveString(1411190879), modem.GetLastError(), 1, -1))
                    Return
                End If
            End If

            ' Every worker walks all rows from 0; rows already claimed by another worker fail the
            ' status test and are passed over, so rows go to whichever worker reaches them first.
            For rowIndex = 0 To _columnCount - 1
                ' Monitor.Enter is used instead of SyncLock because the lock is released at
                ' different points in the two branches below.
                Monitor.Enter(SendLock)
                If _isPaused Then
                    ' The wait happens while SendLock is held, so every other worker blocks at its
                    ' next Monitor.Enter; pausing thus halts all workers at their next row.
                    _pauseEvent.WaitOne()
                End If
                If _contactTable(rowIndex, 0) = StringResolver.ResolveString(1411193272) Then
                    ' _sentCount is raised when a row is claimed, before sending; a failure later
                    ' moves the row to _completedCount. Their sum counts claimed rows: 3 claimed
                    ' with one failed gives _sentCount 2 plus _completedCount 1, shown as 3 of
                    ' _columnCount.
                    Interlocked.Increment(_sentCount)
                    SetSecondaryStatusText(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210267)).Replace(StringResolver.ResolveString(1411186851), (_sentCount + _completedCount).ToString), StringResolver.ResolveString(1411190879), _columnCount.ToString, 1, -1))
                    ' Column n+1 of a row holds column n of the page record that RequestRefresh
                    ' read, so these indexes follow that reader's column order; columns 7 to 9 are
                    ' not used here.
                    messageId = CLng(_contactTable(rowIndex, 1))
                    recipientGroup = _contactTable(rowIndex, 2)
                    phoneNumber = _contactTable(rowIndex, 3)
                    messageText = _contactTable(rowIndex, 4)
                    codingType = _contactTable(rowIndex, 5)
                    scheduledDate = CDate(_contactTable(rowIndex, 6))
                    reportFlag = CBool(_contactTable(rowIndex, 10))
                    extraFlag = CBool(_contactTable(rowIndex, 11))
                    messageSuffix = _contactTable(rowIndex, 12)
                    contactName = _contactTable(rowIndex, 13)
                    ' Changing the status under SendLock claims the row, so no other worker
                    ' reading the same table sends it again.
                    _contactTable(rowIndex, 0) = StringResolver.ResolveString(1411193264)
                    ' The label shows the number alone, or the contact name followed by the number
                    ' wrapped in two resolved strings.
                    SetListViewSubItemText(groupIndex, 1, CStr(IIf(contactName = String.Empty, phoneNumber, contactName & StringResolver.ResolveString(1411210286) & phoneNumber & StringResolver.ResolveString(1411212469))))
                    ' SendLock is released before the slow modem call so that other workers can
                    ' claim and send rows at the same time.
                    Monitor.Exit(SendLock)

                    ' One coding value takes the path that also sends messageSuffix and calls
                    ' SendPreparedMessage(). Every other value must parse as an integer for
                    ' SetCodingType.
                    If codingType = StringResolver.ResolveString(1411210273) Then
                        modem.PrepareMessage(phoneNumber, messageText, messageSuffix, _autoSend)
                        modem.SendPreparedMessage()
                    Else
                        modem.SetCodingType(CInt(codingType))
                        modem.os(extraFlag)
                        modem.SendMessage(messageText, phoneNumber, _autoSend, reportFlag)
                    End If

                    ' The time is taken after the send returns, so it is the completion time
                    ' stored on the record and the list rows.
                    sentTime = Now

                    ' ResultLock serializes the recording of results from all workers: the
                    ' database save, the list updates and the progress value.
                    Monitor.Enter(ResultLock)
                    ' A result of 0 counts as success for the send just made. Any other value goes
                    ' to the failure branch, which stores GetLastError() as the record's slug.
                    If modem.GetResults() = 0 Then
                        ' The record is saved with parent id 1 on success and 2 on failure,
                        ' through ItemManager mode 1 with the message id set, while SendMessages
                        ' saves new records with mode 0.
                        Dim record As PageRecord = New PageRecord
                        Dim itemManager As ItemManager = New ItemManager

                        With record
                            .SetParentId(1)
                            .SetUpdatedAt(sentTime)
                            .SetAuthor(deviceName)
                            .SetSlug(String.Empty)
                            ' A message id above Integer.MaxValue throws OverflowException here,
                            ' which reaches the outer Catch while ResultLock is held; the Catch
                            ' releases it.
                            .SetId(CInt(messageId))
                            itemManager.SetMode(1)
                            itemManager.SaveItem(record)
                        End With

                        Dim contactService As ContactService = New ContactService
                        contactService.AddSent(phoneNumber)

                        ' An error while reading or updating the matching contactListView row is ignored
                        ' so the send loop goes on. Subitem 5 is a running count, so "3" becomes
                        ' "4". Subitem 6 takes the last send time.
                        Try
                            ' The search covers subitems and is not a prefix search, so the first
                            ' item whose text or any subitem text matches the whole number is
                            ' updated.
                            Dim contactItem As ListViewItem = contactListView.FindItemWithText(phoneNumber, True, 0, False)
                            If contactItem IsNot Nothing Then
                                contactItem.SubItems(5).Text = CStr(CDbl(contactItem.SubItems(5).Text) + 1)
                                contactItem.SubItems(6).Text = CStr(sentTime)
                            End If
                        Catch lookupError As Exception

                        End Try

                        Dim codingName As String

                        ' Numeric values 7, 8 and 16, the three that SendMessages offers from the
                        ' character box, get their own labels. Any other number, such as the 32
                        ' stored for WAP push, gets the same label as a non-numeric value.
                        If Not IsNumeric(codingType) Then
                            codingName = StringResolver.ResolveString(1411211361)
                        ElseIf CDbl(codingType) = 7 Then
                            codingName = StringResolver.ResolveString(1411211337)
                        ElseIf CDbl(codingType) = 8 Then
                            codingName = StringResolver.ResolveString(1411211359)
                        ElseIf CDbl(codingType) = 16 Then
                            codingName = StringResolver.ResolveString(1411211347)
                        Else
                            codingName = StringResolver.ResolveString(1411211361)
                        End If

                        ' On the prepared-message path the stored text is the message, a resolved
                        ' separator and the suffix; on the other path it is the message alone. The
                        ' two flags become one of two resolved strings each.
                        SentItems.Add(New SentRow(messageId.ToString, recipientGroup, phoneNumber, CStr(messageText & IIf(codingType = StringResolver.ResolveString(1411210273), StringResolver.ResolveString(1411211461) & messageSuffix, String.Empty)), deviceName, scheduledDate.ToString, sentTime.ToString, codingName, If(reportFlag, StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324)), If(extraFlag, StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))))

                        RefreshSentView()
                        sentCount += 1
                        ' The running success count of this worker goes in column 2 of its list
                        ' item.
                        SetListViewSubItemText(groupIndex, 2, sentCount.ToString)
                    Else
                        Dim failedRecord As PageRecord = New PageRecord
                        Dim failedManager As ItemManager = New ItemManager

                        With failedRecord
                            .SetParentId(2)
                            .SetUpdatedAt(sentTime)
                            .SetAuthor(deviceName)
                            ' The modem's last error text is stored with the failed record and is
                            ' shown again in the FailedRow below.
                            .SetSlug(modem.GetLastError())
                            .SetId(CInt(messageId))
                            failedManager.SetMode(1)
                            failedManager.SaveItem(failedRecord)
                        End With

                        ' The claimed row moves from _sentCount to _completedCount, so their sum
                        ' still counts it. _completedCount is only changed here, under ResultLock,
                        ' and reset by RequestRefresh.
                        Interlocked.Decrement(_sentCount)
                        _completedCount += 1

                        Dim failedCodingName As String

                        ' Same label rule as on the success path.
                        If Not IsNumeric(codingType) Then
                            failedCodingName = StringResolver.ResolveString(1411211361)
                        ElseIf CDbl(codingType) = 7 Then
                            failedCodingName = StringResolver.ResolveString(1411211337)
                        ElseIf CDbl(codingType) = 8 Then
                            failedCodingName = StringResolver.ResolveString(1411211359)
                        ElseIf CDbl(codingType) = 16 Then
                            failedCodingName = StringResolver.ResolveString(1411211347)
                        Else
                            failedCodingName = StringResolver.ResolveString(1411211361)
                        End If

                        FailedItems.Add(New FailedRow(messageId.ToString, recipientGroup, phoneNumber, CStr(messageText & IIf(codingType = StringResolver.ResolveString(1411210273), StringResolver.ResolveString(1411211461) & messageSuffix, String.Empty)), deviceName, scheduledDate.ToString, sentTime.ToString, modem.GetLastError(), failedCodingName, If(reportFlag, StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324)), If(extraFlag, StringResolver.ResolveString(1411211319), StringResolver.ResolveString(1411211324))))
                        RefreshFailedView()
                    End If

                    ' The progress range runs from 0 to _columnCount but the value is _sentCount,
                    ' which leaves out failures and includes rows still in flight: with 10 rows
                    ' and 2 failures the bar ends at 8.
                    SetProgressValue(_sentCount)

                    ' UnsentItems is removed at the same index as the matching item in the third
                    ' list view, so the list and the view must keep the same order and length. The
                    ' backward walk stops at the first item whose Tag equals messageId.
                    For listIndex = unsentListView.Items.Count - 1 To 0 Step -1
                        If CLng(unsentListView.Items(listIndex).Tag) = messageId Then
                            UnsentItems.RemoveAt(listIndex)
                            RefreshUnsentView()
                            Exit For
                        End If
                    Next
                    Monitor.Exit(ResultLock)
                Else
                    ' Rows already claimed or not pending only release the lock; nothing else
                    ' happens for them.
                    Monitor.Exit(SendLock)
                End If
            Next

            ' Reached after the whole table is walked; the worker's item shows the port and the
            ' finish time.
            SetListViewSubItemText(groupIndex, 1, Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210296)).Replace(StringResolver.ResolveString(1411186851), portName), StringResolver.ResolveString(1411190879), Now.ToLongTimeString, 1, -1))
        Catch ex As Exception
            ' A row that fails midway leaves its lock to the other workers.
            If Monitor.IsEntered(SendLock) Then Monitor.Exit(SendLock)
            If Monitor.IsEntered(ResultLock) Then Monitor.Exit(ResultLock)
            ' The report joins a resolved prefix, the message and the stack trace; the worker then
            ' ends through Finally.
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        Finally
            ' This runs on every exit, including the early Returns after a failed connection. The
            ' modem is always disposed and _sendFinished always fires.
            modem.Dispose()
            _sendFinished?.Invoke()
        End Try
    End Sub

    ''' <summary>
    ''' Puts the message of the compose panel in the Unsent folder, once per recipient: each number
    ''' or contact name of the number box, and each member of the groups named in the group box,
    ''' with the group as its category. RequestRefresh sends what is queued. Returns False when the
    ''' message is refused and reported.
    ''' </summary>
    Private Function SendMessages() As Boolean
        Try
            ' The same separator splits the number box, the group box and each contact's group
            ' list.
            Dim separator As String = StringResolver.ResolveString(1411201458)
            Dim recipients As New List(Of String())
            For Each name As String In Split(toContactTextBox.Text, separator)
                ' Each entry is matched against the contacts' Received field; on a match the
                ' contact's Sender is used as the number, otherwise the trimmed entry itself. With
                ' two entries, a contact name and a raw number, the first becomes that contact's
                ' Sender and the second stays as typed.
                Dim contact As Integer = ContactItems.FindIndex(Function(row) row.Received = name.Trim)
                ' Empty entries, such as the one after a trailing separator, are skipped; numbers
                ' from this box get an empty category.
                If name.Trim <> String.Empty Then recipients.Add(New String() {If(contact < 0, name.Trim, ContactItems(contact).Sender), String.Empty})
            Next
            For Each group As String In Split(toGroupTextBox.Text, separator)
                For Each row As ContactRow In ContactItems
                    ' A contact's Body is read as its list of groups. A contact in two named
                    ' groups, or named in both boxes, gets one record per match, since recipients
                    ' are not de-duplicated.
                    If group.Trim <> String.Empty AndAlso Array.IndexOf(Split(row.Body, separator), group.Trim) >= 0 Then recipients.Add(New String() {row.Sender, group.Trim})
                Next
            Next
            ' With no recipient the record's own check refuses the message: its name is empty.
            If recipients.Count = 0 Then recipients.Add(New String() {String.Empty, String.Empty})

            Dim manager As New ItemManager
            Dim ids As New List(Of String)
            ' One manager in mode 0 saves every record of this message.
            manager.SetMode(0)
            For Each recipient As String() In recipients
                Dim record As New PageRecord
                record.SetTitle(titleTextBox.Text)
                record.SetBody(messageTextBox.Text)
                record.SetName(recipient(0))
                ' The order field holds the coding: 32 for WAP push, otherwise 7, 8 or 16 for
                ' combo index 0, 1 or 2. Any other index throws IndexOutOfRangeException, which
                ' the Catch reports.
                record.SetOrder(If(wapPushCheckBox.Checked, 32, New Integer() {7, 8, 16}(characterToolStripComboBox.SelectedIndex)))
                record.SetCreatedAt(Now)
                record.SetIsPublished(alertButton.Checked)
                record.SetIsHidden(concatenateButton.Checked)
                record.SetCategory(recipient(1))
                record.SetNotes(If(wapPushCheckBox.Checked, wpUrlTextBox.Text, String.Empty))
                manager.SaveItem(record)
                ' The id is read after SaveItem, and the collected ids are what a scheduled entry
                ' later passes to RequestRefresh.
                ids.Add(record.GetId().ToString)
            Next
            ' A message scheduled with the compose panel's Schedule button waits in Unsent for the
            ' entry the scheduler dialog made: that entry sends these ids (OnSchedulerTick).
            If _isAutoreplyEnabled Then
                Dim entry As ScheduleRecord = _scheduler.GetPendingEntry()
                ' The ids are joined with commas, for example "12,13,14", the format
                ' RequestRefresh splits on.
                entry.SetQueryLeft(String.Join(",", ids.ToArray()))
                Dim store As New ScheduleService
                store.SetMode(0)
                store.SaveEntry(entry)
                LoadSchedules()
            End If
            ' The Unsent view is reloaded so the new records appear there.
            LoadUnsentMessages()
            Return True
        Catch ex As Exception
            ' The function falls off its end after reporting, so it returns False.
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Function

    ''' <summary>
    ''' Sends the Unsent folder, or only the messages whose ids the comma-separated list names. Each
    ''' message becomes a row of _contactTable, each modem set up for sending a row of _groupTable,
    ''' and one SendQueuedMessages worker starts per modem; the workers share the message rows.
    ''' While a send run is going (_errorCount counts its workers) nothing new starts.
    ''' </summary>
    Private Sub RequestRefresh(ByVal ids As String)
        Try
            ' _errorCount is set to the number of workers below, so a second request during a run
            ' returns here without touching the shared tables.
            If _errorCount > 0 Then Exit Sub
            Dim messages As New List(Of String())
            Dim manager As New ItemManager
            Using reader As OleDbDataReader = manager.LoadItemById(0)
                While reader.Read
                    ' An empty ids string takes every Unsent record. Otherwise the record's id
                    ' text must equal one comma-separated part exactly: "5,9" matches ids 5 and 9,
                    ' but "5, 9" matches only 5 because the second part is " 9".
                    If ids.Length = 0 OrElse Array.IndexOf(ids.Split(","c), reader(0).ToString) >= 0 Then
                        ' Status, then the page's columns 0 to 10, its WAP push address and the
                        ' contact name.
                        Dim row(13) As String
                        row(0) = StringResolver.ResolveString(1411193272)
                        ' Reader columns 0 to 10 fill row columns 1 to 11, and reader columns 11
                        ' and 12 are not copied.
                        For column As Integer = 1 To 11
                            row(column) = reader(column - 1).ToString
                        Next
                        row(12) = reader(13).ToString
                        row(13) = reader(StringResolver.ResolveString(1411211395)).ToString
                        messages.Add(row)
                    End If
                End While
            End Using

            ' The modems as frmSettings saves them (the rows with a port), each row in the order the
            ' worker hands it to the modem: id, port, baud rate, data bits, parity, stop bits, flow
            ' control, no init command, the two values saved empty, and the modem's name.
            Dim modems As New List(Of String())
            Dim registrations As New RegistrationService
            Using reader As OleDbDataReader = registrations.ListRegistrationsByFlag(False)
                While reader.Read
                    ' Registrations without a City value are left out, so they never become send
                    ' workers.
                    If Not IsDBNull(reader("City")) Then
                        modems.Add(New String() {reader("ID").ToString, reader("City").ToString, reader("Score").ToString, reader("Level").ToString, reader("Street").ToString, reader("Phone").ToString, _
                        reader("HouseNumber").ToString, String.Empty, reader("Email").ToString, reader("BirthYear").ToString, reader("site_name").ToString})
                    End If
                End While
            End Using
            ' With no modem nothing starts and _errorCount stays 0, so a later request can still
            ' run.
            If modems.Count = 0 Then
                SetStatusText(AppHelper.Resources2.GetString("Please setup your device before you can start to send SMS's."))
                Exit Sub
            End If
            ' No matching messages ends the request silently, before the shared tables change.
            If messages.Count = 0 Then Exit Sub

            ' The tables are rebuilt only here, after the guard above, so no running worker is
            ' reading them when they are replaced.
            ReDim _contactTable(messages.Count - 1, 13)
            For index As Integer = 0 To messages.Count - 1
                For column As Integer = 0 To 13
                    _contactTable(index, column) = messages(index)(column)
                Next
            Next
            ReDim _groupTable(modems.Count - 1, 10)
            For index As Integer = 0 To modems.Count - 1
                For column As Integer = 0 To 10
                    _groupTable(index, column) = modems(index)(column)
                Next
            Next
            _columnCount = messages.Count
            ' Set to -1 so that each worker's first increment yields its row index, starting at 0.
            _groupTableTicks = -1
            _sentCount = 0
            _completedCount = 0
            ' _errorCount holds the number of workers in this run, which blocks new runs and
            ' receive starts until it drops back.
            _errorCount = modems.Count
            _isBusy = True

            InitializeListColumns()
            SetStatusStripVisible(True, True)
            ' The range matches the number of message rows, the most that _sentCount can reach.
            SetProgressRange(0, _columnCount)
            SetControlsEnabled(True)
            ' One thread per modem row, so each row of _groupTable is taken by exactly one worker.
            ' Background threads do not keep the process alive, and the UI culture picks the
            ' language of the resource strings.
            For index As Integer = 1 To modems.Count
                Dim worker As Thread = New Thread(AddressOf SendQueuedMessages)
                worker.IsBackground = True
                worker.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)
                worker.Start()
            Next
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub StartSendThread()
        Try
            ' No receive starts while _activeJobs is set or a send run is active.
            If _activeJobs > 0 Or _errorCount > 0 Then Exit Sub
            Dim worker As Thread = New Thread(AddressOf ReceiveMessagesWorker)
            ' _activeJobs is set before Start so that a second call arriving while this worker
            ' runs exits at the guard.
            _activeJobs = 1
            worker.IsBackground = True
            worker.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)
            worker.Start()
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the stored messages of the first receiving modem, adds those not already stored to the
    ''' message table, and optionally deletes them from the modem. The ConfigLoader is disposed and
    ''' _receiveFinished invoked on every exit.
    ''' </summary>
    Private Sub ReceiveMessagesWorker()
        Dim messageCount As Integer
        ' Created before the Try so Finally can always dispose it.
        Dim modem As ConfigLoader = New ConfigLoader

        Try
            Dim deleteAfterRead As Boolean
            Dim messageData As DataSet
            Dim receivedTime As DateTime
            Dim calendar As GregorianCalendar
            Dim previousCount As Integer
            Dim repository As MessageRepositoryHolder
            Dim registrations As RegistrationService
            Dim profiles As ProfileGateway
            Dim year As Integer
            Dim readMode As Short
            Dim portName As String
            Dim memoryType As String
            Dim initCommand As String
            Dim modeLabel As String
            Dim index As Integer
            Dim matches As DataRow()
            Dim newRow As DataRow
            Dim secondIndex As Integer
            Dim secondMatches As DataRow()
            Dim secondRow As DataRow

            memoryType = String.Empty
            portName = String.Empty
            initCommand = String.Empty
            calendar = New GregorianCalendar
            repository = New MessageRepositoryHolder
            ' The count is taken before any new message is added and is later handed to LoadInbox.
            _currentIndex = repository.CountMessages()
            profiles = New ProfileGateway

            Using profileReader As OleDbDataReader = profiles.LoadAll()
                If profileReader.HasRows Then
                    ' Only the first profile row is read.
                    profileReader.Read()
                    ' Only the first profile row is read. When ValidateLicKey of the two fields equals the
                    ' third, the edition field picks the state. An edition matching none of the
                    ' six leaves _currentState as it was, and so does a missing profile row.
                    If AppHelper.ValidateLicKey(profileReader(StringResolver.ResolveString(1411192242)).ToString, profileReader(StringResolver.ResolveString(1411192273)).ToString) = profileReader(StringResolver.ResolveString(1411192309)).ToString & String.Empty Then
                        Dim edition As String
                        edition = profileReader(StringResolver.ResolveString(1411192273)).ToString
                        If edition = StringResolver.ResolveString(1411211904) Then
                            _currentState = ModemState.Basic
                        ElseIf edition = StringResolver.ResolveString(1411211950) Then
                            _currentState = ModemState.Standard
                        ElseIf edition = StringResolver.ResolveString(1411211952) Then
                            _currentState = ModemState.Professional
                        ElseIf edition = StringResolver.ResolveString(1411211998) Then
                            _currentState = ModemState.Enterprise
                        ElseIf edition = StringResolver.ResolveString(1411212006) Then
                            _currentState = ModemState.Corporate
                        ElseIf edition = StringResolver.ResolveString(1411212042) Then
                            _currentState = ModemState.Ultimate
                        End If
                    Else
                        _currentState = ModemState.None
                    End If

                    If _currentState <> ModemState.None Then
                        ' Unlike the send workers, only the first set of SendInit arguments is
                        ' used here, whatever the edition.
                        modem.SendInit(StringResolver.ResolveString(1411212155), StringResolver.ResolveString(1411212166), StringResolver.ResolveString(1411212178))
                    End If
                End If
            End Using

            registrations = New RegistrationService
            ' Only the first registration row of this filter is read and configured, so receiving
            ' uses a single modem.
            Using reader As OleDbDataReader = registrations.ListRegistrationsFiltered(True, False)
                If reader.HasRows Then
                    reader.Read()
                    portName = CStr(reader(StringResolver.ResolveString(1411196469)))
                    SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212115)) & portName)
                    modem.SetDeviceName(portName)
                    modem.SetBaudRate(CInt(reader(StringResolver.ResolveString(1411196510))))
                    modem.SetDataBits(CInt(reader(StringResolver.ResolveString(1411196543))))
                    modem.SetParity(CStr(reader(StringResolver.ResolveString(1411196546))))
                    modem.SetStopBits(CStr(reader(StringResolver.ResolveString(1411196577))))
                    modem.SetFlowControl(CInt(reader(StringResolver.ResolveString(1411196611))))
                    initCommand = CStr(reader(StringResolver.ResolveString(1411196646)))
                    modem.SetTimeout(CInt(reader(StringResolver.ResolveString(1411196694))))
                    modem.SetConcatenate(CBool(reader(StringResolver.ResolveString(1411195395))))
                    memoryType = CStr(reader(StringResolver.ResolveString(1411195445)))
                    ' readMode picks the listing: 0 and 1 list once with that value, and 4 lists
                    ' with 1 and then again with 0.
                    readMode = CShort(reader(StringResolver.ResolveString(1411195474)))
                    deleteAfterRead = CBool(reader(StringResolver.ResolveString(1411195369)))

                    If _lastCommand.Length > 0 Then
                        modem.SetLogging(True)
                        modem.SetLogFile(CStr(_lastCommand & StringResolver.ResolveString(1411199805) & reader(StringResolver.ResolveString(1411197028)) & StringResolver.ResolveString(1411212134)))
                    End If
                Else
                    ' With no receiving modem configured, the message box and the settings dialog
                    ' open from this worker thread, on the settings tab at index 2, and the worker
                    ' ends once the dialog closes.
                    MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210319)), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210307)), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                    Dim settingsForm As frmSettings = New frmSettings

                    settingsForm.TabControl1.SelectTab(2)
                    settingsForm.ShowDialog()
                    Exit Sub
                End If
            End Using

            SetStatusStripVisible(False, True)

            ' Same connection rule as in SendQueuedMessages: with an init command, Connect
            ' followed by GetResults() = 0; without one, AutoConnect.
            If initCommand <> String.Empty Then
                SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212115)) & portName)
                modem.Connect(initCommand)
                Select Case modem.GetResults()
                    Case 0
                        SetStatusText(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212258)).Replace(StringResolver.ResolveString(1411186851), portName), StringResolver.ResolveString(1411190879), Now.ToLongTimeString, 1, -1))
                    Case Else
                        SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212273)))
                        Exit Sub
                End Select
            ElseIf modem.AutoConnect() Then
                SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212115)) & portName)
                SetStatusText(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212258)).Replace(StringResolver.ResolveString(1411186851), portName), StringResolver.ResolveString(1411190879), Now.ToLongTimeString, 1, -1))
            Else
                SetSecondaryStatusText(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210244)).Replace(StringResolver.ResolveString(1411186851), portName), StringResolver.ResolveString(1411190879), modem.GetLastError(), 1, -1))
                Exit Sub
            End If

            ' The memory type read from the registration is selected before listing; a non-zero
            ' result ends the worker with the modem's error text shown.
            modem.SelectMemory(memoryType)
            SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210327)))
            If modem.GetResults() <> 0 Then
                SetSecondaryStatusText(modem.GetLastError())
                Exit Sub
            End If

            ' With no edition state the notice is shown but reading still goes on.
            If _currentState = ModemState.None Then MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210346)), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210366)), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            modeLabel = String.Empty

            ' Modes other than 0, 1 and 4 leave the label empty.
            If readMode = 0 Then
                modeLabel = StringResolver.ResolveString(1411210354)
            ElseIf readMode = 1 Or readMode = 4 Then
                modeLabel = StringResolver.ResolveString(1411210369)
            End If

            SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210394)).Replace(StringResolver.ResolveString(1411190879), modeLabel))

            If readMode <> 4 Then
                modem.ListMessages(readMode)
            Else
                modem.ListMessages(1)
            End If

            If modem.GetResults() <> 0 Then
                SetSecondaryStatusText(modem.GetLastError())
                Exit Sub
            End If

            ' The stored messages are loaded once, so both passes check for duplicates against
            ' this set and against rows added earlier in this run.
            messageData = repository.LoadMessageSet()

            If modem.GetMessageCount() > 0 Then
                messageCount = modem.GetMessageCount()
                For index = 1 To messageCount
                    Try
                        ' The modem time is read by fixed positions in the form dd/MM/yy,hh:mm:ss:
                        ' day at 0, month at 3, two-digit year at 6, hour at 9, minute at 12,
                        ' second at 15. ToFourDigitYear widens the year through the calendar's
                        ' TwoDigitYearMax.
                        year = calendar.ToFourDigitYear(CInt(modem.GetMessageTime(index).Substring(6, 2)))
                        receivedTime = New DateTime(year, CInt(modem.GetMessageTime(index).Substring(3, 2)), CInt(modem.GetMessageTime(index).Substring(0, 2)), CInt(modem.GetMessageTime(index).Substring(9, 2)), CInt(modem.GetMessageTime(index).Substring(12, 2)), CInt(modem.GetMessageTime(index).Substring(15, 2)))
                        ' A message counts as already stored when any row has the same received
                        ' time, so two different messages received in the same second keep only
                        ' the first.
                        matches = messageData.Tables(StringResolver.ResolveString(1411200495)).Select(StringResolver.ResolveString(1411210408) & CStr(receivedTime) & StringResolver.ResolveString(1411211874))

                        If matches.Length = 0 Then
                            newRow = messageData.Tables(StringResolver.ResolveString(1411200495)).NewRow()
                            ' Columns 1 to 3 get the sender number, text and time; column 0 is
                            ' left to the table.
                            newRow(1) = modem.GetMessageNumber(index)
                            newRow(2) = modem.GetMessageText(index)
                            newRow(3) = receivedTime
                            messageData.Tables(StringResolver.ResolveString(1411200495)).Rows.Add(newRow)
                        End If
                    Catch ex As Exception
                        ' The skipped message is not copied, so it is not deleted from the modem.
                        deleteAfterRead = False
                        Continue For
                    End Try
                Next

                ' One parse failure anywhere in the pass clears the flag, so either every listed
                ' message is deleted or none is.
                If deleteAfterRead Then
                    SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210423)).Replace(StringResolver.ResolveString(1411190879), modeLabel))
                    modem.DeleteListedMessages()
                End If
            End If

            If readMode = 4 Then
                SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210437)))
                ' The second listing in mode 4 uses value 0; deleteAfterRead keeps any clearing
                ' from the first pass.
                modem.ListMessages(0)
                If modem.GetResults() = 0 Then
                    If modem.GetMessageCount() > 0 Then
                        ' The first pass's count is kept so the total reported below covers both
                        ' passes.
                        previousCount = messageCount
                        messageCount = modem.GetMessageCount()
                        For secondIndex = 1 To messageCount
                            Try
                                year = calendar.ToFourDigitYear(CInt(modem.GetMessageTime(secondIndex).Substring(6, 2)))
                                receivedTime = New DateTime(year, CInt(modem.GetMessageTime(secondIndex).Substring(3, 2)), CInt(modem.GetMessageTime(secondIndex).Substring(0, 2)), CInt(modem.GetMessageTime(secondIndex).Substring(9, 2)), CInt(modem.GetMessageTime(secondIndex).Substring(12, 2)), CInt(modem.GetMessageTime(secondIndex).Substring(15, 2)))
                                secondMatches = messageData.Tables(StringResolver.ResolveString(1411200495)).Select(StringResolver.ResolveString(1411210408) & CStr(receivedTime) & StringResolver.ResolveString(1411211874))

                                If secondMatches.Length = 0 Then
                                    secondRow = messageData.Tables(StringResolver.ResolveString(1411200495)).NewRow()
                                    secondRow(1) = modem.GetMessageNumber(secondIndex)
                                    secondRow(2) = modem.GetMessageText(secondIndex)
                                    secondRow(3) = receivedTime
                                    messageData.Tables(StringResolver.ResolveString(1411200495)).Rows.Add(secondRow)
                                End If
                            Catch ex As Exception
                                deleteAfterRead = False
                                Continue For
                            End Try
                        Next

                        If deleteAfterRead Then
                            SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210459)))
                            modem.DeleteListedMessages()
                        End If

                        ' For example 3 messages from the first listing and 2 from the second
                        ' report 5.
                        messageCount = previousCount + messageCount
                    End If
                End If
            End If

            ' SetMode(1) is called before FillMessages(messageData) writes the gathered rows back.
            repository.SetMode(1)
            ' The whole DataSet, including the rows added in this run, is written back through the
            ' repository.
            repository.FillMessages(messageData)
            SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210473)))

            If messageCount > 0 Then
                ' Invoke runs LoadInbox on the UI thread with the index read from CountMessages()
                ' at the start.
                Me.Invoke(New Action(Of Integer, String)(AddressOf LoadInbox), _currentIndex, String.Empty)
            End If

            SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210495)))

            If messageCount > 0 Then
                ' The status text fills three placeholders: the port, the current time and the
                ' number of messages read.
                SetStatusText(Replace(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210482)).Replace(StringResolver.ResolveString(1411210496), portName), StringResolver.ResolveString(1411186851), Now.ToLongTimeString, 1, -1), StringResolver.ResolveString(1411190879), messageCount.ToString, 1, -1))
            Else
                SetStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210522)))
            End If

            SetSecondaryStatusText(String.Empty)
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        Finally
            modem.Dispose()
            ' Runs on every exit, including the early Exit Subs after a missing modem or a failed
            ' connection.
            _receiveFinished?.Invoke()
        End Try
    End Sub

    Private Sub StartReceiveThread()
        Try
            ' This is the same guard as above but on _pendingCount, and the thread started runs
            ' ReadMissedCallsWorker.
            If _pendingCount > 0 Or _errorCount > 0 Then Exit Sub
            Dim worker As Thread = New Thread(AddressOf ReadMissedCallsWorker)
            ' _pendingCount is set before Start so that a second call while this worker runs exits
            ' at the guard.
            _pendingCount = 1
            worker.IsBackground = True
            worker.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)
            worker.Start()
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

End Class
