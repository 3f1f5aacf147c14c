Imports System.Threading
Imports LannoRel.clsTerminal
Imports System.Data.OleDb
Imports LannoRel.clsDatabase
Imports LannoRel.clsXMLFormat
Imports LannoRel.XMLwork
Imports LannoRel.modFunctions
Imports System.ComponentModel

Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Web
Imports System.Data.SqlClient



<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
   Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

   ''' <summary>
   ''' Declares the controls of a main window for composing, storing and sending text messages
   ''' through a modem, along with the state the form keeps between events. The controls form panels
   ''' for composing, the address book, autoreply keywords, missed calls and modem information. Each
   ''' panel pairs a list view with a tool strip or context menu whose buttons act on it. The state
   ''' fields are one typed list per folder, counters, Boolean settings flags, four
   ''' completion-handler delegates, an open data reader and three edit-mode fields. Every control
   ''' field is WithEvents, so handler methods attach through Handles clauses rather than AddHandler
   ''' calls.
   ''' </summary>
   Private _components As IContainer
   ''' <summary>
   ''' WithEvents lets handlers bind through Handles clauses. Assigning a different object to one
   ''' of these fields detaches those handlers from the old object and attaches them to the new
   ''' one. Setting the field to Nothing detaches them.
   ''' </summary>
   Friend WithEvents statusStrip1 As StatusStrip
   Friend WithEvents menuStrip1 As MenuStrip
   Friend WithEvents splitContainer1 As SplitContainer
   Friend WithEvents treeViewMain As TreeView
   Friend WithEvents modeLabel As Label
   ''' <summary>
   ''' messagePanel and the other RightToLeftLayoutPanel fields share one type that is not a stock
   ''' Windows Forms control. They serve as the containers for the compose, address-book, autoreply
   ''' and modem-information areas.
   ''' </summary>
   Friend WithEvents messagePanel As RightToLeftLayoutPanel
   Friend WithEvents toContactTextBox As TextBox
   Friend WithEvents toGroupTextBox As TextBox
   Friend WithEvents toNumbersLabel As Label
   Friend WithEvents titleTextBox As TextBox
   Friend WithEvents titleLabel As Label
   Friend WithEvents toGroupLabel As Label
   ''' <summary>
   ''' One dialog instance is kept for the form's lifetime, and it retains its FileName and filter
   ''' between uses. A later ShowDialog therefore starts from whatever the previous call left.
   ''' </summary>
   Friend WithEvents openFileDialog1 As OpenFileDialog
   Friend WithEvents fileToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents sendToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents exitToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents toolsToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents settingsToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents helpToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents contentsToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents aboutToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents importAddressBookToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents composeMiddleToolStrip As ToolStrip
   Friend WithEvents messageToolStripLabel As ToolStripLabel
   Friend WithEvents encodingToolStripLabel As ToolStripLabel
   Friend WithEvents characterToolStripComboBox As ToolStripComboBox
   Friend WithEvents toolStripDropDownButton1 As ToolStripDropDownButton
   Friend WithEvents nameMenuItem As ToolStripMenuItem
   Friend WithEvents mobileMenuItem As ToolStripMenuItem
   Friend WithEvents emailMenuItem As ToolStripMenuItem
   Friend WithEvents extraInfoMenuItem As ToolStripMenuItem
   Friend WithEvents unicodeButton As ToolStripButton
   Friend WithEvents groupListBox As ListBox
   Friend WithEvents contactListBox As ListBox
   Friend WithEvents messageTextBox As TextBox
   Friend WithEvents bottomContactPanel As RightToLeftLayoutPanel
   Friend WithEvents groupTextBox As TextBox
   Friend WithEvents label1 As Label
   Friend WithEvents saveContactButton As Button
   Friend WithEvents extraInfoTextBox As TextBox
   Friend WithEvents label4 As Label
   Friend WithEvents emailTextBox As TextBox
   Friend WithEvents label5 As Label
   Friend WithEvents mobileTextBox As TextBox
   Friend WithEvents label6 As Label
   Friend WithEvents nameTextBox As TextBox
   Friend WithEvents label7 As Label
   Friend WithEvents bottomGroupPanel As RightToLeftLayoutPanel
   Friend WithEvents groupNameTextBox As TextBox
   Friend WithEvents label3 As Label
   Friend WithEvents saveGroupButton As Button
   ''' <summary>
   ''' A ListView holds its own ListViewItem objects and is not bound to the typed lists declared
   ''' under VARIABLES. A change to one appears in the other only when code copies it across.
   ''' </summary>
   Friend WithEvents contactListView As ListView
   Friend WithEvents groupListView As ListView
   Friend WithEvents outboxListView As ListView
   Friend WithEvents failedListView As ListView
   Friend WithEvents unsentListView As ListView
   Friend WithEvents sentListView As ListView
   Friend WithEvents smsPanel As RightToLeftLayoutPanel
   Friend WithEvents addressBookPanel As RightToLeftLayoutPanel
   Friend WithEvents topToolBarPanel As RightToLeftLayoutPanel
   Friend WithEvents composeToolStrip As ToolStrip
   Friend WithEvents newMessageButton As ToolStripButton
   Friend WithEvents saveToOutboxButton As ToolStripButton
   Friend WithEvents sendSmsNowButton As ToolStripButton
   ''' <summary>
   ''' Each folder view has its own ToolStrip, and its delete and forward buttons are separate
   ''' objects. Enabling or hiding one strip's button leaves the matching button on another folder's
   ''' strip unchanged.
   ''' </summary>
   Friend WithEvents failedToolStrip As ToolStrip
   Friend WithEvents deleteFailedButton As ToolStripButton
   Friend WithEvents unsentToolStrip As ToolStrip
   Friend WithEvents deleteUnsentButton As ToolStripButton
   Friend WithEvents outboxToolStrip As ToolStrip
   Friend WithEvents deleteOutboxButton As ToolStripButton
   Friend WithEvents contactToolStrip As ToolStrip
   Friend WithEvents newContactButton As ToolStripButton
   Friend WithEvents deleteContactButton As ToolStripButton
   Friend WithEvents groupToolStrip As ToolStrip
   Friend WithEvents newGroupButton As ToolStripButton
   Friend WithEvents deleteGroupButton As ToolStripButton
   Friend WithEvents sentToolStrip As ToolStrip
   Friend WithEvents deleteSentButton As ToolStripButton
   Friend WithEvents backupToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents restoreToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents saveFileDialog1 As SaveFileDialog
   ''' <summary>
   ''' One ToolTip component serves every control. Text is attached per control with SetToolTip, and
   ''' a control that never had text set shows no tip.
   ''' </summary>
   Friend WithEvents toolTip1 As ToolTip
   ''' <summary>
   ''' A ContextMenuStrip appears on right-click only for a control whose ContextMenuStrip property
   ''' points to it. Its items, such as selectAllSentItem and forwardSentItem, raise Click like any
   ''' other menu item.
   ''' </summary>
   Friend WithEvents sentContextMenu As ContextMenuStrip
   Friend WithEvents selectAllSentItem As ToolStripMenuItem
   Friend WithEvents deleteSentItem As ToolStripMenuItem
   Friend WithEvents separator1 As ToolStripSeparator
   Friend WithEvents forwardSentItem As ToolStripMenuItem
   Friend WithEvents contactContextMenu As ContextMenuStrip
   Friend WithEvents newContactItem As ToolStripMenuItem
   Friend WithEvents deleteContactItem As ToolStripMenuItem
   Friend WithEvents separator2 As ToolStripSeparator
   Friend WithEvents composeContactItem As ToolStripMenuItem
   Friend WithEvents groupContextMenu As ContextMenuStrip
   Friend WithEvents newGroupItem As ToolStripMenuItem
   Friend WithEvents deleteGroupItem As ToolStripMenuItem
   Friend WithEvents separator3 As ToolStripSeparator
   Friend WithEvents composeGroupItem As ToolStripMenuItem
   Friend WithEvents label8 As Label
   Friend WithEvents enterRegistrationKeyToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents forwardUnsentButton As ToolStripButton
   Friend WithEvents forwardSentButton As ToolStripButton
   Friend WithEvents forwardFailedButton As ToolStripButton
   Friend WithEvents unselectAllSchedulerItem As ToolStripMenuItem
   Friend WithEvents toolStripSeparator6 As ToolStripSeparator
   Friend WithEvents pollInboxButton As ToolStripButton
   Friend WithEvents autoreplyToolStrip As ToolStrip
   Friend WithEvents newKeywordButton As ToolStripButton
   Friend WithEvents deleteKeywordButton As ToolStripButton
   Friend WithEvents autoreplyButton As ToolStripButton
   Friend WithEvents autoreplyPanel As RightToLeftLayoutPanel
   Friend WithEvents saveKeywordButton As Button
   Friend WithEvents autoReplyMessageTextBox As TextBox
   Friend WithEvents autoReplyMessageLabel As Label
   Friend WithEvents autoreplyKeywordTextBox As TextBox
   Friend WithEvents keywordLabel As Label
   Friend WithEvents autoreplyListView As ListView
   Friend WithEvents autoreplyContextMenu As ContextMenuStrip
   Friend WithEvents selectAllKeywordItem As ToolStripMenuItem
   Friend WithEvents unselectAllKeywordItem As ToolStripMenuItem
   Friend WithEvents toolStripSeparator7 As ToolStripSeparator
   Friend WithEvents newKeywordItem As ToolStripMenuItem
   Friend WithEvents deleteKeywordItem As ToolStripMenuItem
   Friend WithEvents settingsKeywordButton As ToolStripButton
   ''' <summary>
   ''' Fully qualified for the same Timer name clash, and its Tick handler also runs on the UI
   ''' thread.
   ''' </summary>
   Friend WithEvents inboxTimer As System.Windows.Forms.Timer
   ''' <summary>
   ''' A TabControl shows only its selected TabPage. Controls on the hidden page keep their contents
   ''' and state while it is not shown.
   ''' </summary>
   Friend WithEvents modemProgressTabControl As TabControl
   Friend WithEvents tabPage1 As TabPage
   Friend WithEvents tabPage2 As TabPage
   Friend WithEvents progressListView As ListView
   Friend WithEvents addMemberGroupButton As Button
   Friend WithEvents groupContactsListBox As ListBox
   Friend WithEvents removeMemberGroupButton As Button
   Friend WithEvents fullContactsListBox As ListBox
   Friend WithEvents label9 As Label
   Friend WithEvents scheduleMessageButton As ToolStripButton
   Friend WithEvents messageZoomInButton As ToolStripButton
   Friend WithEvents messageZoomOutButton As ToolStripButton
   Friend WithEvents searchInboxButton As ToolStripButton
   Friend WithEvents searchContactButton As ToolStripButton
   Friend WithEvents wpUrlLabel As Label
   Friend WithEvents wpUrlTextBox As TextBox
   Friend WithEvents wapPushCheckBox As CheckBox
   Friend WithEvents pauseSendingButton As Button
   Friend WithEvents languageToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents englishToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents missCallListView As ListView
   Friend WithEvents missCallToolStrip As ToolStrip
   Friend WithEvents readMissCallButton As ToolStripButton
   Friend WithEvents replyMissCallButton As ToolStripButton
   Friend WithEvents deleteMissCallButton As ToolStripButton
   Friend WithEvents settingsMissCallButton As ToolStripButton
   Friend WithEvents pollMissCallButton As ToolStripButton
   Friend WithEvents missCallAutoreplyCheckBox As CheckBox
   ''' <summary>
   ''' Fully qualified for the same Timer name clash, and its Tick handler also runs on the UI
   ''' thread.
   ''' </summary>
   Friend WithEvents missCallTimer As System.Windows.Forms.Timer
   Friend WithEvents missCallContextMenu As ContextMenuStrip
   Friend WithEvents selectAllMissCallItem As ToolStripMenuItem
   Friend WithEvents unselectAllMissCallItem As ToolStripMenuItem
   Friend WithEvents toolStripMenuItem7 As ToolStripSeparator
   Friend WithEvents replyMissCallItem As ToolStripMenuItem
   Friend WithEvents deleteMissCallItem As ToolStripMenuItem
   Friend WithEvents updateToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents autoReplyWapPushUrlTextBox As TextBox
   Friend WithEvents autoReplyWpUrlCheckBox As CheckBox
   Friend WithEvents arabicToolStripMenuItem As ToolStripMenuItem
   Friend WithEvents modemInfoPanel As RightToLeftLayoutPanel
   Friend WithEvents label2 As Label
   ''' <summary>
   ''' SelectedIndex is -1 while nothing in this combo box is chosen. Code that indexes a list with
   ''' it, or reads SelectedItem, must handle that case, because SelectedItem is then Nothing.
   ''' </summary>
   Friend WithEvents terminalModemComboBox As ComboBox
   Friend WithEvents readSmsButton As Button
   Friend WithEvents sendSmsButton As Button
   Friend WithEvents getModemInformationButton As Button
   Friend WithEvents signalStrengthTextBox As TextBox
   Friend WithEvents signalStrengthLabel As Label
   Friend WithEvents modelTextBox As TextBox
   Friend WithEvents modelLabel As Label
   Friend WithEvents manufacturerTextBox As TextBox
   Friend WithEvents manufacturerLabel As Label
   Friend WithEvents imeiTextBox As TextBox
   Friend WithEvents imeiLabel As Label
   Friend WithEvents batteryLevelTextBox As TextBox
   Friend WithEvents batteryLevelLabel As Label
   Friend WithEvents profileNameLabel1 As Label

#End Region

#Region " VARIABLES "

   ''' <summary>
   ''' Long allows counts beyond Integer's limit of 2,147,483,647. Adding to an Integer past that
   ''' limit throws an OverflowException in checked VB arithmetic. Like _autoRefreshTicks, this
   ''' field starts at 0.
   ''' </summary>
   Private _pendingTicks As Long
   ''' <summary>
   ''' Reference-type fields in this block start as Nothing. None of the lists, delegates, the
   ''' wait event, the scheduler form or the string tables is created by its declaration, so each
   ''' must be assigned before its first use.
   ''' </summary>
   Private MissedCallItems As List(Of MissedCallRow)
   ''' <summary>
   ''' A List(Of T) keeps insertion order and allows duplicates. The same row added twice appears
   ''' twice, and indexes follow the order in which rows were added.
   ''' </summary>
   Private InboxItems As List(Of InboxRow)
   Private OutboxItems As List(Of OutboxRow)
   Private UnsentItems As List(Of UnsentRow)
   Private SentItems As List(Of SentRow)
   Private FailedItems As List(Of FailedRow)
   Private ContactItems As List(Of ContactRow)
   Private GroupItems As List(Of GroupRow)
   Private ScheduleItems As List(Of ScheduleRow)
   Private KeywordItems As List(Of KeywordRow)
   ''' <summary>
   ''' Starts at 0, which is also the valid index of a first item. A value of 0 alone cannot signal
   ''' that no item is current.
   ''' </summary>
   Private _currentIndex As Integer
   Private _progressValue As Integer
   ''' <summary>
   ''' This flag and _enableAutoReply are separate Boolean fields that both start False. Nothing
   ''' here links them, so setting one leaves the other unchanged.
   ''' </summary>
   Private _isAutoreplyEnabled As Boolean
   ''' <summary>
   ''' String fields start as Nothing rather than an empty string. VB's = and &lt;&gt; treat
   ''' Nothing as equal to "", but calling a member such as Length on an unassigned one throws.
   ''' </summary>
   Private _lastMessage As String
   ''' <summary>
   ''' _sentCount and _completedCount are independent counters that start at 0. In any ratio between
   ''' them, Integer \ by zero throws DivideByZeroException. Integer / gives a Double instead: 5 / 0
   ''' is Infinity and 0 / 0 is NaN.
   ''' </summary>
   Private _sentCount As Integer
   Private _columnCount As Integer
   Private _completedCount As Integer
   Private _autoSend As Boolean
   ''' <summary>
   ''' _defaultSender and _defaultSender2 are unrelated storage, and writing one does not change the
   ''' other.
   ''' </summary>
   Private _defaultSender As String
   Private _connectionString As String
   Private _deliveryReport As Boolean
   ''' <summary>
   ''' Both counters start at 0, so a check such as _retryCount &lt; _maxRetries is False (0 &lt; 0)
   ''' until _maxRetries is given a positive value. For example, with _maxRetries at 3, the counts
   ''' 0, 1 and 2 pass and 3 stops.
   ''' </summary>
   Private _retryCount As Integer
   Private _maxRetries As Integer
   ''' <summary>
   ''' Invoking one of these delegates while it is still Nothing throws a NullReferenceException.
   ''' Each must be assigned, for example with AddressOf, before it is passed on or called. A
   ''' delegate bound to an instance method also keeps this form reachable for as long as the
   ''' delegate is held.
   ''' </summary>
   Private _pollReadFinished As ReadPollSmsCompleteHandler
   Private _sendFinished As SendSmsCompleteHandler
   Private _receiveFinished As ReadSmsCompleteHandler
   Private _missCallReadFinished As ReadMissCallCompleteHandler
   Private _autoRefreshTicks As Long
   ''' <summary>
   ''' These are Public, so other forms can read and write them directly. Until assigned, each
   ''' holds DateTime.MinValue, which compares earlier than any real time.
   ''' </summary>
   Public tmInterval As DateTime
   Public dtInterval As DateTime
   ''' <summary>
   ''' Starts at DateTime.MinValue, so an elapsed-time check against it sees a very large
   ''' interval the first time it runs.
   ''' </summary>
   Private _lastPollTime As DateTime
   ''' <summary>
   ''' While an OleDbDataReader is open it keeps its connection busy, and no other command can
   ''' run on that connection until the reader is closed. Every path that opens it, the error
   ''' path included, has to close it before the connection is used again.
   ''' </summary>
   Private _dbReader As OleDbDataReader
   ''' <summary>
   ''' _databasePath and _connectionString are separate strings, and setting the path does not
   ''' rebuild the connection string. When either changes, both must be brought back into step by
   ''' code.
   ''' </summary>
   Private _databasePath As String
   ''' <summary>
   ''' Three independent fields of one EditMode type. Assigning one leaves the other two as they
   ''' were, so each mode must be set where it matters.
   ''' </summary>
   Private _folderSelectionState As EditMode
   Private _entryEditMode As EditMode
   Private _editMode As EditMode
   ''' <summary>
   ''' _lastNumber and _lastName are separate strings. Updating one without the other can leave them
   ''' describing different entries.
   ''' </summary>
   Private _lastNumber As String
   Private _lastName As String
   ''' <summary>
   ''' Starts False and changes only when assigned. A True value therefore persists until code
   ''' resets it.
   ''' </summary>
   Private _deleteKeyPressed As Boolean
   Private _enableAutoReply As Boolean
   ''' <summary>
   ''' These feature flags all start False, so each feature stays off until a setting turns it on.
   ''' </summary>
   Private _enableAutoSave As Boolean
   Private _defaultRecipient As String
   Private _enableSound As Boolean
   Private _enableLogging As Boolean
   Private _defaultSender2 As String
   ''' <summary>
   ''' Starts False, so no filter is considered active until one is applied.
   ''' </summary>
   Private _filterActive As Boolean


#End Region

End Class
