#If DEBUG Then
Imports System.Diagnostics
#End If
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Public Class frmMain
    Inherits Form

#Region "Public Property"

    Friend WithEvents PrimaryMenuItem As ToolStripMenuItem

    Friend WithEvents SecondaryMenuItem As ToolStripMenuItem

    Friend WithEvents MenuSeparator As ToolStripSeparator

    Friend WithEvents ThirdMenuItem As ToolStripMenuItem

    Friend WithEvents FourthMenuItem As ToolStripMenuItem

    Friend WithEvents FifthMenuItem As ToolStripMenuItem

    Friend WithEvents CommandTextBox As TextBox

    Friend WithEvents AutoCheckBox As CheckBox

    Friend WithEvents SixthMenuItem As ToolStripMenuItem

    Friend WithEvents ConfigurationPanel As RightToLeftLayoutPanel

    Friend WithEvents PortComboBox As ComboBox

    Friend WithEvents SendButton2 As Button

    Friend WithEvents ReadButton As Button

    Friend WithEvents DeleteButton As Button

    Friend WithEvents PhoneNumberTextBox As TextBox

    Friend WithEvents StatusLabel2 As Label

    Friend WithEvents CountLabel2 As Label

    Friend WithEvents SenderTextBox As TextBox

    Friend WithEvents DateLabel As Label

    Friend WithEvents BodyTextBox As TextBox

    Friend WithEvents NoteTextBox As TextBox

    Friend WithEvents TimeLabel As Label

    Friend WithEvents SignalLabel As Label
#End Region
#Region "Event"
    Public Event ReadPollSMSComplete As ReadPollSmsCompleteHandler
    Public Event SendSMSComplete As SendSmsCompleteHandler
    Public Event ReadSMSComplete As ReadSmsCompleteHandler
    Public Event ReadMissCallComplete As ReadMissCallCompleteHandler
#End Region

#Region "Private Method"
    Private Sub SetControlsEnabled(ByVal enabled As Boolean)

        Try
            ' Off the UI thread, the call is handed through Invoke with the same argument and this
            ' call returns. Invoke blocks until the UI thread has run it.
            If (InvokeRequired) Then
                Me.Invoke(_enableAction, enabled)
                Return
            End If

            pauseSendingButton.Enabled = enabled

        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub SetStatusStripVisible(ByVal progressVisible As Boolean, ByVal statusVisible As Boolean)

        Try
            If (statusStrip1.InvokeRequired) Then
                statusStrip1.Invoke(_setStatusStripVisibleHandler, progressVisible, statusVisible)
                Return
            End If

            sendingSmsProgressBar.Visible = progressVisible
            sendingMessagesStatusLabel.Visible = statusVisible

        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub SetProgressRange(ByVal minimum As Integer, ByVal maximum As Integer)

        Try
            If (statusStrip1.InvokeRequired) Then
                statusStrip1.Invoke(_setProgressRangeHandler, minimum, maximum)
                Return
            End If

            ' Minimum is set before Maximum. A new range entirely above the old one may still fail
            ' on Minimum, and the error is then logged here.
            sendingSmsProgressBar.Minimum = minimum
            sendingSmsProgressBar.Maximum = maximum

        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub SetProgressValue(ByVal value As Integer)

        Try
            If (statusStrip1.InvokeRequired) Then
                statusStrip1.Invoke(_setProgressValueHandler, value)
                Return
            End If

            ' A value outside Minimum..Maximum throws; it is caught and reported through
            ' AppHelper.ReportError instead of reaching the calling thread.
            sendingSmsProgressBar.Value = value

        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub InitializeListColumns()

        Try
            If (InvokeRequired) Then
                Invoke(_initializeListColumnsHandler)
                Return
            End If

            ' Clear removes the columns as well as the rows, so they are rebuilt with widths 60,
            ' 300 and 40 before the second tab is selected.
            progressListView.Clear()
            progressListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212415)), 60, HorizontalAlignment.Left)
            progressListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212403)), 300, HorizontalAlignment.Left)
            progressListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212441)), 40, HorizontalAlignment.Left)
            modemProgressTabControl.SelectTab(1)

        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub AddListViewItem(ByVal text As String, ByVal index As Integer, ByVal content As String, ByVal status As String)

        If (progressListView.InvokeRequired) Then
            progressListView.Invoke(_addListViewItemHandler, text, index, content, status)
            Return
        End If

        ' index must be the position the new row takes, which is the item count before the Add,
        ' because the sub-items are attached by that index. This method has no handler, so errors
        ' reach the caller.
        progressListView.Items.Add(text)
        progressListView.Items(index).SubItems.Add(content)
        progressListView.Items(index).SubItems.Add(status)
    End Sub

    Private Sub SetListViewSubItemText(ByVal itemIndex As Integer, ByVal subItemIndex As Integer, ByVal text As String)

        If (progressListView.InvokeRequired) Then
            progressListView.Invoke(_setSubItemTextHandler, itemIndex, subItemIndex, text)
            Return
        End If

        progressListView.Items(itemIndex).SubItems(subItemIndex).Text = text
    End Sub

    Private Sub SetStatusText(ByVal message As String)

        If (InvokeRequired) Then
            Invoke(_setStatusTextAction, message)
            Return
        End If

        modemStatusLabel.Text = message
    End Sub

    Private Sub SetSecondaryStatusText(ByVal message As String)

        If (InvokeRequired) Then
            Invoke(_setSecondaryStatusTextAction, message)
            Return
        End If

        sendingMessagesStatusLabel.Text = message
    End Sub

    Private Sub RefreshSentView()

        If (InvokeRequired) Then
            Invoke(_refreshSentViewInvoker)
            Return
        End If

        ' Assumes SentItems is not empty: TopItem is set to the last row, and this method has no
        ' handler for a failing index.
        sentListView.VirtualListSize = SentItems.Count
        sentListView.TopItem = sentListView.Items(sentListView.Items.Count - 1)
        sentListView.Refresh()

        ' The count is shown only while modeLabel.Tag marks this list as the current view.
        If (modeLabel.Tag = StringResolver.ResolveString(1411212461)) Then
            modeLabel.Text = StringResolver.ResolveString(1411212454) & SentItems.Count.ToString() & StringResolver.ResolveString(1411212469)
        End If
    End Sub

    Private Sub RefreshUnsentView()

        If (InvokeRequired) Then
            Invoke(_refreshUnsentViewInvoker)
            Return
        End If

        unsentListView.VirtualListSize = UnsentItems.Count
        unsentListView.Refresh()

        If (modeLabel.Tag = StringResolver.ResolveString(1411187138)) Then
            modeLabel.Text = StringResolver.ResolveString(1411212493) & UnsentItems.Count.ToString() & StringResolver.ResolveString(1411212469)
        End If
    End Sub

    Private Sub RefreshFailedView()

        If (InvokeRequired) Then
            Invoke(_refreshFailedViewInvoker)
            Return
        End If

        ' Assumes FailedItems is not empty; the list is scrolled to its last row.
        failedListView.VirtualListSize = FailedItems.Count
        failedListView.TopItem = failedListView.Items(failedListView.Items.Count - 1)

        failedListView.Refresh()

        If (modeLabel.Tag = StringResolver.ResolveString(1411187153)) Then
            modeLabel.Text = StringResolver.ResolveString(1411212482) & FailedItems.Count.ToString() & StringResolver.ResolveString(1411212469)
        End If
    End Sub

#End Region
#Region "Event handle"
    Private Sub OnFormClosed(ByVal sender As Object,
                              ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Exiting the application also ends every other open form and the message loop, not only
        ' this window.
        AppHelper.Database.Dispose()
        Application.Exit()
    End Sub

    Private Sub OnFormClosing(ByVal sender As Object,
                              ByVal e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' The File menu's Exit closes the window; OnFormClosed then ends the program.
    ''' </summary>
    Private Sub OnExitClick(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub OnAboutClick(ByVal sender As Object, ByVal e As EventArgs)
        Using about As New frmAbout
            about.ShowDialog(Me)
        End Using
    End Sub

    Private Sub OnEnterKeyClick(ByVal sender As Object, ByVal e As EventArgs)
        Using unlock As New frmUnlock
            unlock.ShowDialog(Me)
        End Using
    End Sub

    Private Sub OnConvertDatabaseClick(ByVal sender As Object, ByVal e As EventArgs)
        Using convert As New frmConvert
            convert.ShowDialog(Me)
        End Using
    End Sub


    ''' <summary>
    ''' Runs on key release despite its name: F3 requests a refresh and F4 starts the send thread.
    ''' </summary>
    Private Sub OnKeyDown(ByVal sender As Object,
                              ByVal e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.F3
                RequestRefresh(String.Empty)
            Case Keys.F4
                StartSendThread()
        End Select
    End Sub

    Private Sub OnFormLoad(ByVal sender As Object,
                              ByVal e As EventArgs) Handles MyBase.Load

        Try
            Dim info = String.Empty
            Dim config As New ConfigLoader
            Dim lines = config.GetPortNames()
            Dim line As String
            AppHelper.pp = StringResolver.ResolveString(1411212499)
            Activate()

            ' Element 0 is the executable path, so more than one element means real arguments. The
            ' whole array, path included, is passed on.
            If Environment.GetCommandLineArgs().Length > 1 Then
                ProcessCommands(Environment.GetCommandLineArgs())
                ResetForm()
            End If

            ' The auto-refresh counter is reset before StartScheduler so the schedule counts from
            ' zero.
            _autoRefreshTicks = 0

            ' Both conditions are always evaluated because this uses And, not AndAlso. The check
            ' runs on a background thread so it does not hold up loading or keep the process alive
            ' on exit.
            If Not My.Settings.RInstalled And Not registeredNameLabel.Text = StringResolver.ResolveString(1411212516) Then
                Dim registerThread = New Thread(AddressOf CheckRegisteredVersion)
                registerThread.IsBackground = True
                registerThread.Start()
            End If

            If Not My.Settings.Installed Then
                Dim installThread = New Thread(AddressOf InstallUpdate)
                installThread.IsBackground = True
                installThread.Start()
            End If

            If Not My.Settings.RunFirst Then
                If MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212557)).Replace(StringResolver.ResolveString(1411190879), Environment.NewLine),
                                   Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button1, AppHelper.MessageOptions) = Windows.Forms.DialogResult.Yes Then
                    Dim sf = New frmSettings()
                    sf.AutoDetect = True
                    sf.ShowDialog()
                End If

                ' RunFirst is set and saved whatever the answer, so the first-run prompt appears
                ' only once.
                My.Settings.RunFirst = True
                My.Settings.Save()
            End If

            For Each line In lines
                If line IsNot Nothing Then
                    info &= StringResolver.ResolveString(1411201458) & line
                End If
            Next

            ' Each non-null line was prefixed with the separator, and Substring(1) drops one
            ' leading character. For lines A and B with separator S, "SASB" becomes "ASB", which
            ' holds only while the separator is one character long.
            If info.Length <> 0 Then
                info = info.Substring(1)
                Dim batch = New RegistrationService()
                batch.DeleteRegistrationsByKey(info)
            End If

            StartScheduler()

            ' A saved size of 0 x 0 means no size was stored, so the window opens maximized.
            ' Otherwise the saved size and location are restored together.
            If (My.Settings.MainSize.Equals(New Size(0, 0))) Then
                WindowState = FormWindowState.Maximized
            Else
                WindowState = FormWindowState.Normal
                Size = My.Settings.MainSize
                Location = My.Settings.MainLocation
            End If

            profileNameLabel2.Text = StringResolver.ResolveString(1411190824).Replace(StringResolver.ResolveString(1411212545), StringResolver.ResolveString(1411212561))
            _isClosing = False
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try

        ' The splash screen closes on this status, however far the load above got.
        AppHelper.StatusMessage = "READY"
    End Sub

    ''' <summary>
    ''' Messages with this number carry a CopyDataPayload in lParam; its lpData text is split into
    ''' tokens and run as commands like command-line arguments. All other messages go to the base
    ''' handler.
    ''' </summary>
    Protected Overrides Sub DefWndProc(ByRef m As Message)
        Const WM_COPYDATA As Integer = &H4A

        Select Case m.Msg

            Case WM_COPYDATA
                Dim cd As New AppHelper.CopyDataPayload
                Dim data = CType(m.GetLParam(cd.GetType), AppHelper.CopyDataPayload).lpData
                Dim topics = Split(data, StringResolver.ResolveString(1411212577))

                ProcessCommands(topics)
                ResetForm()

                ' Brings this window forward after handling commands sent by another running copy.
                Activate()
            Case Else
                MyBase.DefWndProc(m)
        End Select
    End Sub

    ''' <summary>
    ''' Does with a command line that another start hands on what DefWndProc does with one.
    ''' </summary>
    Friend Sub RunCommands(ByVal topics As String())
        ProcessCommands(topics)
        ResetForm()
        Activate()
    End Sub

#End Region
End Class
