' Builds and fills the main form at startup. The constructor sets the UI culture before
' InitializeComponent and wires four completion delegates to the form's events. It applies
' right-to-left layout when the culture calls for it, then loads every list from the database in a
' fixed order, posting a status message before most steps. After the loads, two tree icons are
' chosen from the list counts, and the shared renderer and positions are applied to the
' toolstrips. The fields below hold connection and busy flags, reusable delegates bound to the
' form's own methods, counters and cached tables.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports System.Reflection


Partial Public Class frmMain
   Inherits Form

#Region " Windows Form Designer generated code "
   ''' <summary>
   ''' Disposes the component container only on an explicit dispose, when disposing is True. The
   ''' Finally still disposes the base Form if a component's Dispose throws.
   ''' </summary>
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
      Try
         If disposing Then
            If (Not (Me._components Is Nothing)) Then
               Me._components.Dispose()
            End If
         End If
      Finally
         MyBase.Dispose(disposing)
      End Try
   End Sub
   'Required by the Windows Form Designer

#End Region

#Region "Class Members"
   ''' <summary>
   ''' Shared members belong to the class, so a SyncLock on this object serializes across every
   ''' frmMain instance, not only this one.
   ''' </summary>
   Public Shared SendLock As New Object
   Public Shared ResultLock As New Object


#End Region
   Private _isClosing As Boolean = True
   ''' <summary>
   ''' Created unsignaled, so a WaitOne on it blocks until Set is called.
   ''' </summary>
   Private _pauseEvent As New ManualResetEvent(False)
   Private _isPaused As Boolean = False
#Region " Constructor "
   Sub New()
      Try


         ' Runs before InitializeComponent so controls built there use this culture; the
         ' right-to-left check below reads the same setting.
         Thread.CurrentThread.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)
         Me.InitializeComponent()
         ' Each worker ends by calling its delegate; each delegate raises the event whose handler
         ' finishes that job.
         _sendFinished = Sub() RaiseEvent SendSMSComplete()
         _receiveFinished = Sub() RaiseEvent ReadSMSComplete()
         _missCallReadFinished = Sub() RaiseEvent ReadMissCallComplete()
         _pollReadFinished = Sub() RaiseEvent ReadPollSMSComplete()

         ' For a right-to-left culture, message boxes get right alignment with RTL reading and
         ' each listed panel is mirrored. Otherwise MessageOptions is reset to 0, which means no
         ' extra options.
         If (Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft) Then
            AppHelper.MessageOptions = MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
            addressBookPanel.SetRightToLeftLayout(True)
            autoreplyPanel.SetRightToLeftLayout(True)
            bottomContactPanel.SetRightToLeftLayout(True)
            bottomGroupPanel.SetRightToLeftLayout(True)
            bottomMessagesPanel.SetRightToLeftLayout(True)
            messagePanel.SetRightToLeftLayout(True)
            smsPanel.SetRightToLeftLayout(True)
            topToolBarPanel.SetRightToLeftLayout(True)
            modemInfoPanel.SetRightToLeftLayout(True)

         Else
            AppHelper.MessageOptions = 0
         End If


         Me.Text = StringResolver.ResolveString(1411190824)
         ' Removes every occurrence of the second resolved string from the first: start 1 with
         ' count -1 covers the whole text, and binary compare is case-sensitive.
         profileNameLabel1.Text = Replace(StringResolver.ResolveString(1411190885), StringResolver.ResolveString(1411186959), "", 1, -1, CompareMethod.Binary)
         profileNameLabel2.Text = StringResolver.ResolveString(1411186975)
         ' Each status text is found in two stages: the resolved string is used as a key into
         ' Resources2.
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411186996))
         ' The icon updates below look up nodes by key in the tree this builds, so it must come
         ' before them.
         BuildNodeTree()
         InitializeListViews()

        ' If characterToolStripComboBox has no items, this throws. The Catch below then skips every remaining
        ' load step, so the form opens only partly filled.
        characterToolStripComboBox.SelectedIndex=0

         ' An exception in any load goes straight to the Catch, so every later load, the icon
         ' choice and the toolstrip setup are skipped.
         LoadSettingsFromDb()
         LoadConfigFromDb()
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187018))
         LoadInbox(0, String.Empty)
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187032))
         LoadOutbox()
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187054))
         LoadSentMessages()
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187068))
         LoadUnsentMessages()
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187058))
         LoadFailedMessages()
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187072))
         LoadContacts(String.Empty)
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187094))
         LoadGroups()
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187108))
         LoadSchedules()
         AppHelper.StatusMessage = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187130))
         LoadKeywords()
         ' LoadMissedCalls and RefreshRetryState get no status message of their own; the text set
         ' before LoadKeywords stays shown.
         LoadMissedCalls(0, String.Empty)
         RefreshRetryState()

         ' Image 3 marks the unsent node when its list has items and image 2 when it is empty; for
         ' example, 5 loaded unsent messages give index 3. Both image properties are set so the
         ' icon looks the same whether or not the node is selected.
         If unsentListView.Items.Count > 0 Then
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187138)).SelectedImageIndex = 3
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187138)).ImageIndex = 3
         Else
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187138)).SelectedImageIndex = 2
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187138)).ImageIndex = 2
         End If

         ' Same rule as above for the failed node: any loaded failed message shows image 3, none
         ' shows image 2.
         If failedListView.Items.Count > 0 Then
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187153)).SelectedImageIndex = 3
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187153)).ImageIndex = 3
         Else
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187153)).SelectedImageIndex = 2
            treeViewMain.Nodes(StringResolver.ResolveString(1411187144)).Nodes(StringResolver.ResolveString(1411187153)).ImageIndex = 2

         End If

         ' Set up Menu Renderer for all tool strips.
         Dim myRenderer As ToolStripProfessionalRenderer = New ToolStripProfessionalRenderer(New OrangeColorTable)

         ' One renderer instance serves all twelve strips, so a change made to it shows on each of
         ' them.
         composeToolStrip.Renderer = myRenderer
         composeMiddleToolStrip.Renderer = myRenderer
         contactToolStrip.Renderer = myRenderer
         failedToolStrip.Renderer = myRenderer
         groupToolStrip.Renderer = myRenderer
         outboxToolStrip.Renderer = myRenderer
         unsentToolStrip.Renderer = myRenderer
         sentToolStrip.Renderer = myRenderer
         inboxToolStrip.Renderer = myRenderer
         autoreplyToolStrip.Renderer = myRenderer
         schedulerToolStrip.Renderer = myRenderer
         missCallToolStrip.Renderer = myRenderer

         ' Point is a value type, so each Location assignment gets its own copy, and reusing
         ' toolStripOrigin links no toolstrips together.
         Dim toolStripOrigin As New Point(0, -8)

         composeToolStrip.Location = toolStripOrigin
         ' composeMiddleToolStrip alone is placed lower, at y 111; every other strip sits at (0,
         ' -8).
         composeMiddleToolStrip.Location = New Point(0, 111)
         contactToolStrip.Location = toolStripOrigin
         failedToolStrip.Location = toolStripOrigin
         groupToolStrip.Location = toolStripOrigin
         outboxToolStrip.Location = toolStripOrigin
         unsentToolStrip.Location = toolStripOrigin
         sentToolStrip.Location = toolStripOrigin
         inboxToolStrip.Location = toolStripOrigin
         autoreplyToolStrip.Location = toolStripOrigin
         schedulerToolStrip.Location = toolStripOrigin
         missCallToolStrip.Location = toolStripOrigin
      Catch ex As Exception
         ' The error report joins the message and stack trace with a blank line between them.
         ' Nothing is rethrown, so the form is still created after a failed load.
         AppHelper.ReportError(StringResolver.ResolveString(1411188288) & _
            ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
      End Try

   End Sub

#End Region

#Region " Class Events "

   ''' <summary>
   ''' A new form starts disconnected, not busy and in the Normal modem state.
   ''' </summary>
   Private _isConnected As Boolean = False
   Private _isBusy As Boolean = False
   Private _currentState As ModemState = ModemState.Normal

   ''' <summary>
   ''' Each delegate is built once per form and bound to this instance, so the same delegate object
   ''' is reused rather than created at each use.
   ''' </summary>
   Private _setStatusStripVisibleHandler As New StatusStripVisibleHandler(AddressOf SetStatusStripVisible)
   Private _setProgressValueHandler As New ProgressValueHandler(AddressOf SetProgressValue)
   Private _setProgressRangeHandler As New ProgressRangeHandler(AddressOf SetProgressRange)
   Private _initializeListColumnsHandler As New ActionHandler(AddressOf InitializeListColumns)
   Private _addListViewItemHandler As New ListViewAddItemHandler(AddressOf AddListViewItem)
   Private _setSubItemTextHandler As New SetSubItemTextHandler(AddressOf SetListViewSubItemText)

   Private _setStatusTextAction As New Action(Of String)(AddressOf SetStatusText)
   Private _setSecondaryStatusTextAction As New Action(Of String)(AddressOf SetSecondaryStatusText)

   Private _refreshSentViewInvoker As New MethodInvoker(AddressOf RefreshSentView)
   Private _refreshUnsentViewInvoker As New MethodInvoker(AddressOf RefreshUnsentView)
   Private _refreshFailedViewInvoker As New MethodInvoker(AddressOf RefreshFailedView)

   Private _enableAction As New Action(Of Boolean)(AddressOf SetControlsEnabled)

#End Region

#Region "Save Outgoing Message"
   Private _pendingCount As Integer = 0
   Private _activeJobs As Integer = 0
   Private _errorCount As Integer = 0
#End Region

#Region "Declarations"

   ''' <summary>
   ''' A field initializer, so a scheduler form is created with each frmMain before the constructor
   ''' body runs.
   ''' </summary>
   Private _scheduler As New frmScheduler
#End Region

#Region " Send Normal SMS declarations "

   ''' <summary>
   ''' VB array bounds are upper bounds, so (0, 13) gives one row with 14 columns, indices 0 to 13.
   ''' </summary>
   Private _contactTable(0, 13) As [String]
   ''' <summary>
   ''' Starts at 0, while _groupTableTicks starts at -1.
   ''' </summary>
   Private _contactTableTicks As Long = 0
#End Region
#Region " Send Outbox-Send Parameters "

   ''' <summary>
   ''' (0, 10) gives one row with 11 columns, indices 0 to 10.
   ''' </summary>
   Private _groupTable(0, 10) As [String]
   Private _groupTableTicks As Long = -1
#End Region
#Region "Independent Code "

   Private _lastCommand As String = String.Empty
#End Region


   Private _callbackPending As Boolean = False
   Private _draftText As String = String.Empty

   Private _modemReply As String = String.Empty



End Class
