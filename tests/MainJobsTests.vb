Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports LannoRel

''' <summary>
''' Jobs of the main window as a user runs them: composing (a Unicode text file as the message, the
''' zoom), pausing a send run, and the ends of the modem workers reaching their handlers.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class MainJobsTests

    Private _main As frmMain

    <OneTimeSetUp>
    Public Sub ShowMainWindow()
        _main = New Start().ShowMainWindow()
    End Sub

    <OneTimeTearDown>
    Public Sub CloseWindows()
        DisposeOpenForms()
    End Sub

    Private Function Field(ByVal name As String) As Object
        Return GetType(frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_main)
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers the window's file dialog with the given file.
    ''' </summary>
    Private Shared Sub ChoosingFile(ByVal dialog As FileDialog, ByVal fileName As String, ByVal action As Action)
        Dim chooser As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler chooser.Tick, Sub()
                                     Dim form As Form = CType(GetType(CommonDialog).GetField("form", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Form)
                                     If form IsNot Nothing AndAlso form.Visible Then
                                         CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), ComboBox).Text = fileName
                                         CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Button).PerformClick()
                                     End If
                                 End Sub
        chooser.Start()
        Try
            action()
        Finally
            chooser.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Pumps the window's messages until the condition holds or ten seconds pass.
    ''' </summary>
    Private Shared Function Within(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As DateTime = Now.AddSeconds(10)
        While Not condition() AndAlso Now < deadline
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return condition()
    End Function

    <Test>
    Public Sub TheOverviewsContactsLinkOpensTheContactsWithAnEmptyEditor()
        OpenFolder(_main, 1411212943)
        _main.nameTextBox.Text = "Ann"
        _main.mobileTextBox.Text = "+491"

        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(_main.addressBookContactLinkLabel, {New LinkLabelLinkClickedEventArgs(_main.addressBookContactLinkLabel.Links(0))})

        Assert.That(_main.treeViewMain.SelectedNode.Name, [Is].EqualTo(StringResolver.ResolveString(1411212970)))
        Assert.That(_main.contactListView.Visible AndAlso _main.bottomContactPanel.Visible, [Is].True)
        Assert.That(_main.nameTextBox.Text & _main.mobileTextBox.Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub HelpAboutOpensTheAboutBox()
        Dim shown As Boolean = False
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    Dim about As frmAbout = OpenForm(Of frmAbout)()
                                    If about IsNot Nothing AndAlso about.Visible Then
                                        shown = about.Modal
                                        about.OkButton.PerformClick()
                                    End If
                                End Sub
        closer.Start()
        Try
            _main.aboutToolStripMenuItem.PerformClick()
        Finally
            closer.Dispose()
        End Try
        Assert.That(shown, [Is].True)
    End Sub

    <Test>
    Public Sub AUnicodeTextFileBecomesTheMessage()
        Dim file As String = Path.Combine(Path.GetTempPath(), "LannoRel.Tests." & Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllBytes(file, New Byte() {&HFF, &HFE}.Concat(Text.Encoding.Unicode.GetBytes("Привет, 5 €")).ToArray())
        Try
            OpenFolder(_main, 1411212906)
            _main.characterToolStripComboBox.SelectedIndex = 2
            Assert.That(_main.unicodeButton.Visible, [Is].True)

            ChoosingFile(_main.openFileDialog1, file, Sub() _main.unicodeButton.PerformClick())

            Assert.That(_main.messageTextBox.Text, [Is].EqualTo("Привет, 5 €"))
        Finally
            IO.File.Delete(file)
            _main.characterToolStripComboBox.SelectedIndex = 0
        End Try
        Assert.That(_main.unicodeButton.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub AFileWithoutTheUnicodeMarkIsRefused()
        Dim file As String = Path.Combine(Path.GetTempPath(), "LannoRel.Tests." & Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllText(file, "plain text")
        Try
            OpenFolder(_main, 1411212906)
            _main.messageTextBox.Text = "before"
            _main.characterToolStripComboBox.SelectedIndex = 2

            Dim shown As List(Of String) = ClosingMessageBoxes(Sub() ChoosingFile(_main.openFileDialog1, file, Sub() _main.unicodeButton.PerformClick()))

            Assert.That(shown, [Is].EqualTo({"The file format is not supported."}))
            Assert.That(_main.messageTextBox.Text, [Is].Empty)
        Finally
            IO.File.Delete(file)
            _main.characterToolStripComboBox.SelectedIndex = 0
        End Try
    End Sub

    <Test>
    Public Sub TheZoomButtonsGrowAndShrinkTheMessageDownToItsSmallestSize()
        OpenFolder(_main, 1411212906)
        Dim size As Single = _main.messageTextBox.Font.Size

        _main.messageZoomInButton.PerformClick()
        _main.messageZoomInButton.PerformClick()
        Assert.That(_main.messageTextBox.Font.Size, [Is].EqualTo(size + 4))

        ' Two steps back, then no further: the message starts at its smallest size.
        For i As Integer = 1 To 4
            _main.messageZoomOutButton.PerformClick()
        Next
        Assert.That(_main.messageTextBox.Font.Size, [Is].EqualTo(size))
    End Sub

    <Test>
    Public Sub PauseHoldsTheSendWorkersUntilTheResumeDialogCloses()
        ' What the start of a send run does: the progress tab comes up and the pause button is enabled.
        _main.modemProgressTabControl.SelectedIndex = 1
        _main.pauseSendingButton.Enabled = True
        Dim pauseEvent As ManualResetEvent = CType(Field("_pauseEvent"), ManualResetEvent)
        pauseEvent.Set()
        Dim whilePaused As Boolean() = Nothing
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    Dim dialog As frmResume = OpenForm(Of frmResume)()
                                    If dialog IsNot Nothing AndAlso dialog.Visible AndAlso whilePaused Is Nothing Then
                                        whilePaused = {CBool(Field("_isPaused")), pauseEvent.WaitOne(0)}
                                        dialog.resumeButton.PerformClick()
                                    End If
                                End Sub
        closer.Start()
        Try
            _main.pauseSendingButton.PerformClick()
        Finally
            closer.Dispose()
            _main.pauseSendingButton.Enabled = False
            _main.modemProgressTabControl.SelectedIndex = 0
        End Try

        Assert.That(whilePaused, [Is].EqualTo({True, False}))
        Assert.That(CBool(Field("_isPaused")), [Is].False)
        Assert.That(pauseEvent.WaitOne(0), [Is].True)
    End Sub

    <Test>
    Public Sub TheEndOfASendRunFreesTheSendLockEvenWhenItsSummaryFails()
        ' The last worker of a run of one message ends. Its summary text is a hidden resource key
        ' (frmMain.Toolbars.vb, OnOperationsDrained), so the summary fails and is reported.
        GetType(frmMain).GetField("_errorCount", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(_main, 1)
        GetType(frmMain).GetField("_columnCount", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(_main, 1)
        CType(Field("_sendFinished"), frmMain.SendSmsCompleteHandler).Invoke()
        Dim taken As Boolean
        Dim worker As New Thread(Sub()
                                     taken = Monitor.TryEnter(frmMain.SendLock, 1000)
                                     If taken Then Monitor.Exit(frmMain.SendLock)
                                 End Sub)
        worker.Start()
        worker.Join()
        CloseErrorReports()
        Assert.That(taken, [Is].True)
    End Sub

    <Test>
    Public Sub EachMissedCallReadEndsInItsHandlerSoTheNextCanStart()
        Dim ends As Integer = 0
        Dim counted As frmMain.ReadMissCallCompleteHandler = Sub() Interlocked.Increment(ends)
        AddHandler _main.ReadMissCallComplete, counted
        Try
            OpenFolder(_main, 1411213132)
            _main.readMissCallButton.PerformClick()
            Assert.That(Within(Function() ends = 1 AndAlso CInt(Field("_pendingCount")) = 0), [Is].True)

            _main.readMissCallButton.PerformClick()
            Assert.That(Within(Function() ends = 2 AndAlso CInt(Field("_pendingCount")) = 0), [Is].True)
        Finally
            RemoveHandler _main.ReadMissCallComplete, counted
        End Try
    End Sub

    <Test>
    Public Sub TheInboxPollReadsAgainOnceItsReadHasEnded()
        Dim polls As Integer = 0
        Dim counted As frmMain.ReadPollSmsCompleteHandler = Sub() Interlocked.Increment(polls)
        AddHandler _main.ReadPollSMSComplete, counted
        ' What RefreshRetryState sets from a stored count of one tick, with a short tick.
        _main.inboxTimer.Interval = 300
        _main.inboxTimer.Tag = 1L
        _main.inboxTimer.Enabled = True
        Try
            ' Each read stops at the profile query and reports it; the poll goes on regardless.
            Assert.That(Within(Function() polls >= 2), [Is].True)
        Finally
            _main.inboxTimer.Enabled = False
            RemoveHandler _main.ReadPollSMSComplete, counted
            Within(Function() CInt(Field("_activeJobs")) = 0)
            Application.DoEvents()
            CloseErrorReports()
        End Try
    End Sub

End Class
