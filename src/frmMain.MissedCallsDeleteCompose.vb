Imports System.Data.OleDb
Imports System.Globalization
Imports System.Text

Partial Public Class frmMain
    Inherits Form

#Region "Form"

    Private Declare Function SendMessageA Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer

    Private Sub ReadMissedCallsWorker()
        Dim gsmCommand As New ConfigLoader
        Dim gsmReader As OleDbDataReader
        Dim strDeviceName, strPortName As String
        Dim strPortSet As String
        Dim strBaud As String
        Dim intMissCall As Integer
        Dim callback As ReadMissCallCompleteHandler

        Try
            strDeviceName = String.Empty
            strPortName = String.Empty

            Dim setDate As GregorianCalendar
            setDate = New GregorianCalendar

            Dim gsmStorage As New DatabaseGateway()
            ' The row count becomes _progressValue, which is used later as a folder index. An
            ' empty string gives 0.
            strPortSet = CStr(gsmStorage.CountRows())

            If strPortSet.Length = 0 Then
                _progressValue = 0
            Else
                _progressValue = Convert.ToInt32(strPortSet)
            End If

            Dim setDSettings As New ProfileGateway
            gsmReader = setDSettings.LoadAll()
            With gsmReader
                If .HasRows Then
                    .Read()

                    ' A baud state is set only when the port and speed, passed through
                    ' ValidateLicKey, equal setName. A speed outside the listed cases leaves
                    ' _currentState as it was.
                    If AppHelper.ValidateLicKey(.Item("setPort").ToString, .Item("setPortSpeed").ToString) = .Item("setName").ToString & String.Empty Then
                        strBaud = .Item("setPortSpeed").ToString
                        Select Case strBaud
                            Case "110" : _currentState = ModemState.Baud110
                            Case "300" : _currentState = ModemState.Baud300
                            Case "1200" : _currentState = ModemState.Baud1200
                            Case "2400" : _currentState = ModemState.Baud2400
                            Case "9600" : _currentState = ModemState.Baud9600
                            Case "19200" : _currentState = ModemState.Baud19200
                        End Select
                    Else
                        _currentState = ModemState.Unknown
                    End If

                    ' SendInit is called only for the 1200 and 19200 states.
                    If _currentState = ModemState.Baud1200 Or _currentState = ModemState.Baud19200 Then
                        gsmCommand.SendInit(StringResolver.ResolveString(1411212155), StringResolver.ResolveString(1411212210), StringResolver.ResolveString(1411212254))
                    End If
                End If
            End With
            ' The reader must be closed before the variable is reused for the registration query.
            gsmReader.Close()

            Dim devConfigs As New RegistrationService
            gsmReader = devConfigs.ListRegistrationsFiltered(True, True)

            With gsmReader
                If .HasRows Then
                    .Read()
                    strDeviceName = CStr(.Item("cnfName"))
                    SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212115)) + strDeviceName)
                    gsmCommand.SetDeviceName(strDeviceName)
                    gsmCommand.SetBaudRate(CInt(.Item(StringResolver.ResolveString(1411196510))))
                    gsmCommand.SetDataBits(CInt(.Item(StringResolver.ResolveString(1411196543))))
                    gsmCommand.SetParity(CStr(.Item(StringResolver.ResolveString(1411196546))))
                    gsmCommand.SetStopBits(CStr(.Item(StringResolver.ResolveString(1411196577))))
                    gsmCommand.SetFlowControl(CInt(.Item(StringResolver.ResolveString(1411196611))))
                    strPortName = CStr(.Item(StringResolver.ResolveString(1411196646)))
                    gsmCommand.SetTimeout(CInt(.Item(StringResolver.ResolveString(1411196694))))
                    ' Logging is turned on only when _lastCommand is non-empty. The log file name
                    ' is built from it, a resolved separator, a column value and "txt".
                    If _lastCommand.Length > 0 Then
                        gsmCommand.SetLogging(True)
                        gsmCommand.SetLogFile(CStr(_lastCommand + StringResolver.ResolveString(1411199805) & .Item(StringResolver.ResolveString(1411197028)) & "txt"))
                    End If
                Else
                    ' With no registered device, the reader is closed and the settings dialog
                    ' opens on its third tab. The method then returns without connecting.
                    gsmReader.Close()
                    MessageBox.Show(AppHelper.Resources2.GetString("Please setup your device before you can start to send SMS's."), AppHelper.Resources2.GetString("Device not found."), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                    Dim setSettings As New frmSettings
                    setSettings.TabControl1.SelectTab(2)
                    setSettings.ShowDialog()

                    callback = _missCallReadFinished
                    If callback IsNot Nothing Then callback.Invoke()
                    Exit Sub
                End If
            End With
            gsmReader.Close()

            Call SetStatusStripVisible(False, True)

            ' A stored port name means an explicit connect. Otherwise AutoConnect probes for the
            ' device.
            If strPortName <> String.Empty Then
                SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212115)) + strDeviceName)
                gsmCommand.Connect(strPortName)

                ' GetResults returns 0 on success. Any other value is followed by GetLastError for
                ' the message.
                If gsmCommand.GetResults() = 0 Then
                    SetStatusText(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212258)).Replace(StringResolver.ResolveString(1411186851), strDeviceName), StringResolver.ResolveString(1411190879), Now.ToLongTimeString()))
                Else
                    SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212273)))
                    callback = _missCallReadFinished
                    If callback IsNot Nothing Then callback.Invoke()
                    Exit Sub
                End If
            ElseIf gsmCommand.AutoConnect() Then
                SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212115)) + strDeviceName)
                SetStatusText(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212258)).Replace(StringResolver.ResolveString(1411186851), strDeviceName), StringResolver.ResolveString(1411190879), Now.ToLongTimeString()))
            Else
                SetSecondaryStatusText(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210244)).Replace(StringResolver.ResolveString(1411186851), strDeviceName), StringResolver.ResolveString(1411190879), gsmCommand.GetLastError()))
                callback = _missCallReadFinished
                If callback IsNot Nothing Then callback.Invoke()
                Exit Sub
            End If

            ' The relative file name resolves against the process's current directory.
            gsmCommand.ImportSettings("sms.ini")
            SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210327)))

            ' Each failed device step re-enables the form and returns before later steps run.
            If gsmCommand.GetResults() <> 0 Then
                SetSecondaryStatusText(gsmCommand.GetLastError())
                Me.Enabled = True
                callback = _missCallReadFinished
                If callback IsNot Nothing Then callback.Invoke()
                Exit Sub
            End If

            ' Unknown is set when the stored port and speed did not match setName. The user is
            ' only told, and the import goes on.
            If _currentState = ModemState.Unknown Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210346)), AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210366)), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            End If

            SetSecondaryStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210394)))
            gsmCommand.FlushStorage()

            If gsmCommand.GetResults() <> 0 Then
                SetSecondaryStatusText(gsmCommand.GetLastError())
                Me.Enabled = True
                callback = _missCallReadFinished
                If callback IsNot Nothing Then callback.Invoke()
                Exit Sub
            End If

            ' The data set is read before the new MissedCalls rows are added to it. ProcessDataSet
            ' below then handles the existing and new rows together.
            Dim gsmData As DataSet = gsmStorage.ReadAll()

            ' The device reports missed calls newest first, at index 1. MissCallPhone holds the
            ' index-1 number saved on the previous run. Only calls before that number are new.
            ' Example: 5 calls with the saved number at index 3 gives intMissCall = 2, so indices
            ' 2 and 1 are recorded. With no saved number, all 5 are recorded.
            If gsmCommand.CheckMissCall() > 0 Then
                Dim strPhoneNumber As String = String.Empty
                intMissCall = gsmCommand.CheckMissCall()
                If My.Settings.MissCallPhone.Length > 0 Then
                    strPhoneNumber = My.Settings.MissCallPhone
                    For Count As Integer = 1 To intMissCall
                        ' Matching is by number only and the first equal index ends the scan. If
                        ' there is no match, the full count is kept.
                        If strPhoneNumber = gsmCommand.GetNumber(Count) Then
                            intMissCall = Count - 1
                            Exit For
                        End If
                    Next
                End If
                ' The newest number is saved right away as the marker for the next run, even if a
                ' row below fails to add.
                My.Settings.MissCallPhone = gsmCommand.GetNumber(1)
                My.Settings.Save()
                ' Going from intMissCall down to 1 adds the oldest new call first.
                For counter As Integer = intMissCall To 1 Step -1
                    Try
                        Dim intYear As Integer
                        intYear = setDate.ToFourDigitYear(Now.Year)
                        ' The timestamp is the time of import, not the time of the call. Rows
                        ' added in one pass may share the same second.
                        Dim setTime As DateTime = New DateTime(intYear, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)

                        Dim missNumber As DataRow
                        missNumber = gsmData.Tables("MissedCalls").NewRow

                        ' Columns are set by position. Column 0 is not set here.
                        missNumber.Item(1) = gsmCommand.GetNumber(counter)
                        missNumber.Item(2) = setTime

                        gsmData.Tables("MissedCalls").Rows.Add(missNumber)
                    Catch ex As Exception

                    Finally
                    End Try
                Next
            End If

            gsmStorage.SetMode(1)
            gsmStorage.ProcessDataSet(gsmData)

            SetSecondaryStatusText(AppHelper.Resources2.GetString("Importing stored messages"))

            If intMissCall > 0 Then

                ' Invoke runs LoadMissedCalls on the UI thread and waits for it. The index
                ' comes from the row count read at the start.
                Me.Invoke(New Action(Of Integer, String)(AddressOf LoadMissedCalls), _progressValue, String.Empty)

            End If

            SetSecondaryStatusText(AppHelper.Resources2.GetString("Please wait loading card..."))

            If intMissCall > 0 Then
                ' The resolved placeholders are replaced with the device name, the time and the
                ' count of new missed calls.
                SetStatusText(Replace(Replace(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210482)).Replace(StringResolver.ResolveString(1411210496), strDeviceName), StringResolver.ResolveString(1411186851), Now.ToLongTimeString()), StringResolver.ResolveString(1411190879), intMissCall.ToString()))
            Else
                SetStatusText(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411210522)))
            End If

            SetSecondaryStatusText(String.Empty)

            Return

        Catch ex As Exception

            ' Exceptions are only written to the log. The user sees just the status text already
            ' set.
            AppHelper.AppendLog("EXECEPTION TEXT: " + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)

        Finally
            ' Finally runs on every exit, including each Exit Sub in the Try block, so the device
            ' object is always disposed here.
            gsmCommand.Dispose()

            callback = _missCallReadFinished
            If callback IsNot Nothing Then callback.Invoke()
        End Try

    End Sub

    Private Sub DeleteSelectedContacts()
        Try
            If MessageBox.Show("Are you sure you want to delete the selected Block No's?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim deletedContact As New ContactRecord
                Dim contactService As New ContactService

                ' Selected indices are walked from last to first, so RemoveAt does not shift the
                ' positions still to be handled.
                For i As Integer = contactListView.SelectedIndices.Count - 1 To 0 Step -1

                    ' contactListBox feeds number completion for toContactTextBox, so removing the
                    ' entry stops it being offered.
                    contactListBox.Items.Remove(contactListView.Items(contactListView.SelectedIndices(i)).SubItems(0).Text)
                    groupContactsListBox.Items.Remove(contactListView.Items(contactListView.SelectedIndices(i)).SubItems(0).Text)
                    fullContactsListBox.Items.Remove(contactListView.Items(contactListView.SelectedIndices(i)).SubItems(0).Text)

                    ' Tag holds the database id. The database row is deleted before the in-memory
                    ' item, so an exception stops the loop with later items untouched.
                    deletedContact.SetId(Convert.ToInt32(contactListView.Items(contactListView.SelectedIndices(i)).Tag))
                    contactService.DeleteContact(deletedContact)
                    ContactItems.RemoveAt(contactListView.SelectedIndices(i))
                Next
                ' Setting VirtualListSize clears the selection, so it is set once the loop has read
                ' every selected index.
                ' The virtual list must always report the same count as its backing list.
                contactListView.VirtualListSize = ContactItems.Count

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DeleteSelectedGroups()
        Try
            If MessageBox.Show("Are you sure you want to delete the selected No's?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim deletedGroup As New GroupRecord
                Dim groupService As New GroupService

                For i As Integer = groupListView.SelectedIndices.Count - 1 To 0 Step -1

                    ' groupListBox feeds number completion for toGroupTextBox.
                    groupListBox.Items.Remove(groupListView.Items(groupListView.SelectedIndices(i)).SubItems(0).Text)
                    deletedGroup.SetId(Convert.ToInt32(groupListView.Items(groupListView.SelectedIndices(i)).Tag))
                    groupService.DeleteGroup(deletedGroup)
                    GroupItems.RemoveAt(groupListView.SelectedIndices(i))
                Next
                groupListView.VirtualListSize = GroupItems.Count

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DeleteSelectedInbox()
        Try
            If MessageBox.Show("Are you sure you want to delete the selected Sms(s)?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim convErase As New MessageRecord
                Dim delConversation As New MessageRepositoryHolder

                For i As Integer = inboxListView.SelectedIndices.Count - 1 To 0 Step -1

                    convErase.SetId(Convert.ToInt32(inboxListView.Items(inboxListView.SelectedIndices(i)).Tag))
                    delConversation.DeleteMessage(convErase)
                    InboxItems.RemoveAt(inboxListView.SelectedIndices(i))
                Next
                inboxListView.VirtualListSize = InboxItems.Count

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub

    Private Sub DeleteSelectedMissedCalls()
        Try
            If MessageBox.Show("Are you sure you want to delete the selected Sms(s)?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim deleteHistory As New LogEntry
                Dim delSentSms As New DatabaseGateway

                For i As Integer = missCallListView.SelectedIndices.Count - 1 To 0 Step -1

                    deleteHistory.SetId(Convert.ToInt32(missCallListView.Items(missCallListView.SelectedIndices(i)).Tag))
                    delSentSms.SaveEntry(deleteHistory)
                    MissedCallItems.RemoveAt(missCallListView.SelectedIndices(i))
                Next
                missCallListView.VirtualListSize = MissedCallItems.Count

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub

    Private Sub DeleteSelectedKeywords()
        Try
            If MessageBox.Show("Are you sure you want to delete the selected Sms(s)?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim deleteHistory As New UserProfile
                Dim delSentSms As New UserProfileService

                For i As Integer = autoreplyListView.SelectedIndices.Count - 1 To 0 Step -1

                    deleteHistory.SetId(Convert.ToInt32(autoreplyListView.Items(autoreplyListView.SelectedIndices(i)).Tag))
                    delSentSms.DeleteProfile(deleteHistory)
                    KeywordItems.RemoveAt(autoreplyListView.SelectedIndices(i))
                Next
                autoreplyListView.VirtualListSize = KeywordItems.Count

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub

    Private Sub DeleteFromCategory(ByVal e As ListCommand)
        Try
            If MessageBox.Show("Are you sure you want to delete the selected Sms(s)?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim deleteHistory As New PageRecord
                Dim delSms As New ItemManager

                ' One entity object is reused for every id. Any other ListCommand value deletes
                ' nothing.
                Select Case e
                    Case ListCommand.Unsent
                        For i As Integer = unsentListView.SelectedIndices.Count - 1 To 0 Step -1

                            deleteHistory.SetId(Convert.ToInt32(unsentListView.Items(unsentListView.SelectedIndices(i)).Tag))
                            delSms.DeleteItem(deleteHistory)
                            UnsentItems.RemoveAt(unsentListView.SelectedIndices(i))

                        Next
                        unsentListView.VirtualListSize = UnsentItems.Count
                    Case ListCommand.Sent
                        For i As Integer = sentListView.SelectedIndices.Count - 1 To 0 Step -1

                            deleteHistory.SetId(Convert.ToInt32(sentListView.Items(sentListView.SelectedIndices(i)).Tag))
                            delSms.DeleteItem(deleteHistory)
                            SentItems.RemoveAt(sentListView.SelectedIndices(i))

                        Next
                        sentListView.VirtualListSize = SentItems.Count
                    Case ListCommand.Failed
                        For i As Integer = failedListView.SelectedIndices.Count - 1 To 0 Step -1

                            deleteHistory.SetId(Convert.ToInt32(failedListView.Items(failedListView.SelectedIndices(i)).Tag))
                            delSms.DeleteItem(deleteHistory)
                            FailedItems.RemoveAt(failedListView.SelectedIndices(i))

                        Next
                        failedListView.VirtualListSize = FailedItems.Count
                End Select

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub

    Private Sub DeleteSelectedOutbox()
        Try
            If MessageBox.Show("Are you sure you want to delete the selected Sms(s)?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim deleteInbox As New Article
                Dim delRefuseList As New ArticleService

                For i As Integer = outboxListView.SelectedIndices.Count - 1 To 0 Step -1

                    deleteInbox.SetId(Convert.ToInt32(outboxListView.Items(outboxListView.SelectedIndices(i)).Tag))
                    delRefuseList.DeleteArticle(deleteInbox)
                    OutboxItems.RemoveAt(outboxListView.SelectedIndices(i))

                Next
                outboxListView.VirtualListSize = OutboxItems.Count

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message + Environment.NewLine + ex.StackTrace)
        End Try
    End Sub

    Private Sub DeleteSelectedSchedules()
        Try
            If MessageBox.Show("Are you sure you want to delete the selected Template?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim deleteTemplate As New ScheduleRecord
                Dim delTemplateList As New ScheduleService

                For i As Integer = schedulerListView.SelectedIndices.Count - 1 To 0 Step -1

                    deleteTemplate.SetId(Convert.ToInt32(schedulerListView.Items(schedulerListView.SelectedIndices(i)).Tag))
                    delTemplateList.DeleteEntry(deleteTemplate)
                    ScheduleItems.RemoveAt(schedulerListView.SelectedIndices(i))
                Next
                schedulerListView.VirtualListSize = ScheduleItems.Count

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message + Environment.NewLine + ex.StackTrace)
        End Try

    End Sub

    Private Sub OpenTextFile(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim bolUniCode As Boolean
        Dim strFileName, strUniCode As String
        Dim sw As IO.BinaryReader
        Dim readBytes() As Byte
        Dim encoder As UnicodeEncoding

        Try
            ' Replace changes every occurrence of "bin" in the path, not only the last folder.
            openFileDialog1.InitialDirectory = Replace(My.Application.Info.DirectoryPath, "bin", StringResolver.ResolveString(1411210958)) + StringResolver.ResolveString(1411210988)
            openFileDialog1.DefaultExt = "txt"
            openFileDialog1.Filter = "All files (*.*)|*.*"
            openFileDialog1.FilterIndex = 1
            openFileDialog1.FileName = String.Empty
            If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            strUniCode = String.Empty
            strFileName = openFileDialog1.FileName
            sw = New IO.BinaryReader(IO.File.OpenRead(strFileName))
            ' The whole file is read at once. CInt limits the length to Int32.
            readBytes = sw.ReadBytes(CInt(sw.BaseStream.Length))
            sw.Close()

            ' Only UTF-16 little-endian text with a byte order mark (FF FE) is accepted. A file of
            ' the mark alone, 2 bytes, is rejected.
            If readBytes.Length > 2 Then
                If readBytes(0) = &HFF And readBytes(1) = &HFE Then
                    bolUniCode = True
                End If
            End If

            If bolUniCode Then
                encoder = New UnicodeEncoding
                ' GetString keeps the mark as U+FEFF, so Substring(1) drops it. Example: bytes FF
                ' FE 41 00 decode to U+FEFF "A", leaving "A".
                strUniCode = encoder.GetString(readBytes).Substring(1)
            Else
                MessageBox.Show(AppHelper.Resources2.GetString("The file format is not supported."), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                strUniCode = String.Empty
            End If

            messageTextBox.Text = strUniCode

        Catch ex As Exception

            AppHelper.AppendLog("EXECEPTION TEXT: " + ex.Message + Environment.NewLine + Environment.NewLine + ex.StackTrace)

        End Try
    End Sub

    Private Sub PasteNameSnippet(ByVal sender As System.Object, ByVal e As System.EventArgs)
        messageTextBox.Paste(StringResolver.ResolveString(1411211838))
    End Sub

    Private Sub PasteMobileSnippet(ByVal sender As System.Object, ByVal e As System.EventArgs)
        messageTextBox.Paste(StringResolver.ResolveString(1411211843))
    End Sub

    Private Sub PasteEmailSnippet(ByVal sender As System.Object, ByVal e As System.EventArgs)
        messageTextBox.Paste(StringResolver.ResolveString(1411211853))
    End Sub

    Private Sub PasteExtraInfoSnippet(ByVal sender As System.Object, ByVal e As System.EventArgs)
        messageTextBox.Paste(StringResolver.ResolveString(1411211856))
    End Sub

    Private Sub ToggleExtraPanel(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' unicodeButton is shown only for the third coding entry (16).
        If characterToolStripComboBox.SelectedIndex = 2 Then
            unicodeButton.Visible = True
        Else
            unicodeButton.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Completes only the text after the last separator, or the whole text when there is none. The
    ''' completed tail is left selected, so the next keystroke replaces it.
    ''' </summary>
    Private Sub CompleteFromList(ByVal txtNum As TextBox, ByVal lstName As ListBox)
        ' InStrRev is 1-based and returns 0 when the separator is absent.
        Dim CursorStart As Long = InStrRev(txtNum.Text, StringResolver.ResolveString(1411201458))
        Select Case CursorStart
            Case Is > 0
                Dim TypedString As String = Mid(txtNum.Text, CInt(CursorStart + 1))
                ' FindString is LB_FINDSTRING, which Mono lacks: it searches the whole list for the first
                ' item starting with the text, ignoring case. It returns -1 on no match, which
                ' clears the selection.
                lstName.SelectedIndex = lstName.FindString(TypedString)

                If (lstName.SelectedIndex <> -1) Then
                    Dim CursorPosition As Long = txtNum.TextLength
                    ' The typed characters are kept as entered, and only the rest of the matched
                    ' item is appended.
                    txtNum.Text = (txtNum.Text.Substring(0, InStrRev(txtNum.Text, StringResolver.ResolveString(1411201458))) + TypedString) & Mid(lstName.Text, Len(TypedString) + 1)
                    txtNum.SelectionStart = CInt(CursorPosition)
                    txtNum.SelectionLength = CInt(txtNum.TextLength - CursorPosition)
                End If
            Case Else
                Dim TypedString As String = txtNum.Text
                lstName.SelectedIndex = lstName.FindString(TypedString)
                If (lstName.SelectedIndex <> -1) Then
                    Dim CursorPosition As Long = txtNum.TextLength
                    ' Example: typed "Jo" matching "John" gives "John", with SelectionStart 2 and
                    ' SelectionLength 2.
                    txtNum.Text = TypedString + Mid(lstName.Text, Len(TypedString) + 1)
                    txtNum.SelectionStart = CInt(CursorPosition)
                    txtNum.SelectionLength = CInt(txtNum.TextLength - CursorPosition)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Backspace and Delete set the flag, so the next TextChanged skips completion. Otherwise
    ''' removing the selected tail would refill it at once.
    ''' </summary>
    Private Sub OnMessageKeyDown(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            _deleteKeyPressed = True
        End If

    End Sub

    Private Sub OnMessageTextChanged(sender As Object, e As EventArgs)

        ' The flag is shared by both boxes and cleared by whichever TextChanged comes first.
        If _deleteKeyPressed Then
            _deleteKeyPressed = False
            Exit Sub
        End If

        Call CompleteFromList(toContactTextBox, contactListBox)

    End Sub

    Private Sub OnPhoneKeyDown(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
            _deleteKeyPressed = True
        End If

    End Sub

    Private Sub OnPhoneTextChanged(sender As Object, e As EventArgs)

        If _deleteKeyPressed Then
            _deleteKeyPressed = False
            Exit Sub
        End If

        Call CompleteFromList(toGroupTextBox, groupListBox)

    End Sub

#End Region

End Class
