Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents MainSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents FolderTree As System.Windows.Forms.TreeView
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As RightToLeftLayoutPanel
    Friend WithEvents PhoneNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents MessageInput As System.Windows.Forms.TextBox
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents RecipientBox As System.Windows.Forms.TextBox
    Friend WithEvents RecipientLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents AttachmentDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisconnectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBar As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusToolLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PortLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PortSelector As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents PortDropDown As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickSendButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContactList As System.Windows.Forms.ListBox
    Friend WithEvents MessageList As System.Windows.Forms.ListBox
    Friend WithEvents NumberFilterBox As System.Windows.Forms.TextBox
    Friend WithEvents PreviewPanel As RightToLeftLayoutPanel
    Friend WithEvents SearchBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents SendButton As System.Windows.Forms.Button
    Friend WithEvents PinBox As System.Windows.Forms.TextBox
    Friend WithEvents PinLabel As System.Windows.Forms.Label
    Friend WithEvents ServiceCenterBox As System.Windows.Forms.TextBox
    Friend WithEvents ServiceCenterLabel As System.Windows.Forms.Label
    Friend WithEvents KeyFilterBox As System.Windows.Forms.TextBox
    Friend WithEvents KeyFilterLabel As System.Windows.Forms.Label
    Friend WithEvents TimeoutBox As System.Windows.Forms.TextBox
    Friend WithEvents TimeoutLabel As System.Windows.Forms.Label
    Friend WithEvents LogPanel As RightToLeftLayoutPanel
    Friend WithEvents LogBox As System.Windows.Forms.TextBox
    Friend WithEvents LogLabel As System.Windows.Forms.Label
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents InboxView As System.Windows.Forms.ListView
    Friend WithEvents OutboxView As System.Windows.Forms.ListView
    Friend WithEvents ArchiveView As System.Windows.Forms.ListView
    Friend WithEvents progressPortColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents progressMessageColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents progressStatusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents inboxFromColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents inboxMessageColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents inboxDateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents outboxNumberColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents outboxNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents outboxGroupColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents outboxMessageColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents outboxDateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents outboxEncodingColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents outboxAlertColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents outboxConcatenateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents unsentNumberColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents unsentNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents unsentMessageColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents unsentDateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents unsentEncodingColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents unsentAlertColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents unsentConcatenateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents unsentModemColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents sentNumberColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents sentNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents sentMessageColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents sentPortColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents sentDateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents sentSentColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents sentEncodingColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents sentAlertColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents sentConcatenateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedGroupColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedNumberColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedMessageColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedPortColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedDateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedSentColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedErrorColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedEncodingColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedAlertColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents failedConcatenateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents contactNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents contactMobileColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents contactGroupsColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents contactEmailColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents contactExtraInfoColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents contactTypeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents contactCreatedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents groupGroupColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents groupMembersColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents schedulerActionColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents schedulerDateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents schedulerTimeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents autoreplyKeywordColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents autoreplyReplyColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents autoreplyUrlColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents missCallCallerColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents missCallDateColumn As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.statusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.menuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.splitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.treeViewMain = New System.Windows.Forms.TreeView()
        Me.modeLabel = New System.Windows.Forms.Label()
        Me.messagePanel = New LannoRel.RightToLeftLayoutPanel()
        Me.toContactTextBox = New System.Windows.Forms.TextBox()
        Me.toGroupTextBox = New System.Windows.Forms.TextBox()
        Me.toNumbersLabel = New System.Windows.Forms.Label()
        Me.titleTextBox = New System.Windows.Forms.TextBox()
        Me.titleLabel = New System.Windows.Forms.Label()
        Me.toGroupLabel = New System.Windows.Forms.Label()
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.fileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.exitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.settingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.aboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.importAddressBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.composeMiddleToolStrip = New System.Windows.Forms.ToolStrip()
        Me.messageToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.encodingToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.characterToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.toolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.nameMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mobileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.emailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.extraInfoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unicodeButton = New System.Windows.Forms.ToolStripButton()
        Me.groupListBox = New System.Windows.Forms.ListBox()
        Me.contactListBox = New System.Windows.Forms.ListBox()
        Me.messageTextBox = New System.Windows.Forms.TextBox()
        Me.bottomContactPanel = New LannoRel.RightToLeftLayoutPanel()
        Me.groupTextBox = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.saveContactButton = New System.Windows.Forms.Button()
        Me.extraInfoTextBox = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.emailTextBox = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.mobileTextBox = New System.Windows.Forms.TextBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.nameTextBox = New System.Windows.Forms.TextBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.bottomGroupPanel = New LannoRel.RightToLeftLayoutPanel()
        Me.groupNameTextBox = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.saveGroupButton = New System.Windows.Forms.Button()
        Me.contactListView = New System.Windows.Forms.ListView()
        Me.groupListView = New System.Windows.Forms.ListView()
        Me.outboxListView = New System.Windows.Forms.ListView()
        Me.failedListView = New System.Windows.Forms.ListView()
        Me.unsentListView = New System.Windows.Forms.ListView()
        Me.sentListView = New System.Windows.Forms.ListView()
        Me.smsPanel = New LannoRel.RightToLeftLayoutPanel()
        Me.addressBookPanel = New LannoRel.RightToLeftLayoutPanel()
        Me.topToolBarPanel = New LannoRel.RightToLeftLayoutPanel()
        Me.composeToolStrip = New System.Windows.Forms.ToolStrip()
        Me.newMessageButton = New System.Windows.Forms.ToolStripButton()
        Me.saveToOutboxButton = New System.Windows.Forms.ToolStripButton()
        Me.sendSmsNowButton = New System.Windows.Forms.ToolStripButton()
        Me.failedToolStrip = New System.Windows.Forms.ToolStrip()
        Me.deleteFailedButton = New System.Windows.Forms.ToolStripButton()
        Me.unsentToolStrip = New System.Windows.Forms.ToolStrip()
        Me.deleteUnsentButton = New System.Windows.Forms.ToolStripButton()
        Me.outboxToolStrip = New System.Windows.Forms.ToolStrip()
        Me.deleteOutboxButton = New System.Windows.Forms.ToolStripButton()
        Me.contactToolStrip = New System.Windows.Forms.ToolStrip()
        Me.newContactButton = New System.Windows.Forms.ToolStripButton()
        Me.deleteContactButton = New System.Windows.Forms.ToolStripButton()
        Me.groupToolStrip = New System.Windows.Forms.ToolStrip()
        Me.newGroupButton = New System.Windows.Forms.ToolStripButton()
        Me.deleteGroupButton = New System.Windows.Forms.ToolStripButton()
        Me.sentToolStrip = New System.Windows.Forms.ToolStrip()
        Me.deleteSentButton = New System.Windows.Forms.ToolStripButton()
        Me.backupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.restoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.sentContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.selectAllSentItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteSentItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.forwardSentItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contactContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.newContactItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteContactItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.composeContactItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.groupContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.newGroupItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteGroupItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.composeGroupItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.label8 = New System.Windows.Forms.Label()
        Me.enterRegistrationKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.forwardUnsentButton = New System.Windows.Forms.ToolStripButton()
        Me.forwardSentButton = New System.Windows.Forms.ToolStripButton()
        Me.forwardFailedButton = New System.Windows.Forms.ToolStripButton()
        Me.forwardOutboxButton = New System.Windows.Forms.ToolStripButton()
        Me.composeContactButton = New System.Windows.Forms.ToolStripButton()
        Me.composeGroupButton = New System.Windows.Forms.ToolStripButton()
        Me.resendFailedButton = New System.Windows.Forms.ToolStripButton()
        Me.settingsButton = New System.Windows.Forms.ToolStripButton()
        Me.selectAllContactItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unselectAllContactItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.selectAllGroupItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unselectAllGroupItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.unselectAllSentItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unsentContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.selectAllUnsentItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unselectAllUnsentItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.forwardUnsentItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteUnsentItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.outboxContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.selectAllOutboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unselectAllOutboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.forwardOutboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteOutboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.failedContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.selectAllFailedItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unselectAllFailedItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.forwardFailedItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteFailedItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.resendFailedItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.bottomMessagesPanel = New LannoRel.RightToLeftLayoutPanel()
        Me.messageDateLabel = New System.Windows.Forms.Label()
        Me.messageNumberLabel = New System.Windows.Forms.Label()
        Me.messageDateCaptionLabel = New System.Windows.Forms.Label()
        Me.messageNumberCaptionLabel = New System.Windows.Forms.Label()
        Me.modemStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.profileNameLabel2 = New System.Windows.Forms.Label()
        Me.label14 = New System.Windows.Forms.Label()
        Me.registeredNameLabel = New System.Windows.Forms.Label()
        Me.label15 = New System.Windows.Forms.Label()
        Me.label18 = New System.Windows.Forms.Label()
        Me.label19 = New System.Windows.Forms.Label()
        Me.label16 = New System.Windows.Forms.Label()
        Me.label17 = New System.Windows.Forms.Label()
        Me.smsUnsentLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.smsCreateLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.smsSettingsLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.smsGroupLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.smsContactLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.smsResendLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.smsFailedLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.sendingMessagesStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sendingSmsProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.addressBookGroupLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.addressBookGroupCountLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.addressBookContactCountLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.label21 = New System.Windows.Forms.Label()
        Me.label22 = New System.Windows.Forms.Label()
        Me.label23 = New System.Windows.Forms.Label()
        Me.label24 = New System.Windows.Forms.Label()
        Me.label28 = New System.Windows.Forms.Label()
        Me.label27 = New System.Windows.Forms.Label()
        Me.label25 = New System.Windows.Forms.Label()
        Me.addressBookContactLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.treeViewImageList = New System.Windows.Forms.ImageList(Me._components)
        Me.alertButton = New System.Windows.Forms.ToolStripButton()
        Me.concatenateButton = New System.Windows.Forms.ToolStripButton()
        Me.sortImageList = New System.Windows.Forms.ImageList(Me._components)
        Me.inboxToolStrip = New System.Windows.Forms.ToolStrip()
        Me.readSmsInboxButton = New System.Windows.Forms.ToolStripButton()
        Me.inboxListView = New System.Windows.Forms.ListView()
        Me.inboxContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.selectAllInboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unselectAllInboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.replyInboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.forwardInboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteInboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.receiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.replyInboxButton = New System.Windows.Forms.ToolStripButton()
        Me.forwardInboxButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.deleteInboxButton = New System.Windows.Forms.ToolStripButton()
        Me.markReadInboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.markUnreadInboxItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.settingsInboxButton = New System.Windows.Forms.ToolStripButton()
        Me.smsUnreadLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.convertDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.inboxReadOnlyRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.importSmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.exportSmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contactsExcelFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contactsCsvFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.importSplitButton = New System.Windows.Forms.ToolStripSplitButton()
        Me.excelContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.csvContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.scheduleTimer = New System.Windows.Forms.Timer(Me._components)
        Me.queryTimer = New System.Windows.Forms.Timer(Me._components)
        Me.schedulerListView = New System.Windows.Forms.ListView()
        Me.schedulerToolStrip = New System.Windows.Forms.ToolStrip()
        Me.newScheduleButton = New System.Windows.Forms.ToolStripButton()
        Me.editScheduleButton = New System.Windows.Forms.ToolStripButton()
        Me.deleteScheduleButton = New System.Windows.Forms.ToolStripButton()
        Me.scheduleContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.newScheduleItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.editScheduleItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteScheduleItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.selectAllSchedulerItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unselectAllSchedulerItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.pollInboxButton = New System.Windows.Forms.ToolStripButton()
        Me.autoreplyToolStrip = New System.Windows.Forms.ToolStrip()
        Me.newKeywordButton = New System.Windows.Forms.ToolStripButton()
        Me.deleteKeywordButton = New System.Windows.Forms.ToolStripButton()
        Me.autoreplyButton = New System.Windows.Forms.ToolStripButton()
        Me.autoreplyPanel = New LannoRel.RightToLeftLayoutPanel()
        Me.saveKeywordButton = New System.Windows.Forms.Button()
        Me.autoReplyMessageTextBox = New System.Windows.Forms.TextBox()
        Me.autoReplyMessageLabel = New System.Windows.Forms.Label()
        Me.autoreplyKeywordTextBox = New System.Windows.Forms.TextBox()
        Me.keywordLabel = New System.Windows.Forms.Label()
        Me.autoreplyListView = New System.Windows.Forms.ListView()
        Me.autoreplyContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.selectAllKeywordItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unselectAllKeywordItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.newKeywordItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteKeywordItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.settingsKeywordButton = New System.Windows.Forms.ToolStripButton()
        Me.inboxTimer = New System.Windows.Forms.Timer(Me._components)
        Me.modemProgressTabControl = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.tabPage2 = New System.Windows.Forms.TabPage()
        Me.progressListView = New System.Windows.Forms.ListView()
        Me.addMemberGroupButton = New System.Windows.Forms.Button()
        Me.groupContactsListBox = New System.Windows.Forms.ListBox()
        Me.removeMemberGroupButton = New System.Windows.Forms.Button()
        Me.fullContactsListBox = New System.Windows.Forms.ListBox()
        Me.label9 = New System.Windows.Forms.Label()
        Me.scheduleMessageButton = New System.Windows.Forms.ToolStripButton()
        Me.messageZoomInButton = New System.Windows.Forms.ToolStripButton()
        Me.messageZoomOutButton = New System.Windows.Forms.ToolStripButton()
        Me.searchInboxButton = New System.Windows.Forms.ToolStripButton()
        Me.searchContactButton = New System.Windows.Forms.ToolStripButton()
        Me.wpUrlLabel = New System.Windows.Forms.Label()
        Me.wpUrlTextBox = New System.Windows.Forms.TextBox()
        Me.wapPushCheckBox = New System.Windows.Forms.CheckBox()
        Me.pauseSendingButton = New System.Windows.Forms.Button()
        Me.languageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.englishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.missCallListView = New System.Windows.Forms.ListView()
        Me.missCallToolStrip = New System.Windows.Forms.ToolStrip()
        Me.readMissCallButton = New System.Windows.Forms.ToolStripButton()
        Me.replyMissCallButton = New System.Windows.Forms.ToolStripButton()
        Me.deleteMissCallButton = New System.Windows.Forms.ToolStripButton()
        Me.settingsMissCallButton = New System.Windows.Forms.ToolStripButton()
        Me.pollMissCallButton = New System.Windows.Forms.ToolStripButton()
        Me.missCallAutoreplyCheckBox = New System.Windows.Forms.CheckBox()
        Me.missCallTimer = New System.Windows.Forms.Timer(Me._components)
        Me.missCallContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.selectAllMissCallItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.unselectAllMissCallItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.replyMissCallItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteMissCallItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.updateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.autoReplyWapPushUrlTextBox = New System.Windows.Forms.TextBox()
        Me.autoReplyWpUrlCheckBox = New System.Windows.Forms.CheckBox()
        Me.arabicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.modemInfoPanel = New LannoRel.RightToLeftLayoutPanel()
        Me.label2 = New System.Windows.Forms.Label()
        Me.terminalModemComboBox = New System.Windows.Forms.ComboBox()
        Me.readSmsButton = New System.Windows.Forms.Button()
        Me.sendSmsButton = New System.Windows.Forms.Button()
        Me.getModemInformationButton = New System.Windows.Forms.Button()
        Me.signalStrengthTextBox = New System.Windows.Forms.TextBox()
        Me.signalStrengthLabel = New System.Windows.Forms.Label()
        Me.modelTextBox = New System.Windows.Forms.TextBox()
        Me.modelLabel = New System.Windows.Forms.Label()
        Me.manufacturerTextBox = New System.Windows.Forms.TextBox()
        Me.manufacturerLabel = New System.Windows.Forms.Label()
        Me.imeiTextBox = New System.Windows.Forms.TextBox()
        Me.imeiLabel = New System.Windows.Forms.Label()
        Me.batteryLevelTextBox = New System.Windows.Forms.TextBox()
        Me.batteryLevelLabel = New System.Windows.Forms.Label()
        Me.profileNameLabel1 = New System.Windows.Forms.Label()
        Me.progressPortColumn = New System.Windows.Forms.ColumnHeader()
        Me.progressMessageColumn = New System.Windows.Forms.ColumnHeader()
        Me.progressStatusColumn = New System.Windows.Forms.ColumnHeader()
        Me.inboxFromColumn = New System.Windows.Forms.ColumnHeader()
        Me.inboxMessageColumn = New System.Windows.Forms.ColumnHeader()
        Me.inboxDateColumn = New System.Windows.Forms.ColumnHeader()
        Me.outboxNumberColumn = New System.Windows.Forms.ColumnHeader()
        Me.outboxNameColumn = New System.Windows.Forms.ColumnHeader()
        Me.outboxGroupColumn = New System.Windows.Forms.ColumnHeader()
        Me.outboxMessageColumn = New System.Windows.Forms.ColumnHeader()
        Me.outboxDateColumn = New System.Windows.Forms.ColumnHeader()
        Me.outboxEncodingColumn = New System.Windows.Forms.ColumnHeader()
        Me.outboxAlertColumn = New System.Windows.Forms.ColumnHeader()
        Me.outboxConcatenateColumn = New System.Windows.Forms.ColumnHeader()
        Me.unsentNumberColumn = New System.Windows.Forms.ColumnHeader()
        Me.unsentNameColumn = New System.Windows.Forms.ColumnHeader()
        Me.unsentMessageColumn = New System.Windows.Forms.ColumnHeader()
        Me.unsentDateColumn = New System.Windows.Forms.ColumnHeader()
        Me.unsentEncodingColumn = New System.Windows.Forms.ColumnHeader()
        Me.unsentAlertColumn = New System.Windows.Forms.ColumnHeader()
        Me.unsentConcatenateColumn = New System.Windows.Forms.ColumnHeader()
        Me.unsentModemColumn = New System.Windows.Forms.ColumnHeader()
        Me.sentNumberColumn = New System.Windows.Forms.ColumnHeader()
        Me.sentNameColumn = New System.Windows.Forms.ColumnHeader()
        Me.sentMessageColumn = New System.Windows.Forms.ColumnHeader()
        Me.sentPortColumn = New System.Windows.Forms.ColumnHeader()
        Me.sentDateColumn = New System.Windows.Forms.ColumnHeader()
        Me.sentSentColumn = New System.Windows.Forms.ColumnHeader()
        Me.sentEncodingColumn = New System.Windows.Forms.ColumnHeader()
        Me.sentAlertColumn = New System.Windows.Forms.ColumnHeader()
        Me.sentConcatenateColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedGroupColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedNumberColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedMessageColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedPortColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedDateColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedSentColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedErrorColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedEncodingColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedAlertColumn = New System.Windows.Forms.ColumnHeader()
        Me.failedConcatenateColumn = New System.Windows.Forms.ColumnHeader()
        Me.contactNameColumn = New System.Windows.Forms.ColumnHeader()
        Me.contactMobileColumn = New System.Windows.Forms.ColumnHeader()
        Me.contactGroupsColumn = New System.Windows.Forms.ColumnHeader()
        Me.contactEmailColumn = New System.Windows.Forms.ColumnHeader()
        Me.contactExtraInfoColumn = New System.Windows.Forms.ColumnHeader()
        Me.contactTypeColumn = New System.Windows.Forms.ColumnHeader()
        Me.contactCreatedColumn = New System.Windows.Forms.ColumnHeader()
        Me.groupGroupColumn = New System.Windows.Forms.ColumnHeader()
        Me.groupMembersColumn = New System.Windows.Forms.ColumnHeader()
        Me.schedulerActionColumn = New System.Windows.Forms.ColumnHeader()
        Me.schedulerDateColumn = New System.Windows.Forms.ColumnHeader()
        Me.schedulerTimeColumn = New System.Windows.Forms.ColumnHeader()
        Me.autoreplyKeywordColumn = New System.Windows.Forms.ColumnHeader()
        Me.autoreplyReplyColumn = New System.Windows.Forms.ColumnHeader()
        Me.autoreplyUrlColumn = New System.Windows.Forms.ColumnHeader()
        Me.missCallCallerColumn = New System.Windows.Forms.ColumnHeader()
        Me.missCallDateColumn = New System.Windows.Forms.ColumnHeader()
        Me.splitContainer1.Panel1.SuspendLayout()
        Me.splitContainer1.Panel2.SuspendLayout()
        Me.splitContainer1.SuspendLayout()
        Me.statusStrip1.SuspendLayout()
        Me.menuStrip1.SuspendLayout()
        Me.messagePanel.SuspendLayout()
        Me.composeMiddleToolStrip.SuspendLayout()
        Me.bottomContactPanel.SuspendLayout()
        Me.bottomGroupPanel.SuspendLayout()
        Me.smsPanel.SuspendLayout()
        Me.addressBookPanel.SuspendLayout()
        Me.topToolBarPanel.SuspendLayout()
        Me.composeToolStrip.SuspendLayout()
        Me.failedToolStrip.SuspendLayout()
        Me.unsentToolStrip.SuspendLayout()
        Me.outboxToolStrip.SuspendLayout()
        Me.contactToolStrip.SuspendLayout()
        Me.groupToolStrip.SuspendLayout()
        Me.sentToolStrip.SuspendLayout()
        Me.sentContextMenu.SuspendLayout()
        Me.contactContextMenu.SuspendLayout()
        Me.groupContextMenu.SuspendLayout()
        Me.unsentContextMenu.SuspendLayout()
        Me.outboxContextMenu.SuspendLayout()
        Me.failedContextMenu.SuspendLayout()
        Me.bottomMessagesPanel.SuspendLayout()
        Me.inboxToolStrip.SuspendLayout()
        Me.inboxContextMenu.SuspendLayout()
        Me.schedulerToolStrip.SuspendLayout()
        Me.scheduleContextMenu.SuspendLayout()
        Me.autoreplyToolStrip.SuspendLayout()
        Me.autoreplyPanel.SuspendLayout()
        Me.autoreplyContextMenu.SuspendLayout()
        Me.modemProgressTabControl.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.missCallToolStrip.SuspendLayout()
        Me.missCallContextMenu.SuspendLayout()
        Me.modemInfoPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'statusStrip1
        '
        Me.statusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.modemStatusLabel, Me.sendingMessagesStatusLabel, Me.sendingSmsProgressBar})
        Me.statusStrip1.Location = New System.Drawing.Point(0, 678)
        Me.statusStrip1.Name = "statusStrip1"
        Me.statusStrip1.Size = New System.Drawing.Size(1000, 22)
        Me.statusStrip1.TabIndex = 1
        '
        'menuStrip1
        '
        Me.menuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.fileToolStripMenuItem, Me.toolsToolStripMenuItem, Me.helpToolStripMenuItem})
        Me.menuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.menuStrip1.Name = "menuStrip1"
        Me.menuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.menuStrip1.TabIndex = 2
        '
        'splitContainer1
        '
        Me.splitContainer1.Panel1.Controls.Add(Me.treeViewMain)
        Me.splitContainer1.Panel1.Controls.Add(Me.modemProgressTabControl)
        Me.splitContainer1.Panel2.Controls.Add(Me.inboxListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.outboxListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.unsentListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.sentListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.failedListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.contactListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.groupListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.schedulerListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.autoreplyListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.missCallListView)
        Me.splitContainer1.Panel2.Controls.Add(Me.messagePanel)
        Me.splitContainer1.Panel2.Controls.Add(Me.smsPanel)
        Me.splitContainer1.Panel2.Controls.Add(Me.addressBookPanel)
        Me.splitContainer1.Panel2.Controls.Add(Me.bottomMessagesPanel)
        Me.splitContainer1.Panel2.Controls.Add(Me.bottomContactPanel)
        Me.splitContainer1.Panel2.Controls.Add(Me.bottomGroupPanel)
        Me.splitContainer1.Panel2.Controls.Add(Me.autoreplyPanel)
        Me.splitContainer1.Panel2.Controls.Add(Me.topToolBarPanel)
        Me.splitContainer1.Panel2.Controls.Add(Me.modeLabel)
        Me.splitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.splitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.splitContainer1.Name = "splitContainer1"
        Me.splitContainer1.Size = New System.Drawing.Size(1000, 654)
        Me.splitContainer1.SplitterDistance = 220
        Me.splitContainer1.TabIndex = 0
        '
        'treeViewMain
        '
        Me.treeViewMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeViewMain.HideSelection = False
        Me.treeViewMain.ImageIndex = 0
        Me.treeViewMain.ImageList = Me.treeViewImageList
        Me.treeViewMain.Location = New System.Drawing.Point(0, 0)
        Me.treeViewMain.Name = "treeViewMain"
        Me.treeViewMain.SelectedImageIndex = 0
        Me.treeViewMain.Size = New System.Drawing.Size(220, 354)
        Me.treeViewMain.TabIndex = 0
        '
        'modeLabel
        '
        Me.modeLabel.BackColor = System.Drawing.SystemColors.ControlDark
        Me.modeLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.modeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modeLabel.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.modeLabel.Location = New System.Drawing.Point(0, 0)
        Me.modeLabel.Name = "modeLabel"
        Me.modeLabel.Size = New System.Drawing.Size(776, 28)
        Me.modeLabel.TabIndex = 18
        Me.modeLabel.Text = "SMS"
        Me.modeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'messagePanel
        '
        Me.messagePanel.Controls.Add(Me.messageTextBox)
        Me.messagePanel.Controls.Add(Me.composeMiddleToolStrip)
        Me.messagePanel.Controls.Add(Me.label8)
        Me.messagePanel.Controls.Add(Me.toNumbersLabel)
        Me.messagePanel.Controls.Add(Me.toContactTextBox)
        Me.messagePanel.Controls.Add(Me.toGroupLabel)
        Me.messagePanel.Controls.Add(Me.toGroupTextBox)
        Me.messagePanel.Controls.Add(Me.titleLabel)
        Me.messagePanel.Controls.Add(Me.titleTextBox)
        Me.messagePanel.Controls.Add(Me.contactListBox)
        Me.messagePanel.Controls.Add(Me.groupListBox)
        Me.messagePanel.Controls.Add(Me.wapPushCheckBox)
        Me.messagePanel.Controls.Add(Me.wpUrlLabel)
        Me.messagePanel.Controls.Add(Me.wpUrlTextBox)
        Me.messagePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.messagePanel.Location = New System.Drawing.Point(0, 61)
        Me.messagePanel.Name = "messagePanel"
        Me.messagePanel.Size = New System.Drawing.Size(776, 593)
        Me.messagePanel.TabIndex = 10
        Me.messagePanel.Visible = False
        '
        'toContactTextBox
        '
        Me.toContactTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.toContactTextBox.Location = New System.Drawing.Point(100, 8)
        Me.toContactTextBox.Name = "toContactTextBox"
        AddHandler Me.toContactTextBox.KeyDown, AddressOf Me.OnMessageKeyDown
        AddHandler Me.toContactTextBox.TextChanged, AddressOf Me.OnMessageTextChanged
        Me.toContactTextBox.Size = New System.Drawing.Size(668, 20)
        Me.toContactTextBox.TabIndex = 4
        '
        'toGroupTextBox
        '
        Me.toGroupTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.toGroupTextBox.Location = New System.Drawing.Point(100, 34)
        Me.toGroupTextBox.Name = "toGroupTextBox"
        AddHandler Me.toGroupTextBox.KeyDown, AddressOf Me.OnPhoneKeyDown
        AddHandler Me.toGroupTextBox.TextChanged, AddressOf Me.OnPhoneTextChanged
        Me.toGroupTextBox.Size = New System.Drawing.Size(668, 20)
        Me.toGroupTextBox.TabIndex = 6
        '
        'toNumbersLabel
        '
        Me.toNumbersLabel.AutoSize = True
        Me.toNumbersLabel.Location = New System.Drawing.Point(8, 11)
        Me.toNumbersLabel.Name = "toNumbersLabel"
        Me.toNumbersLabel.TabIndex = 3
        Me.toNumbersLabel.Text = "To:"
        '
        'titleTextBox
        '
        Me.titleTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.titleTextBox.Location = New System.Drawing.Point(100, 60)
        Me.titleTextBox.Name = "titleTextBox"
        Me.titleTextBox.Size = New System.Drawing.Size(668, 20)
        Me.titleTextBox.TabIndex = 8
        '
        'titleLabel
        '
        Me.titleLabel.AutoSize = True
        Me.titleLabel.Location = New System.Drawing.Point(8, 63)
        Me.titleLabel.Name = "titleLabel"
        Me.titleLabel.TabIndex = 7
        Me.titleLabel.Text = "Title:"
        '
        'toGroupLabel
        '
        Me.toGroupLabel.AutoSize = True
        Me.toGroupLabel.Location = New System.Drawing.Point(8, 37)
        Me.toGroupLabel.Name = "toGroupLabel"
        Me.toGroupLabel.TabIndex = 5
        Me.toGroupLabel.Text = "To groups:"
        '
        'openFileDialog1
        '
        Me.openFileDialog1.Title = "Open"
        '
        'fileToolStripMenuItem
        '
        Me.fileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sendToolStripMenuItem, Me.receiveToolStripMenuItem, Me.importAddressBookToolStripMenuItem, Me.toolStripMenuItem5, Me.importSmsToolStripMenuItem, Me.exportSmsToolStripMenuItem, Me.backupToolStripMenuItem, Me.restoreToolStripMenuItem, Me.convertDatabaseToolStripMenuItem, Me.exitToolStripMenuItem})
        Me.fileToolStripMenuItem.Name = "fileToolStripMenuItem"
        Me.fileToolStripMenuItem.Text = "&File"
        '
        'sendToolStripMenuItem
        '
        Me.sendToolStripMenuItem.Name = "sendToolStripMenuItem"
        AddHandler Me.sendToolStripMenuItem.Click, AddressOf Me.OnClearStatusClick
        Me.sendToolStripMenuItem.ShortcutKeyDisplayString = "F3"
        Me.sendToolStripMenuItem.Text = "Send"
        '
        'exitToolStripMenuItem
        '
        Me.exitToolStripMenuItem.Name = "exitToolStripMenuItem"
        AddHandler Me.exitToolStripMenuItem.Click, AddressOf Me.OnExitClick
        Me.exitToolStripMenuItem.Text = "Exit"
        '
        'toolsToolStripMenuItem
        '
        Me.toolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.settingsToolStripMenuItem, Me.languageToolStripMenuItem})
        Me.toolsToolStripMenuItem.Name = "toolsToolStripMenuItem"
        Me.toolsToolStripMenuItem.Text = "&Tools"
        '
        'settingsToolStripMenuItem
        '
        Me.settingsToolStripMenuItem.Name = "settingsToolStripMenuItem"
        AddHandler Me.settingsToolStripMenuItem.Click, AddressOf Me.OnOpenSettingsClick
        Me.settingsToolStripMenuItem.Text = "Settings..."
        '
        'helpToolStripMenuItem
        '
        Me.helpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contentsToolStripMenuItem, Me.enterRegistrationKeyToolStripMenuItem, Me.updateToolStripMenuItem, Me.aboutToolStripMenuItem})
        Me.helpToolStripMenuItem.Name = "helpToolStripMenuItem"
        Me.helpToolStripMenuItem.Text = "&Help"
        '
        'contentsToolStripMenuItem
        '
        Me.contentsToolStripMenuItem.Name = "contentsToolStripMenuItem"
        Me.contentsToolStripMenuItem.Text = "Contents"
        '
        'aboutToolStripMenuItem
        '
        Me.aboutToolStripMenuItem.Name = "aboutToolStripMenuItem"
        AddHandler Me.aboutToolStripMenuItem.Click, AddressOf Me.OnAboutClick
        Me.aboutToolStripMenuItem.Text = "About"
        '
        'importAddressBookToolStripMenuItem
        '
        Me.importAddressBookToolStripMenuItem.Name = "importAddressBookToolStripMenuItem"
        AddHandler Me.importAddressBookToolStripMenuItem.Click, AddressOf Me.OnAddContactsClick
        Me.importAddressBookToolStripMenuItem.Text = "Import address book..."
        '
        'composeMiddleToolStrip
        '
        Me.composeMiddleToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.messageToolStripLabel, Me.encodingToolStripLabel, Me.characterToolStripComboBox, Me.unicodeButton, Me.toolStripDropDownButton1, Me.alertButton, Me.concatenateButton, Me.scheduleMessageButton, Me.messageZoomInButton, Me.messageZoomOutButton})
        Me.composeMiddleToolStrip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.composeMiddleToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.composeMiddleToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.composeMiddleToolStrip.Location = New System.Drawing.Point(0, 111)
        Me.composeMiddleToolStrip.Name = "composeMiddleToolStrip"
        Me.composeMiddleToolStrip.Size = New System.Drawing.Size(776, 25)
        Me.composeMiddleToolStrip.TabIndex = 1
        '
        'messageToolStripLabel
        '
        Me.messageToolStripLabel.Name = "messageToolStripLabel"
        Me.messageToolStripLabel.Text = "Message"
        '
        'encodingToolStripLabel
        '
        Me.encodingToolStripLabel.Name = "encodingToolStripLabel"
        Me.encodingToolStripLabel.Text = "Encoding:"
        '
        'characterToolStripComboBox
        '
        Me.characterToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.characterToolStripComboBox.Items.AddRange(New Object() {"7-bit", "8-bit", "Unicode"})
        Me.characterToolStripComboBox.Name = "characterToolStripComboBox"
        AddHandler Me.characterToolStripComboBox.SelectedIndexChanged, AddressOf Me.ToggleExtraPanel
        Me.characterToolStripComboBox.Size = New System.Drawing.Size(90, 25)
        '
        'toolStripDropDownButton1
        '
        Me.toolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.nameMenuItem, Me.mobileMenuItem, Me.emailMenuItem, Me.extraInfoMenuItem})
        Me.toolStripDropDownButton1.Name = "toolStripDropDownButton1"
        Me.toolStripDropDownButton1.Text = "Insert field"
        '
        'nameMenuItem
        '
        Me.nameMenuItem.Name = "nameMenuItem"
        AddHandler Me.nameMenuItem.Click, AddressOf Me.PasteNameSnippet
        Me.nameMenuItem.Text = "Name"
        '
        'mobileMenuItem
        '
        Me.mobileMenuItem.Name = "mobileMenuItem"
        AddHandler Me.mobileMenuItem.Click, AddressOf Me.PasteMobileSnippet
        Me.mobileMenuItem.Text = "Mobile"
        '
        'emailMenuItem
        '
        Me.emailMenuItem.Name = "emailMenuItem"
        AddHandler Me.emailMenuItem.Click, AddressOf Me.PasteEmailSnippet
        Me.emailMenuItem.Text = "Email"
        '
        'extraInfoMenuItem
        '
        Me.extraInfoMenuItem.Name = "extraInfoMenuItem"
        AddHandler Me.extraInfoMenuItem.Click, AddressOf Me.PasteExtraInfoSnippet
        Me.extraInfoMenuItem.Text = "Extra info"
        '
        'unicodeButton
        '
        Me.unicodeButton.Name = "unicodeButton"
        AddHandler Me.unicodeButton.Click, AddressOf Me.OpenTextFile
        Me.unicodeButton.Text = "Open text file..."
        Me.unicodeButton.Visible = False
        '
        'groupListBox
        '
        Me.groupListBox.FormattingEnabled = True
        Me.groupListBox.Location = New System.Drawing.Point(600, 34)
        Me.groupListBox.Name = "groupListBox"
        Me.groupListBox.Size = New System.Drawing.Size(160, 30)
        Me.groupListBox.TabIndex = 10
        Me.groupListBox.Visible = False
        '
        'contactListBox
        '
        Me.contactListBox.FormattingEnabled = True
        Me.contactListBox.Location = New System.Drawing.Point(600, 8)
        Me.contactListBox.Name = "contactListBox"
        Me.contactListBox.Size = New System.Drawing.Size(160, 30)
        Me.contactListBox.TabIndex = 9
        Me.contactListBox.Visible = False
        '
        'messageTextBox
        '
        Me.messageTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.messageTextBox.Location = New System.Drawing.Point(0, 136)
        Me.messageTextBox.Multiline = True
        Me.messageTextBox.Name = "messageTextBox"
        Me.messageTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.messageTextBox.Size = New System.Drawing.Size(776, 420)
        Me.messageTextBox.TabIndex = 0
        '
        'bottomContactPanel
        '
        Me.bottomContactPanel.Controls.Add(Me.label7)
        Me.bottomContactPanel.Controls.Add(Me.nameTextBox)
        Me.bottomContactPanel.Controls.Add(Me.label6)
        Me.bottomContactPanel.Controls.Add(Me.mobileTextBox)
        Me.bottomContactPanel.Controls.Add(Me.label5)
        Me.bottomContactPanel.Controls.Add(Me.emailTextBox)
        Me.bottomContactPanel.Controls.Add(Me.label4)
        Me.bottomContactPanel.Controls.Add(Me.extraInfoTextBox)
        Me.bottomContactPanel.Controls.Add(Me.label1)
        Me.bottomContactPanel.Controls.Add(Me.groupTextBox)
        Me.bottomContactPanel.Controls.Add(Me.saveContactButton)
        Me.bottomContactPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomContactPanel.Location = New System.Drawing.Point(0, 524)
        Me.bottomContactPanel.Name = "bottomContactPanel"
        Me.bottomContactPanel.Size = New System.Drawing.Size(776, 130)
        Me.bottomContactPanel.TabIndex = 14
        Me.bottomContactPanel.Visible = False
        '
        'groupTextBox
        '
        Me.groupTextBox.Location = New System.Drawing.Point(440, 60)
        Me.groupTextBox.Name = "groupTextBox"
        Me.groupTextBox.Size = New System.Drawing.Size(250, 20)
        Me.groupTextBox.TabIndex = 9
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(360, 63)
        Me.label1.Name = "label1"
        Me.label1.TabIndex = 8
        Me.label1.Text = "Groups:"
        '
        'saveContactButton
        '
        Me.saveContactButton.Location = New System.Drawing.Point(440, 92)
        Me.saveContactButton.Name = "saveContactButton"
        Me.saveContactButton.Size = New System.Drawing.Size(90, 23)
        Me.saveContactButton.TabIndex = 10
        Me.saveContactButton.Text = "Save"
        Me.saveContactButton.UseVisualStyleBackColor = True
        '
        'extraInfoTextBox
        '
        Me.extraInfoTextBox.Location = New System.Drawing.Point(440, 8)
        Me.extraInfoTextBox.Multiline = True
        Me.extraInfoTextBox.Name = "extraInfoTextBox"
        Me.extraInfoTextBox.Size = New System.Drawing.Size(250, 46)
        Me.extraInfoTextBox.TabIndex = 7
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(360, 11)
        Me.label4.Name = "label4"
        Me.label4.TabIndex = 6
        Me.label4.Text = "Extra info:"
        '
        'emailTextBox
        '
        Me.emailTextBox.Location = New System.Drawing.Point(90, 60)
        Me.emailTextBox.Name = "emailTextBox"
        Me.emailTextBox.Size = New System.Drawing.Size(250, 20)
        Me.emailTextBox.TabIndex = 5
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(8, 63)
        Me.label5.Name = "label5"
        Me.label5.TabIndex = 4
        Me.label5.Text = "Email:"
        '
        'mobileTextBox
        '
        Me.mobileTextBox.Location = New System.Drawing.Point(90, 34)
        Me.mobileTextBox.Name = "mobileTextBox"
        Me.mobileTextBox.Size = New System.Drawing.Size(250, 20)
        Me.mobileTextBox.TabIndex = 3
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(8, 37)
        Me.label6.Name = "label6"
        Me.label6.TabIndex = 2
        Me.label6.Text = "Mobile:"
        '
        'nameTextBox
        '
        Me.nameTextBox.Location = New System.Drawing.Point(90, 8)
        Me.nameTextBox.Name = "nameTextBox"
        Me.nameTextBox.Size = New System.Drawing.Size(250, 20)
        Me.nameTextBox.TabIndex = 1
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(8, 11)
        Me.label7.Name = "label7"
        Me.label7.TabIndex = 0
        Me.label7.Text = "Name:"
        '
        'bottomGroupPanel
        '
        Me.bottomGroupPanel.Controls.Add(Me.label3)
        Me.bottomGroupPanel.Controls.Add(Me.groupNameTextBox)
        Me.bottomGroupPanel.Controls.Add(Me.saveGroupButton)
        Me.bottomGroupPanel.Controls.Add(Me.label9)
        Me.bottomGroupPanel.Controls.Add(Me.fullContactsListBox)
        Me.bottomGroupPanel.Controls.Add(Me.addMemberGroupButton)
        Me.bottomGroupPanel.Controls.Add(Me.removeMemberGroupButton)
        Me.bottomGroupPanel.Controls.Add(Me.groupContactsListBox)
        Me.bottomGroupPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomGroupPanel.Location = New System.Drawing.Point(0, 464)
        Me.bottomGroupPanel.Name = "bottomGroupPanel"
        Me.bottomGroupPanel.Size = New System.Drawing.Size(776, 190)
        Me.bottomGroupPanel.TabIndex = 15
        Me.bottomGroupPanel.Visible = False
        '
        'groupNameTextBox
        '
        Me.groupNameTextBox.Location = New System.Drawing.Point(100, 8)
        Me.groupNameTextBox.Name = "groupNameTextBox"
        Me.groupNameTextBox.Size = New System.Drawing.Size(250, 20)
        Me.groupNameTextBox.TabIndex = 1
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(8, 11)
        Me.label3.Name = "label3"
        Me.label3.TabIndex = 0
        Me.label3.Text = "Group name:"
        '
        'saveGroupButton
        '
        Me.saveGroupButton.Location = New System.Drawing.Point(360, 6)
        Me.saveGroupButton.Name = "saveGroupButton"
        Me.saveGroupButton.Size = New System.Drawing.Size(90, 23)
        Me.saveGroupButton.TabIndex = 2
        Me.saveGroupButton.Text = "Save"
        Me.saveGroupButton.UseVisualStyleBackColor = True
        '
        'contactListView
        '
        Me.contactListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.contactNameColumn, Me.contactMobileColumn, Me.contactGroupsColumn, Me.contactEmailColumn, Me.contactExtraInfoColumn, Me.contactTypeColumn, Me.contactCreatedColumn})
        Me.contactListView.ContextMenuStrip = Me.contactContextMenu
        Me.contactListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contactListView.FullRowSelect = True
        Me.contactListView.HideSelection = False
        Me.contactListView.Location = New System.Drawing.Point(0, 61)
        Me.contactListView.Name = "contactListView"
        AddHandler Me.contactListView.ColumnClick, AddressOf Me.OnAddressBookColumnClick
        AddHandler Me.contactListView.KeyDown, AddressOf Me.HandleContactDelete
        AddHandler Me.contactListView.RetrieveVirtualItem, AddressOf Me.ContactRetrieveItem
        AddHandler Me.contactListView.SearchForVirtualItem, AddressOf Me.ContactSearchItem
        Me.contactListView.Size = New System.Drawing.Size(776, 593)
        Me.contactListView.TabIndex = 5
        Me.contactListView.View = System.Windows.Forms.View.Details
        Me.contactListView.VirtualMode = True
        Me.contactListView.Visible = False
        '
        'groupListView
        '
        Me.groupListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.groupGroupColumn, Me.groupMembersColumn})
        Me.groupListView.ContextMenuStrip = Me.groupContextMenu
        Me.groupListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.groupListView.FullRowSelect = True
        Me.groupListView.HideSelection = False
        Me.groupListView.Location = New System.Drawing.Point(0, 61)
        Me.groupListView.Name = "groupListView"
        AddHandler Me.groupListView.ColumnClick, AddressOf Me.OnGroupColumnClick
        AddHandler Me.groupListView.KeyDown, AddressOf Me.HandleGroupDelete
        AddHandler Me.groupListView.RetrieveVirtualItem, AddressOf Me.GroupRetrieveItem
        AddHandler Me.groupListView.SearchForVirtualItem, AddressOf Me.GroupSearchItem
        Me.groupListView.Size = New System.Drawing.Size(776, 593)
        Me.groupListView.TabIndex = 6
        Me.groupListView.View = System.Windows.Forms.View.Details
        Me.groupListView.VirtualMode = True
        Me.groupListView.Visible = False
        '
        'outboxListView
        '
        Me.outboxListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.outboxNumberColumn, Me.outboxNameColumn, Me.outboxGroupColumn, Me.outboxMessageColumn, Me.outboxDateColumn, Me.outboxEncodingColumn, Me.outboxAlertColumn, Me.outboxConcatenateColumn})
        Me.outboxListView.ContextMenuStrip = Me.outboxContextMenu
        Me.outboxListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.outboxListView.FullRowSelect = True
        Me.outboxListView.HideSelection = False
        Me.outboxListView.Location = New System.Drawing.Point(0, 61)
        Me.outboxListView.Name = "outboxListView"
        AddHandler Me.outboxListView.ColumnClick, AddressOf Me.OnOutboxColumnClick
        AddHandler Me.outboxListView.KeyDown, AddressOf Me.HandleOutboxDelete
        AddHandler Me.outboxListView.RetrieveVirtualItem, AddressOf Me.OutboxRetrieveItem
        AddHandler Me.outboxListView.SearchForVirtualItem, AddressOf Me.OutboxSearchItem
        Me.outboxListView.Size = New System.Drawing.Size(776, 593)
        Me.outboxListView.TabIndex = 1
        Me.outboxListView.View = System.Windows.Forms.View.Details
        Me.outboxListView.VirtualMode = True
        Me.outboxListView.Visible = False
        '
        'failedListView
        '
        Me.failedListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.failedGroupColumn, Me.failedNumberColumn, Me.failedMessageColumn, Me.failedPortColumn, Me.failedDateColumn, Me.failedSentColumn, Me.failedErrorColumn, Me.failedEncodingColumn, Me.failedAlertColumn, Me.failedConcatenateColumn})
        Me.failedListView.ContextMenuStrip = Me.failedContextMenu
        Me.failedListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.failedListView.FullRowSelect = True
        Me.failedListView.HideSelection = False
        Me.failedListView.Location = New System.Drawing.Point(0, 61)
        Me.failedListView.Name = "failedListView"
        AddHandler Me.failedListView.ColumnClick, AddressOf Me.OnFailedColumnClick
        AddHandler Me.failedListView.KeyDown, AddressOf Me.HandleFailedDelete
        AddHandler Me.failedListView.RetrieveVirtualItem, AddressOf Me.FailedRetrieveItem
        AddHandler Me.failedListView.SearchForVirtualItem, AddressOf Me.FailedSearchItem
        Me.failedListView.Size = New System.Drawing.Size(776, 593)
        Me.failedListView.TabIndex = 4
        Me.failedListView.View = System.Windows.Forms.View.Details
        Me.failedListView.VirtualMode = True
        Me.failedListView.Visible = False
        '
        'unsentListView
        '
        Me.unsentListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.unsentNumberColumn, Me.unsentNameColumn, Me.unsentMessageColumn, Me.unsentDateColumn, Me.unsentEncodingColumn, Me.unsentAlertColumn, Me.unsentConcatenateColumn, Me.unsentModemColumn})
        Me.unsentListView.ContextMenuStrip = Me.unsentContextMenu
        Me.unsentListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.unsentListView.FullRowSelect = True
        Me.unsentListView.HideSelection = False
        Me.unsentListView.Location = New System.Drawing.Point(0, 61)
        Me.unsentListView.Name = "unsentListView"
        AddHandler Me.unsentListView.ColumnClick, AddressOf Me.OnUnsentColumnClick
        AddHandler Me.unsentListView.KeyDown, AddressOf Me.HandleUnsentDelete
        AddHandler Me.unsentListView.RetrieveVirtualItem, AddressOf Me.UnsentRetrieveItem
        AddHandler Me.unsentListView.SearchForVirtualItem, AddressOf Me.UnsentSearchItem
        Me.unsentListView.Size = New System.Drawing.Size(776, 593)
        Me.unsentListView.TabIndex = 2
        Me.unsentListView.View = System.Windows.Forms.View.Details
        Me.unsentListView.VirtualMode = True
        Me.unsentListView.Visible = False
        '
        'sentListView
        '
        Me.sentListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.sentNumberColumn, Me.sentNameColumn, Me.sentMessageColumn, Me.sentPortColumn, Me.sentDateColumn, Me.sentSentColumn, Me.sentEncodingColumn, Me.sentAlertColumn, Me.sentConcatenateColumn})
        Me.sentListView.ContextMenuStrip = Me.sentContextMenu
        Me.sentListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sentListView.FullRowSelect = True
        Me.sentListView.HideSelection = False
        Me.sentListView.Location = New System.Drawing.Point(0, 61)
        Me.sentListView.Name = "sentListView"
        AddHandler Me.sentListView.ColumnClick, AddressOf Me.OnSentColumnClick
        AddHandler Me.sentListView.KeyDown, AddressOf Me.HandleSentDelete
        AddHandler Me.sentListView.RetrieveVirtualItem, AddressOf Me.SentRetrieveItem
        AddHandler Me.sentListView.SearchForVirtualItem, AddressOf Me.SentSearchItem
        Me.sentListView.Size = New System.Drawing.Size(776, 593)
        Me.sentListView.TabIndex = 3
        Me.sentListView.View = System.Windows.Forms.View.Details
        Me.sentListView.VirtualMode = True
        Me.sentListView.Visible = False
        '
        'smsPanel
        '
        Me.smsPanel.Controls.Add(Me.profileNameLabel2)
        Me.smsPanel.Controls.Add(Me.registeredNameLabel)
        Me.smsPanel.Controls.Add(Me.label14)
        Me.smsPanel.Controls.Add(Me.smsCreateLinkLabel)
        Me.smsPanel.Controls.Add(Me.label17)
        Me.smsPanel.Controls.Add(Me.smsUnreadLinkLabel)
        Me.smsPanel.Controls.Add(Me.smsUnsentLinkLabel)
        Me.smsPanel.Controls.Add(Me.smsResendLinkLabel)
        Me.smsPanel.Controls.Add(Me.smsFailedLinkLabel)
        Me.smsPanel.Controls.Add(Me.label15)
        Me.smsPanel.Controls.Add(Me.smsContactLinkLabel)
        Me.smsPanel.Controls.Add(Me.smsGroupLinkLabel)
        Me.smsPanel.Controls.Add(Me.label18)
        Me.smsPanel.Controls.Add(Me.label16)
        Me.smsPanel.Controls.Add(Me.smsSettingsLinkLabel)
        Me.smsPanel.Controls.Add(Me.label19)
        Me.smsPanel.BackColor = System.Drawing.SystemColors.Window
        Me.smsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.smsPanel.Location = New System.Drawing.Point(0, 28)
        Me.smsPanel.Name = "smsPanel"
        Me.smsPanel.Size = New System.Drawing.Size(776, 626)
        Me.smsPanel.TabIndex = 11
        '
        'addressBookPanel
        '
        Me.addressBookPanel.Controls.Add(Me.profileNameLabel1)
        Me.addressBookPanel.Controls.Add(Me.label21)
        Me.addressBookPanel.Controls.Add(Me.addressBookContactLinkLabel)
        Me.addressBookPanel.Controls.Add(Me.addressBookContactCountLinkLabel)
        Me.addressBookPanel.Controls.Add(Me.label22)
        Me.addressBookPanel.Controls.Add(Me.label23)
        Me.addressBookPanel.Controls.Add(Me.addressBookGroupLinkLabel)
        Me.addressBookPanel.Controls.Add(Me.addressBookGroupCountLinkLabel)
        Me.addressBookPanel.Controls.Add(Me.label24)
        Me.addressBookPanel.Controls.Add(Me.label25)
        Me.addressBookPanel.Controls.Add(Me.label27)
        Me.addressBookPanel.Controls.Add(Me.label28)
        Me.addressBookPanel.BackColor = System.Drawing.SystemColors.Window
        Me.addressBookPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.addressBookPanel.Location = New System.Drawing.Point(0, 28)
        Me.addressBookPanel.Name = "addressBookPanel"
        Me.addressBookPanel.Size = New System.Drawing.Size(776, 626)
        Me.addressBookPanel.TabIndex = 12
        Me.addressBookPanel.Visible = False
        '
        'topToolBarPanel
        '
        Me.topToolBarPanel.Controls.Add(Me.composeToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.inboxToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.outboxToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.unsentToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.sentToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.failedToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.contactToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.groupToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.schedulerToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.autoreplyToolStrip)
        Me.topToolBarPanel.Controls.Add(Me.missCallToolStrip)
        Me.topToolBarPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topToolBarPanel.Location = New System.Drawing.Point(0, 28)
        Me.topToolBarPanel.Name = "topToolBarPanel"
        Me.topToolBarPanel.Size = New System.Drawing.Size(776, 33)
        Me.topToolBarPanel.TabIndex = 17
        Me.topToolBarPanel.Visible = False
        '
        'composeToolStrip
        '
        Me.composeToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newMessageButton, Me.saveToOutboxButton, Me.sendSmsNowButton, Me.settingsButton})
        Me.composeToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.composeToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.composeToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.composeToolStrip.Name = "composeToolStrip"
        Me.composeToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.composeToolStrip.TabIndex = 0
        '
        'newMessageButton
        '
        Me.newMessageButton.Name = "newMessageButton"
        Me.newMessageButton.Text = "New"
        '
        'saveToOutboxButton
        '
        Me.saveToOutboxButton.Name = "saveToOutboxButton"
        Me.saveToOutboxButton.Text = "Save to outbox"
        '
        'sendSmsNowButton
        '
        Me.sendSmsNowButton.Name = "sendSmsNowButton"
        AddHandler Me.sendSmsNowButton.Click, AddressOf Me.OnSendNowClick
        Me.sendSmsNowButton.Text = "Send now"
        '
        'failedToolStrip
        '
        Me.failedToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.resendFailedButton, Me.forwardFailedButton, Me.deleteFailedButton})
        Me.failedToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.failedToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.failedToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.failedToolStrip.Name = "failedToolStrip"
        Me.failedToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.failedToolStrip.TabIndex = 5
        '
        'deleteFailedButton
        '
        Me.deleteFailedButton.Name = "deleteFailedButton"
        Me.deleteFailedButton.Text = "Delete"
        '
        'unsentToolStrip
        '
        Me.unsentToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.forwardUnsentButton, Me.deleteUnsentButton})
        Me.unsentToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.unsentToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.unsentToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.unsentToolStrip.Name = "unsentToolStrip"
        Me.unsentToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.unsentToolStrip.TabIndex = 3
        '
        'deleteUnsentButton
        '
        Me.deleteUnsentButton.Name = "deleteUnsentButton"
        Me.deleteUnsentButton.Text = "Delete"
        '
        'outboxToolStrip
        '
        Me.outboxToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.forwardOutboxButton, Me.deleteOutboxButton})
        Me.outboxToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.outboxToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.outboxToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.outboxToolStrip.Name = "outboxToolStrip"
        Me.outboxToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.outboxToolStrip.TabIndex = 2
        '
        'deleteOutboxButton
        '
        Me.deleteOutboxButton.Name = "deleteOutboxButton"
        Me.deleteOutboxButton.Text = "Delete"
        '
        'contactToolStrip
        '
        Me.contactToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newContactButton, Me.deleteContactButton, Me.composeContactButton, Me.searchContactButton, Me.importSplitButton})
        Me.contactToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contactToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.contactToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.contactToolStrip.Name = "contactToolStrip"
        Me.contactToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.contactToolStrip.TabIndex = 6
        '
        'newContactButton
        '
        Me.newContactButton.Name = "newContactButton"
        Me.newContactButton.Text = "New contact"
        '
        'deleteContactButton
        '
        Me.deleteContactButton.Name = "deleteContactButton"
        Me.deleteContactButton.Text = "Delete"
        '
        'groupToolStrip
        '
        Me.groupToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newGroupButton, Me.deleteGroupButton, Me.composeGroupButton})
        Me.groupToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.groupToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.groupToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.groupToolStrip.Name = "groupToolStrip"
        Me.groupToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.groupToolStrip.TabIndex = 7
        '
        'newGroupButton
        '
        Me.newGroupButton.Name = "newGroupButton"
        Me.newGroupButton.Text = "New group"
        '
        'deleteGroupButton
        '
        Me.deleteGroupButton.Name = "deleteGroupButton"
        Me.deleteGroupButton.Text = "Delete"
        '
        'sentToolStrip
        '
        Me.sentToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.forwardSentButton, Me.deleteSentButton})
        Me.sentToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sentToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.sentToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.sentToolStrip.Name = "sentToolStrip"
        Me.sentToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.sentToolStrip.TabIndex = 4
        '
        'deleteSentButton
        '
        Me.deleteSentButton.Name = "deleteSentButton"
        Me.deleteSentButton.Text = "Delete"
        '
        'backupToolStripMenuItem
        '
        Me.backupToolStripMenuItem.Name = "backupToolStripMenuItem"
        Me.backupToolStripMenuItem.Text = "Backup..."
        '
        'restoreToolStripMenuItem
        '
        Me.restoreToolStripMenuItem.Name = "restoreToolStripMenuItem"
        Me.restoreToolStripMenuItem.Text = "Restore..."
        '
        'saveFileDialog1
        '
        Me.saveFileDialog1.Title = "Save"
        '
        'sentContextMenu
        '
        Me.sentContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllSentItem, Me.unselectAllSentItem, Me.separator1, Me.forwardSentItem, Me.deleteSentItem})
        Me.sentContextMenu.Name = "sentContextMenu"
        '
        'selectAllSentItem
        '
        Me.selectAllSentItem.Name = "selectAllSentItem"
        Me.selectAllSentItem.Text = "Select all"
        '
        'deleteSentItem
        '
        Me.deleteSentItem.Name = "deleteSentItem"
        Me.deleteSentItem.Text = "Delete"
        '
        'separator1
        '
        Me.separator1.Name = "separator1"
        '
        'forwardSentItem
        '
        Me.forwardSentItem.Name = "forwardSentItem"
        Me.forwardSentItem.Text = "Forward"
        '
        'contactContextMenu
        '
        Me.contactContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllContactItem, Me.unselectAllContactItem, Me.separator6, Me.newContactItem, Me.deleteContactItem, Me.separator2, Me.composeContactItem})
        Me.contactContextMenu.Name = "contactContextMenu"
        '
        'newContactItem
        '
        Me.newContactItem.Name = "newContactItem"
        Me.newContactItem.Text = "New contact"
        '
        'deleteContactItem
        '
        Me.deleteContactItem.Name = "deleteContactItem"
        Me.deleteContactItem.Text = "Delete"
        '
        'separator2
        '
        Me.separator2.Name = "separator2"
        '
        'composeContactItem
        '
        Me.composeContactItem.Name = "composeContactItem"
        Me.composeContactItem.Text = "Send message"
        '
        'groupContextMenu
        '
        Me.groupContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllGroupItem, Me.unselectAllGroupItem, Me.separator4, Me.newGroupItem, Me.deleteGroupItem, Me.separator3, Me.composeGroupItem})
        Me.groupContextMenu.Name = "groupContextMenu"
        '
        'newGroupItem
        '
        Me.newGroupItem.Name = "newGroupItem"
        Me.newGroupItem.Text = "New group"
        '
        'deleteGroupItem
        '
        Me.deleteGroupItem.Name = "deleteGroupItem"
        Me.deleteGroupItem.Text = "Delete"
        '
        'separator3
        '
        Me.separator3.Name = "separator3"
        '
        'composeGroupItem
        '
        Me.composeGroupItem.Name = "composeGroupItem"
        Me.composeGroupItem.Text = "Send message"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(97, 88)
        Me.label8.Name = "label8"
        Me.label8.TabIndex = 2
        Me.label8.Text = "Type numbers, contact names or group names; names are completed from the address book."
        '
        'enterRegistrationKeyToolStripMenuItem
        '
        Me.enterRegistrationKeyToolStripMenuItem.Name = "enterRegistrationKeyToolStripMenuItem"
        AddHandler Me.enterRegistrationKeyToolStripMenuItem.Click, AddressOf Me.OnEnterKeyClick
        Me.enterRegistrationKeyToolStripMenuItem.Text = "Enter registration key..."
        '
        'forwardUnsentButton
        '
        Me.forwardUnsentButton.Name = "forwardUnsentButton"
        Me.forwardUnsentButton.Text = "Forward"
        '
        'forwardSentButton
        '
        Me.forwardSentButton.Name = "forwardSentButton"
        Me.forwardSentButton.Text = "Forward"
        '
        'forwardFailedButton
        '
        Me.forwardFailedButton.Name = "forwardFailedButton"
        Me.forwardFailedButton.Text = "Forward"
        '
        'forwardOutboxButton
        '
        Me.forwardOutboxButton.Name = "forwardOutboxButton"
        Me.forwardOutboxButton.Text = "Forward"
        '
        'composeContactButton
        '
        Me.composeContactButton.Name = "composeContactButton"
        Me.composeContactButton.Text = "Send message"
        '
        'composeGroupButton
        '
        Me.composeGroupButton.Name = "composeGroupButton"
        Me.composeGroupButton.Text = "Send message"
        '
        'resendFailedButton
        '
        Me.resendFailedButton.Name = "resendFailedButton"
        Me.resendFailedButton.Text = "Resend"
        '
        'settingsButton
        '
        Me.settingsButton.Name = "settingsButton"
        AddHandler Me.settingsButton.Click, AddressOf Me.OnOpenSettingsClick
        Me.settingsButton.Text = "Settings"
        '
        'selectAllContactItem
        '
        Me.selectAllContactItem.Name = "selectAllContactItem"
        Me.selectAllContactItem.Text = "Select all"
        '
        'unselectAllContactItem
        '
        Me.unselectAllContactItem.Name = "unselectAllContactItem"
        Me.unselectAllContactItem.Text = "Unselect all"
        '
        'separator6
        '
        Me.separator6.Name = "separator6"
        '
        'selectAllGroupItem
        '
        Me.selectAllGroupItem.Name = "selectAllGroupItem"
        Me.selectAllGroupItem.Text = "Select all"
        '
        'unselectAllGroupItem
        '
        Me.unselectAllGroupItem.Name = "unselectAllGroupItem"
        Me.unselectAllGroupItem.Text = "Unselect all"
        '
        'separator4
        '
        Me.separator4.Name = "separator4"
        '
        'unselectAllSentItem
        '
        Me.unselectAllSentItem.Name = "unselectAllSentItem"
        Me.unselectAllSentItem.Text = "Unselect all"
        '
        'unsentContextMenu
        '
        Me.unsentContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllUnsentItem, Me.unselectAllUnsentItem, Me.toolStripSeparator1, Me.forwardUnsentItem, Me.deleteUnsentItem})
        Me.unsentContextMenu.Name = "unsentContextMenu"
        '
        'selectAllUnsentItem
        '
        Me.selectAllUnsentItem.Name = "selectAllUnsentItem"
        Me.selectAllUnsentItem.Text = "Select all"
        '
        'unselectAllUnsentItem
        '
        Me.unselectAllUnsentItem.Name = "unselectAllUnsentItem"
        Me.unselectAllUnsentItem.Text = "Unselect all"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        '
        'forwardUnsentItem
        '
        Me.forwardUnsentItem.Name = "forwardUnsentItem"
        Me.forwardUnsentItem.Text = "Forward"
        '
        'deleteUnsentItem
        '
        Me.deleteUnsentItem.Name = "deleteUnsentItem"
        Me.deleteUnsentItem.Text = "Delete"
        '
        'outboxContextMenu
        '
        Me.outboxContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllOutboxItem, Me.unselectAllOutboxItem, Me.toolStripSeparator3, Me.forwardOutboxItem, Me.deleteOutboxItem})
        Me.outboxContextMenu.Name = "outboxContextMenu"
        '
        'selectAllOutboxItem
        '
        Me.selectAllOutboxItem.Name = "selectAllOutboxItem"
        Me.selectAllOutboxItem.Text = "Select all"
        '
        'unselectAllOutboxItem
        '
        Me.unselectAllOutboxItem.Name = "unselectAllOutboxItem"
        Me.unselectAllOutboxItem.Text = "Unselect all"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        '
        'forwardOutboxItem
        '
        Me.forwardOutboxItem.Name = "forwardOutboxItem"
        Me.forwardOutboxItem.Text = "Forward"
        '
        'deleteOutboxItem
        '
        Me.deleteOutboxItem.Name = "deleteOutboxItem"
        Me.deleteOutboxItem.Text = "Delete"
        '
        'failedContextMenu
        '
        Me.failedContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllFailedItem, Me.unselectAllFailedItem, Me.toolStripSeparator2, Me.resendFailedItem, Me.forwardFailedItem, Me.deleteFailedItem})
        Me.failedContextMenu.Name = "failedContextMenu"
        '
        'selectAllFailedItem
        '
        Me.selectAllFailedItem.Name = "selectAllFailedItem"
        Me.selectAllFailedItem.Text = "Select all"
        '
        'unselectAllFailedItem
        '
        Me.unselectAllFailedItem.Name = "unselectAllFailedItem"
        Me.unselectAllFailedItem.Text = "Unselect all"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        '
        'forwardFailedItem
        '
        Me.forwardFailedItem.Name = "forwardFailedItem"
        Me.forwardFailedItem.Text = "Forward"
        '
        'deleteFailedItem
        '
        Me.deleteFailedItem.Name = "deleteFailedItem"
        Me.deleteFailedItem.Text = "Delete"
        '
        'resendFailedItem
        '
        Me.resendFailedItem.Name = "resendFailedItem"
        Me.resendFailedItem.Text = "Resend"
        '
        'bottomMessagesPanel
        '
        Me.bottomMessagesPanel.Controls.Add(Me.inboxReadOnlyRichTextBox)
        Me.bottomMessagesPanel.Controls.Add(Me.messageNumberCaptionLabel)
        Me.bottomMessagesPanel.Controls.Add(Me.messageNumberLabel)
        Me.bottomMessagesPanel.Controls.Add(Me.messageDateCaptionLabel)
        Me.bottomMessagesPanel.Controls.Add(Me.messageDateLabel)
        Me.bottomMessagesPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomMessagesPanel.Location = New System.Drawing.Point(0, 494)
        Me.bottomMessagesPanel.Name = "bottomMessagesPanel"
        Me.bottomMessagesPanel.Size = New System.Drawing.Size(776, 160)
        Me.bottomMessagesPanel.TabIndex = 13
        Me.bottomMessagesPanel.Visible = False
        '
        'messageDateLabel
        '
        Me.messageDateLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.messageDateLabel.Location = New System.Drawing.Point(100, 30)
        Me.messageDateLabel.Name = "messageDateLabel"
        Me.messageDateLabel.Size = New System.Drawing.Size(668, 18)
        Me.messageDateLabel.TabIndex = 4
        Me.messageDateLabel.Text = ""
        '
        'messageNumberLabel
        '
        Me.messageNumberLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.messageNumberLabel.Location = New System.Drawing.Point(100, 8)
        Me.messageNumberLabel.Name = "messageNumberLabel"
        Me.messageNumberLabel.Size = New System.Drawing.Size(668, 18)
        Me.messageNumberLabel.TabIndex = 2
        Me.messageNumberLabel.Text = ""
        '
        'messageDateCaptionLabel
        '
        Me.messageDateCaptionLabel.AutoSize = True
        Me.messageDateCaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.messageDateCaptionLabel.Location = New System.Drawing.Point(8, 30)
        Me.messageDateCaptionLabel.Name = "messageDateCaptionLabel"
        Me.messageDateCaptionLabel.TabIndex = 3
        Me.messageDateCaptionLabel.Text = "Date:"
        '
        'messageNumberCaptionLabel
        '
        Me.messageNumberCaptionLabel.AutoSize = True
        Me.messageNumberCaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.messageNumberCaptionLabel.Location = New System.Drawing.Point(8, 8)
        Me.messageNumberCaptionLabel.Name = "messageNumberCaptionLabel"
        Me.messageNumberCaptionLabel.TabIndex = 1
        Me.messageNumberCaptionLabel.Text = "From:"
        '
        'modemStatusLabel
        '
        Me.modemStatusLabel.Name = "modemStatusLabel"
        Me.modemStatusLabel.Size = New System.Drawing.Size(869, 17)
        Me.modemStatusLabel.Spring = True
        Me.modemStatusLabel.Text = "Ready"
        Me.modemStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'profileNameLabel2
        '
        Me.profileNameLabel2.AutoSize = True
        Me.profileNameLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.profileNameLabel2.Location = New System.Drawing.Point(16, 16)
        Me.profileNameLabel2.Name = "profileNameLabel2"
        Me.profileNameLabel2.TabIndex = 0
        Me.profileNameLabel2.Text = "LannoRel"
        '
        'label14
        '
        Me.label14.AutoSize = True
        Me.label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label14.Location = New System.Drawing.Point(16, 80)
        Me.label14.Name = "label14"
        Me.label14.TabIndex = 2
        Me.label14.Text = "Messages"
        '
        'registeredNameLabel
        '
        Me.registeredNameLabel.AutoSize = True
        Me.registeredNameLabel.Location = New System.Drawing.Point(16, 44)
        Me.registeredNameLabel.Name = "registeredNameLabel"
        Me.registeredNameLabel.TabIndex = 1
        Me.registeredNameLabel.Text = "Unregistered version"
        '
        'label15
        '
        Me.label15.AutoSize = True
        Me.label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label15.Location = New System.Drawing.Point(16, 212)
        Me.label15.Name = "label15"
        Me.label15.TabIndex = 9
        Me.label15.Text = "Address book"
        '
        'label18
        '
        Me.label18.AutoSize = True
        Me.label18.Location = New System.Drawing.Point(200, 236)
        Me.label18.Name = "label18"
        Me.label18.TabIndex = 12
        Me.label18.Text = "Keep the numbers you send to as contacts and groups."
        '
        'label19
        '
        Me.label19.AutoSize = True
        Me.label19.Location = New System.Drawing.Point(200, 320)
        Me.label19.Name = "label19"
        Me.label19.TabIndex = 15
        Me.label19.Text = "Choose the modem, its port and the sending options."
        '
        'label16
        '
        Me.label16.AutoSize = True
        Me.label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label16.Location = New System.Drawing.Point(16, 296)
        Me.label16.Name = "label16"
        Me.label16.TabIndex = 13
        Me.label16.Text = "Tools"
        '
        'label17
        '
        Me.label17.AutoSize = True
        Me.label17.Location = New System.Drawing.Point(200, 104)
        Me.label17.Name = "label17"
        Me.label17.TabIndex = 4
        Me.label17.Text = "Write a message and send it now or save it to the outbox."
        '
        'smsUnsentLinkLabel
        '
        Me.smsUnsentLinkLabel.AutoSize = True
        Me.smsUnsentLinkLabel.Location = New System.Drawing.Point(32, 152)
        Me.smsUnsentLinkLabel.Name = "smsUnsentLinkLabel"
        Me.smsUnsentLinkLabel.TabIndex = 6
        Me.smsUnsentLinkLabel.TabStop = True
        Me.smsUnsentLinkLabel.Text = "Unsent messages: 0"
        '
        'smsCreateLinkLabel
        '
        Me.smsCreateLinkLabel.AutoSize = True
        Me.smsCreateLinkLabel.Location = New System.Drawing.Point(32, 104)
        Me.smsCreateLinkLabel.Name = "smsCreateLinkLabel"
        Me.smsCreateLinkLabel.TabIndex = 3
        Me.smsCreateLinkLabel.TabStop = True
        Me.smsCreateLinkLabel.Text = "Create a new message"
        '
        'smsSettingsLinkLabel
        '
        Me.smsSettingsLinkLabel.AutoSize = True
        Me.smsSettingsLinkLabel.Location = New System.Drawing.Point(32, 320)
        Me.smsSettingsLinkLabel.Name = "smsSettingsLinkLabel"
        AddHandler Me.smsSettingsLinkLabel.LinkClicked, AddressOf Me.OnOpenSettingsClick
        Me.smsSettingsLinkLabel.TabIndex = 14
        Me.smsSettingsLinkLabel.TabStop = True
        Me.smsSettingsLinkLabel.Text = "Settings"
        '
        'smsGroupLinkLabel
        '
        Me.smsGroupLinkLabel.AutoSize = True
        Me.smsGroupLinkLabel.Location = New System.Drawing.Point(32, 260)
        Me.smsGroupLinkLabel.Name = "smsGroupLinkLabel"
        Me.smsGroupLinkLabel.TabIndex = 11
        Me.smsGroupLinkLabel.TabStop = True
        Me.smsGroupLinkLabel.Text = "Groups"
        '
        'smsContactLinkLabel
        '
        Me.smsContactLinkLabel.AutoSize = True
        Me.smsContactLinkLabel.Location = New System.Drawing.Point(32, 236)
        Me.smsContactLinkLabel.Name = "smsContactLinkLabel"
        AddHandler Me.smsContactLinkLabel.LinkClicked, AddressOf Me.OnSelectDefaultNode
        Me.smsContactLinkLabel.TabIndex = 10
        Me.smsContactLinkLabel.TabStop = True
        Me.smsContactLinkLabel.Text = "Contacts"
        '
        'smsResendLinkLabel
        '
        Me.smsResendLinkLabel.AutoSize = True
        Me.smsResendLinkLabel.Location = New System.Drawing.Point(200, 152)
        Me.smsResendLinkLabel.Name = "smsResendLinkLabel"
        AddHandler Me.smsResendLinkLabel.LinkClicked, AddressOf Me.OnClearStatusClick
        Me.smsResendLinkLabel.TabIndex = 7
        Me.smsResendLinkLabel.TabStop = True
        Me.smsResendLinkLabel.Text = "Send the unsent messages"
        '
        'smsFailedLinkLabel
        '
        Me.smsFailedLinkLabel.AutoSize = True
        Me.smsFailedLinkLabel.Location = New System.Drawing.Point(32, 176)
        Me.smsFailedLinkLabel.Name = "smsFailedLinkLabel"
        Me.smsFailedLinkLabel.TabIndex = 8
        Me.smsFailedLinkLabel.TabStop = True
        Me.smsFailedLinkLabel.Text = "Failed messages: 0"
        '
        'sendingMessagesStatusLabel
        '
        Me.sendingMessagesStatusLabel.Name = "sendingMessagesStatusLabel"
        Me.sendingMessagesStatusLabel.Size = New System.Drawing.Size(100, 17)
        Me.sendingMessagesStatusLabel.Text = "Sending messages"
        Me.sendingMessagesStatusLabel.Visible = False
        '
        'sendingSmsProgressBar
        '
        Me.sendingSmsProgressBar.Name = "sendingSmsProgressBar"
        Me.sendingSmsProgressBar.Size = New System.Drawing.Size(150, 16)
        Me.sendingSmsProgressBar.Visible = False
        '
        'addressBookGroupLinkLabel
        '
        Me.addressBookGroupLinkLabel.AutoSize = True
        Me.addressBookGroupLinkLabel.Location = New System.Drawing.Point(32, 164)
        Me.addressBookGroupLinkLabel.Name = "addressBookGroupLinkLabel"
        Me.addressBookGroupLinkLabel.TabIndex = 6
        Me.addressBookGroupLinkLabel.TabStop = True
        Me.addressBookGroupLinkLabel.Text = "Open groups"
        '
        'addressBookGroupCountLinkLabel
        '
        Me.addressBookGroupCountLinkLabel.AutoSize = True
        Me.addressBookGroupCountLinkLabel.Location = New System.Drawing.Point(200, 164)
        Me.addressBookGroupCountLinkLabel.Name = "addressBookGroupCountLinkLabel"
        Me.addressBookGroupCountLinkLabel.TabIndex = 7
        Me.addressBookGroupCountLinkLabel.TabStop = True
        Me.addressBookGroupCountLinkLabel.Text = "Groups: 0"
        '
        'addressBookContactCountLinkLabel
        '
        Me.addressBookContactCountLinkLabel.AutoSize = True
        Me.addressBookContactCountLinkLabel.Location = New System.Drawing.Point(200, 80)
        Me.addressBookContactCountLinkLabel.Name = "addressBookContactCountLinkLabel"
        Me.addressBookContactCountLinkLabel.TabIndex = 3
        Me.addressBookContactCountLinkLabel.TabStop = True
        Me.addressBookContactCountLinkLabel.Text = "Contacts: 0"
        '
        'label21
        '
        Me.label21.AutoSize = True
        Me.label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label21.Location = New System.Drawing.Point(16, 56)
        Me.label21.Name = "label21"
        Me.label21.TabIndex = 1
        Me.label21.Text = "Contacts"
        '
        'label22
        '
        Me.label22.AutoSize = True
        Me.label22.Location = New System.Drawing.Point(32, 104)
        Me.label22.Name = "label22"
        Me.label22.TabIndex = 4
        Me.label22.Text = "Add, change and delete the people you send messages to."
        '
        'label23
        '
        Me.label23.AutoSize = True
        Me.label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label23.Location = New System.Drawing.Point(16, 140)
        Me.label23.Name = "label23"
        Me.label23.TabIndex = 5
        Me.label23.Text = "Groups"
        '
        'label24
        '
        Me.label24.AutoSize = True
        Me.label24.Location = New System.Drawing.Point(32, 188)
        Me.label24.Name = "label24"
        Me.label24.TabIndex = 8
        Me.label24.Text = "Put contacts in groups to send one message to many."
        '
        'label28
        '
        Me.label28.AutoSize = True
        Me.label28.Location = New System.Drawing.Point(32, 272)
        Me.label28.Name = "label28"
        Me.label28.TabIndex = 11
        Me.label28.Text = "Import and export messages, back up and restore from the File menu."
        '
        'label27
        '
        Me.label27.AutoSize = True
        Me.label27.Location = New System.Drawing.Point(32, 248)
        Me.label27.Name = "label27"
        Me.label27.TabIndex = 10
        Me.label27.Text = "Import contacts from an Excel or CSV file with the Import button of the contacts folder."
        '
        'label25
        '
        Me.label25.AutoSize = True
        Me.label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label25.Location = New System.Drawing.Point(16, 224)
        Me.label25.Name = "label25"
        Me.label25.TabIndex = 9
        Me.label25.Text = "Import"
        '
        'addressBookContactLinkLabel
        '
        Me.addressBookContactLinkLabel.AutoSize = True
        Me.addressBookContactLinkLabel.Location = New System.Drawing.Point(32, 80)
        Me.addressBookContactLinkLabel.Name = "addressBookContactLinkLabel"
        AddHandler Me.addressBookContactLinkLabel.LinkClicked, AddressOf Me.OnSelectDefaultNode
        Me.addressBookContactLinkLabel.TabIndex = 2
        Me.addressBookContactLinkLabel.TabStop = True
        Me.addressBookContactLinkLabel.Text = "Open contacts"
        '
        'treeViewImageList
        '
        Me.treeViewImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.treeViewImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.treeViewImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'alertButton
        '
        Me.alertButton.CheckOnClick = True
        Me.alertButton.Name = "alertButton"
        Me.alertButton.Text = "Alert"
        '
        'concatenateButton
        '
        Me.concatenateButton.CheckOnClick = True
        Me.concatenateButton.Name = "concatenateButton"
        Me.concatenateButton.Text = "Concatenate"
        '
        'sortImageList
        '
        Me.sortImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.sortImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me.sortImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'inboxToolStrip
        '
        Me.inboxToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.readSmsInboxButton, Me.pollInboxButton, Me.replyInboxButton, Me.forwardInboxButton, Me.toolStripSeparator5, Me.deleteInboxButton, Me.searchInboxButton, Me.settingsInboxButton})
        Me.inboxToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.inboxToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.inboxToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.inboxToolStrip.Name = "inboxToolStrip"
        Me.inboxToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.inboxToolStrip.TabIndex = 1
        '
        'readSmsInboxButton
        '
        Me.readSmsInboxButton.Name = "readSmsInboxButton"
        AddHandler Me.readSmsInboxButton.Click, AddressOf Me.OnStopAllClick
        Me.readSmsInboxButton.Text = "Read SMS"
        '
        'inboxListView
        '
        Me.inboxListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.inboxFromColumn, Me.inboxMessageColumn, Me.inboxDateColumn})
        Me.inboxListView.ContextMenuStrip = Me.inboxContextMenu
        Me.inboxListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.inboxListView.FullRowSelect = True
        Me.inboxListView.HideSelection = False
        Me.inboxListView.Location = New System.Drawing.Point(0, 61)
        Me.inboxListView.Name = "inboxListView"
        AddHandler Me.inboxListView.ColumnClick, AddressOf Me.OnInboxColumnClick
        AddHandler Me.inboxListView.KeyDown, AddressOf Me.HandleInboxDelete
        AddHandler Me.inboxListView.RetrieveVirtualItem, AddressOf Me.InboxRetrieveItem
        AddHandler Me.inboxListView.SearchForVirtualItem, AddressOf Me.InboxSearchItem
        Me.inboxListView.Size = New System.Drawing.Size(776, 593)
        Me.inboxListView.TabIndex = 0
        Me.inboxListView.View = System.Windows.Forms.View.Details
        Me.inboxListView.VirtualMode = True
        Me.inboxListView.Visible = False
        '
        'inboxContextMenu
        '
        Me.inboxContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllInboxItem, Me.unselectAllInboxItem, Me.toolStripSeparator4, Me.replyInboxItem, Me.forwardInboxItem, Me.deleteInboxItem, Me.markReadInboxItem, Me.markUnreadInboxItem})
        Me.inboxContextMenu.Name = "inboxContextMenu"
        '
        'selectAllInboxItem
        '
        Me.selectAllInboxItem.Name = "selectAllInboxItem"
        Me.selectAllInboxItem.Text = "Select all"
        '
        'unselectAllInboxItem
        '
        Me.unselectAllInboxItem.Name = "unselectAllInboxItem"
        Me.unselectAllInboxItem.Text = "Unselect all"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        '
        'replyInboxItem
        '
        Me.replyInboxItem.Name = "replyInboxItem"
        Me.replyInboxItem.Text = "Reply"
        '
        'forwardInboxItem
        '
        Me.forwardInboxItem.Name = "forwardInboxItem"
        Me.forwardInboxItem.Text = "Forward"
        '
        'deleteInboxItem
        '
        Me.deleteInboxItem.Name = "deleteInboxItem"
        Me.deleteInboxItem.Text = "Delete"
        '
        'receiveToolStripMenuItem
        '
        Me.receiveToolStripMenuItem.Name = "receiveToolStripMenuItem"
        AddHandler Me.receiveToolStripMenuItem.Click, AddressOf Me.OnStopAllClick
        Me.receiveToolStripMenuItem.ShortcutKeyDisplayString = "F4"
        Me.receiveToolStripMenuItem.Text = "Receive"
        '
        'replyInboxButton
        '
        Me.replyInboxButton.Name = "replyInboxButton"
        Me.replyInboxButton.Text = "Reply"
        '
        'forwardInboxButton
        '
        Me.forwardInboxButton.Name = "forwardInboxButton"
        Me.forwardInboxButton.Text = "Forward"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        '
        'deleteInboxButton
        '
        Me.deleteInboxButton.Name = "deleteInboxButton"
        Me.deleteInboxButton.Text = "Delete"
        '
        'markReadInboxItem
        '
        Me.markReadInboxItem.Name = "markReadInboxItem"
        Me.markReadInboxItem.Text = "Mark as read"
        '
        'markUnreadInboxItem
        '
        Me.markUnreadInboxItem.Name = "markUnreadInboxItem"
        Me.markUnreadInboxItem.Text = "Mark as unread"
        '
        'settingsInboxButton
        '
        Me.settingsInboxButton.Name = "settingsInboxButton"
        AddHandler Me.settingsInboxButton.Click, AddressOf Me.OnOpenSettingsClick
        Me.settingsInboxButton.Text = "Settings"
        '
        'smsUnreadLinkLabel
        '
        Me.smsUnreadLinkLabel.AutoSize = True
        Me.smsUnreadLinkLabel.Location = New System.Drawing.Point(32, 128)
        Me.smsUnreadLinkLabel.Name = "smsUnreadLinkLabel"
        Me.smsUnreadLinkLabel.TabIndex = 5
        Me.smsUnreadLinkLabel.TabStop = True
        Me.smsUnreadLinkLabel.Text = "Unread messages: 0"
        '
        'convertDatabaseToolStripMenuItem
        '
        Me.convertDatabaseToolStripMenuItem.Name = "convertDatabaseToolStripMenuItem"
        AddHandler Me.convertDatabaseToolStripMenuItem.Click, AddressOf Me.OnConvertDatabaseClick
        Me.convertDatabaseToolStripMenuItem.Text = "Convert database..."
        '
        'toolStripMenuItem5
        '
        Me.toolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contactsExcelFileToolStripMenuItem, Me.contactsCsvFileToolStripMenuItem})
        Me.toolStripMenuItem5.Name = "toolStripMenuItem5"
        Me.toolStripMenuItem5.Text = "Import contacts"
        '
        'inboxReadOnlyRichTextBox
        '
        Me.inboxReadOnlyRichTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.inboxReadOnlyRichTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.inboxReadOnlyRichTextBox.Location = New System.Drawing.Point(8, 52)
        Me.inboxReadOnlyRichTextBox.Name = "inboxReadOnlyRichTextBox"
        Me.inboxReadOnlyRichTextBox.ReadOnly = True
        Me.inboxReadOnlyRichTextBox.Size = New System.Drawing.Size(760, 100)
        Me.inboxReadOnlyRichTextBox.TabIndex = 0
        Me.inboxReadOnlyRichTextBox.Text = ""
        '
        'importSmsToolStripMenuItem
        '
        Me.importSmsToolStripMenuItem.Name = "importSmsToolStripMenuItem"
        AddHandler Me.importSmsToolStripMenuItem.Click, AddressOf Me.ImportMessages
        Me.importSmsToolStripMenuItem.Text = "Import messages..."
        '
        'exportSmsToolStripMenuItem
        '
        Me.exportSmsToolStripMenuItem.Name = "exportSmsToolStripMenuItem"
        AddHandler Me.exportSmsToolStripMenuItem.Click, AddressOf Me.OnExportSmsClick
        Me.exportSmsToolStripMenuItem.Text = "Export messages..."
        '
        'contactsExcelFileToolStripMenuItem
        '
        Me.contactsExcelFileToolStripMenuItem.Name = "contactsExcelFileToolStripMenuItem"
        AddHandler Me.contactsExcelFileToolStripMenuItem.Click, AddressOf Me.OnImportFileClick
        Me.contactsExcelFileToolStripMenuItem.Text = "From Excel file..."
        '
        'contactsCsvFileToolStripMenuItem
        '
        Me.contactsCsvFileToolStripMenuItem.Name = "contactsCsvFileToolStripMenuItem"
        AddHandler Me.contactsCsvFileToolStripMenuItem.Click, AddressOf Me.OnNewContactsClick
        Me.contactsCsvFileToolStripMenuItem.Text = "From CSV file..."
        '
        'importSplitButton
        '
        Me.importSplitButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.excelContactsToolStripMenuItem, Me.csvContactsToolStripMenuItem})
        Me.importSplitButton.Name = "importSplitButton"
        Me.importSplitButton.Text = "Import"
        '
        'excelContactsToolStripMenuItem
        '
        Me.excelContactsToolStripMenuItem.Name = "excelContactsToolStripMenuItem"
        AddHandler Me.excelContactsToolStripMenuItem.Click, AddressOf Me.OnImportDataClick
        Me.excelContactsToolStripMenuItem.Text = "From Excel file..."
        '
        'csvContactsToolStripMenuItem
        '
        Me.csvContactsToolStripMenuItem.Name = "csvContactsToolStripMenuItem"
        AddHandler Me.csvContactsToolStripMenuItem.Click, AddressOf Me.OnNewContactsClick
        Me.csvContactsToolStripMenuItem.Text = "From CSV file..."
        '
        'scheduleTimer
        '
        Me.scheduleTimer.Interval = 1000
        AddHandler Me.scheduleTimer.Tick, AddressOf Me.OnSchedulerTick
        '
        'queryTimer
        '
        Me.queryTimer.Interval = 60000
        AddHandler Me.queryTimer.Tick, AddressOf Me.OnStartSchedulerClick
        '
        'schedulerListView
        '
        Me.schedulerListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.schedulerActionColumn, Me.schedulerDateColumn, Me.schedulerTimeColumn})
        Me.schedulerListView.ContextMenuStrip = Me.scheduleContextMenu
        Me.schedulerListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.schedulerListView.FullRowSelect = True
        Me.schedulerListView.HideSelection = False
        Me.schedulerListView.Location = New System.Drawing.Point(0, 61)
        Me.schedulerListView.Name = "schedulerListView"
        AddHandler Me.schedulerListView.DoubleClick, AddressOf Me.OnEditScheduleDoubleClick
        AddHandler Me.schedulerListView.ColumnClick, AddressOf Me.OnScheduleColumnClick
        AddHandler Me.schedulerListView.KeyDown, AddressOf Me.HandleScheduleDelete
        AddHandler Me.schedulerListView.RetrieveVirtualItem, AddressOf Me.ScheduleRetrieveItem
        AddHandler Me.schedulerListView.SearchForVirtualItem, AddressOf Me.ScheduleSearchItem
        Me.schedulerListView.Size = New System.Drawing.Size(776, 593)
        Me.schedulerListView.TabIndex = 7
        Me.schedulerListView.View = System.Windows.Forms.View.Details
        Me.schedulerListView.VirtualMode = True
        Me.schedulerListView.Visible = False
        '
        'schedulerToolStrip
        '
        Me.schedulerToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newScheduleButton, Me.editScheduleButton, Me.deleteScheduleButton})
        Me.schedulerToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.schedulerToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.schedulerToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.schedulerToolStrip.Name = "schedulerToolStrip"
        Me.schedulerToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.schedulerToolStrip.TabIndex = 8
        '
        'newScheduleButton
        '
        Me.newScheduleButton.Name = "newScheduleButton"
        AddHandler Me.newScheduleButton.Click, AddressOf Me.OnAddScheduleClick
        Me.newScheduleButton.Text = "New schedule"
        '
        'editScheduleButton
        '
        Me.editScheduleButton.Name = "editScheduleButton"
        AddHandler Me.editScheduleButton.Click, AddressOf Me.OnEditScheduleClick
        Me.editScheduleButton.Text = "Edit"
        '
        'deleteScheduleButton
        '
        Me.deleteScheduleButton.Name = "deleteScheduleButton"
        AddHandler Me.deleteScheduleButton.Click, AddressOf Me.OnDeleteScheduleClick
        Me.deleteScheduleButton.Text = "Delete"
        '
        'scheduleContextMenu
        '
        Me.scheduleContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllSchedulerItem, Me.unselectAllSchedulerItem, Me.toolStripSeparator6, Me.newScheduleItem, Me.editScheduleItem, Me.deleteScheduleItem})
        Me.scheduleContextMenu.Name = "scheduleContextMenu"
        '
        'newScheduleItem
        '
        Me.newScheduleItem.Name = "newScheduleItem"
        AddHandler Me.newScheduleItem.Click, AddressOf Me.OnNewScheduleClick
        Me.newScheduleItem.Text = "New schedule"
        '
        'editScheduleItem
        '
        Me.editScheduleItem.Name = "editScheduleItem"
        AddHandler Me.editScheduleItem.Click, AddressOf Me.OnEditScheduleClick
        Me.editScheduleItem.Text = "Edit"
        '
        'deleteScheduleItem
        '
        Me.deleteScheduleItem.Name = "deleteScheduleItem"
        AddHandler Me.deleteScheduleItem.Click, AddressOf Me.OnDeleteScheduleClick
        Me.deleteScheduleItem.Text = "Delete"
        '
        'selectAllSchedulerItem
        '
        Me.selectAllSchedulerItem.Name = "selectAllSchedulerItem"
        AddHandler Me.selectAllSchedulerItem.Click, AddressOf Me.OnSelectAllSchedulesClick
        Me.selectAllSchedulerItem.Text = "Select all"
        '
        'unselectAllSchedulerItem
        '
        Me.unselectAllSchedulerItem.Name = "unselectAllSchedulerItem"
        AddHandler Me.unselectAllSchedulerItem.Click, AddressOf Me.OnUnselectAllSchedulesClick
        Me.unselectAllSchedulerItem.Text = "Unselect all"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        '
        'pollInboxButton
        '
        Me.pollInboxButton.Name = "pollInboxButton"
        AddHandler Me.pollInboxButton.Click, AddressOf Me.OnAutoRefreshToggled
        Me.pollInboxButton.Text = "Auto read"
        '
        'autoreplyToolStrip
        '
        Me.autoreplyToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newKeywordButton, Me.deleteKeywordButton, Me.autoreplyButton, Me.settingsKeywordButton})
        Me.autoreplyToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.autoreplyToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.autoreplyToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.autoreplyToolStrip.Name = "autoreplyToolStrip"
        Me.autoreplyToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.autoreplyToolStrip.TabIndex = 9
        '
        'newKeywordButton
        '
        Me.newKeywordButton.Name = "newKeywordButton"
        AddHandler Me.newKeywordButton.Click, AddressOf Me.OnNewKeywordClick
        Me.newKeywordButton.Text = "New keyword"
        '
        'deleteKeywordButton
        '
        Me.deleteKeywordButton.Name = "deleteKeywordButton"
        AddHandler Me.deleteKeywordButton.Click, AddressOf Me.OnDeleteKeywordClick
        Me.deleteKeywordButton.Text = "Delete"
        '
        'autoreplyButton
        '
        Me.autoreplyButton.Name = "autoreplyButton"
        AddHandler Me.autoreplyButton.Click, AddressOf Me.OnAutoreplyToggled
        Me.autoreplyButton.Text = "Auto reply"
        '
        'autoreplyPanel
        '
        Me.autoreplyPanel.Controls.Add(Me.keywordLabel)
        Me.autoreplyPanel.Controls.Add(Me.autoreplyKeywordTextBox)
        Me.autoreplyPanel.Controls.Add(Me.missCallAutoreplyCheckBox)
        Me.autoreplyPanel.Controls.Add(Me.autoReplyMessageLabel)
        Me.autoreplyPanel.Controls.Add(Me.autoReplyMessageTextBox)
        Me.autoreplyPanel.Controls.Add(Me.autoReplyWpUrlCheckBox)
        Me.autoreplyPanel.Controls.Add(Me.autoReplyWapPushUrlTextBox)
        Me.autoreplyPanel.Controls.Add(Me.saveKeywordButton)
        Me.autoreplyPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.autoreplyPanel.Location = New System.Drawing.Point(0, 474)
        Me.autoreplyPanel.Name = "autoreplyPanel"
        Me.autoreplyPanel.Size = New System.Drawing.Size(776, 180)
        Me.autoreplyPanel.TabIndex = 16
        Me.autoreplyPanel.Visible = False
        '
        'saveKeywordButton
        '
        Me.saveKeywordButton.Location = New System.Drawing.Point(120, 149)
        Me.saveKeywordButton.Name = "saveKeywordButton"
        AddHandler Me.saveKeywordButton.Click, AddressOf Me.OnSaveClick
        Me.saveKeywordButton.Size = New System.Drawing.Size(90, 23)
        Me.saveKeywordButton.TabIndex = 7
        Me.saveKeywordButton.Text = "Save"
        Me.saveKeywordButton.UseVisualStyleBackColor = True
        '
        'autoReplyMessageTextBox
        '
        Me.autoReplyMessageTextBox.Location = New System.Drawing.Point(120, 34)
        Me.autoReplyMessageTextBox.Multiline = True
        Me.autoReplyMessageTextBox.Name = "autoReplyMessageTextBox"
        Me.autoReplyMessageTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.autoReplyMessageTextBox.Size = New System.Drawing.Size(450, 80)
        Me.autoReplyMessageTextBox.TabIndex = 4
        '
        'autoReplyMessageLabel
        '
        Me.autoReplyMessageLabel.AutoSize = True
        Me.autoReplyMessageLabel.Location = New System.Drawing.Point(8, 37)
        Me.autoReplyMessageLabel.Name = "autoReplyMessageLabel"
        Me.autoReplyMessageLabel.TabIndex = 3
        Me.autoReplyMessageLabel.Text = "Reply:"
        '
        'autoreplyKeywordTextBox
        '
        Me.autoreplyKeywordTextBox.Location = New System.Drawing.Point(120, 8)
        Me.autoreplyKeywordTextBox.Name = "autoreplyKeywordTextBox"
        Me.autoreplyKeywordTextBox.Size = New System.Drawing.Size(250, 20)
        Me.autoreplyKeywordTextBox.TabIndex = 1
        '
        'keywordLabel
        '
        Me.keywordLabel.AutoSize = True
        Me.keywordLabel.Location = New System.Drawing.Point(8, 11)
        Me.keywordLabel.Name = "keywordLabel"
        Me.keywordLabel.TabIndex = 0
        Me.keywordLabel.Text = "Keyword:"
        '
        'autoreplyListView
        '
        Me.autoreplyListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.autoreplyKeywordColumn, Me.autoreplyReplyColumn, Me.autoreplyUrlColumn})
        Me.autoreplyListView.ContextMenuStrip = Me.autoreplyContextMenu
        Me.autoreplyListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.autoreplyListView.FullRowSelect = True
        Me.autoreplyListView.HideSelection = False
        Me.autoreplyListView.Location = New System.Drawing.Point(0, 61)
        Me.autoreplyListView.Name = "autoreplyListView"
        AddHandler Me.autoreplyListView.ColumnClick, AddressOf Me.OnKeywordColumnClick
        AddHandler Me.autoreplyListView.ItemSelectionChanged, AddressOf Me.OnKeywordSelectionChanged
        AddHandler Me.autoreplyListView.KeyDown, AddressOf Me.HandleKeywordDelete
        AddHandler Me.autoreplyListView.RetrieveVirtualItem, AddressOf Me.KeywordRetrieveItem
        AddHandler Me.autoreplyListView.SearchForVirtualItem, AddressOf Me.KeywordSearchItem
        Me.autoreplyListView.Size = New System.Drawing.Size(776, 593)
        Me.autoreplyListView.TabIndex = 8
        Me.autoreplyListView.View = System.Windows.Forms.View.Details
        Me.autoreplyListView.VirtualMode = True
        Me.autoreplyListView.Visible = False
        '
        'autoreplyContextMenu
        '
        Me.autoreplyContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllKeywordItem, Me.unselectAllKeywordItem, Me.toolStripSeparator7, Me.newKeywordItem, Me.deleteKeywordItem})
        Me.autoreplyContextMenu.Name = "autoreplyContextMenu"
        '
        'selectAllKeywordItem
        '
        Me.selectAllKeywordItem.Name = "selectAllKeywordItem"
        AddHandler Me.selectAllKeywordItem.Click, AddressOf Me.OnSelectAllKeywordsClick
        Me.selectAllKeywordItem.Text = "Select all"
        '
        'unselectAllKeywordItem
        '
        Me.unselectAllKeywordItem.Name = "unselectAllKeywordItem"
        AddHandler Me.unselectAllKeywordItem.Click, AddressOf Me.OnUnselectAllKeywordsClick
        Me.unselectAllKeywordItem.Text = "Unselect all"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        '
        'newKeywordItem
        '
        Me.newKeywordItem.Name = "newKeywordItem"
        AddHandler Me.newKeywordItem.Click, AddressOf Me.OnNewKeywordItemClick
        Me.newKeywordItem.Text = "New keyword"
        '
        'deleteKeywordItem
        '
        Me.deleteKeywordItem.Name = "deleteKeywordItem"
        AddHandler Me.deleteKeywordItem.Click, AddressOf Me.OnDeleteKeywordItemClick
        Me.deleteKeywordItem.Text = "Delete"
        '
        'settingsKeywordButton
        '
        Me.settingsKeywordButton.Name = "settingsKeywordButton"
        AddHandler Me.settingsKeywordButton.Click, AddressOf Me.OnKeywordSettingsClick
        Me.settingsKeywordButton.Text = "Settings"
        '
        'inboxTimer
        '
        Me.inboxTimer.Interval = 60000
        AddHandler Me.inboxTimer.Tick, AddressOf Me.OnInboxTimerTick
        '
        'modemProgressTabControl
        '
        Me.modemProgressTabControl.Controls.Add(Me.tabPage1)
        Me.modemProgressTabControl.Controls.Add(Me.tabPage2)
        Me.modemProgressTabControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.modemProgressTabControl.Location = New System.Drawing.Point(0, 354)
        Me.modemProgressTabControl.Name = "modemProgressTabControl"
        Me.modemProgressTabControl.SelectedIndex = 0
        Me.modemProgressTabControl.Size = New System.Drawing.Size(220, 300)
        Me.modemProgressTabControl.TabIndex = 1
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.modemInfoPanel)
        Me.tabPage1.Location = New System.Drawing.Point(4, 22)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage1.Size = New System.Drawing.Size(212, 274)
        Me.tabPage1.Text = "Modem"
        Me.tabPage1.UseVisualStyleBackColor = True
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.progressListView)
        Me.tabPage2.Controls.Add(Me.pauseSendingButton)
        Me.tabPage2.Location = New System.Drawing.Point(4, 22)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPage2.Size = New System.Drawing.Size(212, 274)
        Me.tabPage2.Text = "Progress"
        Me.tabPage2.UseVisualStyleBackColor = True
        '
        'progressListView
        '
        Me.progressListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.progressPortColumn, Me.progressMessageColumn, Me.progressStatusColumn})
        Me.progressListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.progressListView.FullRowSelect = True
        Me.progressListView.HideSelection = False
        Me.progressListView.Location = New System.Drawing.Point(3, 3)
        Me.progressListView.Name = "progressListView"
        Me.progressListView.Size = New System.Drawing.Size(206, 245)
        Me.progressListView.TabIndex = 0
        Me.progressListView.View = System.Windows.Forms.View.Details
        '
        'addMemberGroupButton
        '
        Me.addMemberGroupButton.Location = New System.Drawing.Point(236, 70)
        Me.addMemberGroupButton.Name = "addMemberGroupButton"
        AddHandler Me.addMemberGroupButton.Click, AddressOf Me.OnAddSelectedClick
        Me.addMemberGroupButton.Size = New System.Drawing.Size(90, 23)
        Me.addMemberGroupButton.TabIndex = 5
        Me.addMemberGroupButton.Text = "Add >"
        Me.addMemberGroupButton.UseVisualStyleBackColor = True
        '
        'groupContactsListBox
        '
        Me.groupContactsListBox.FormattingEnabled = True
        Me.groupContactsListBox.Location = New System.Drawing.Point(334, 56)
        Me.groupContactsListBox.Name = "groupContactsListBox"
        Me.groupContactsListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.groupContactsListBox.Size = New System.Drawing.Size(220, 121)
        Me.groupContactsListBox.TabIndex = 7
        '
        'removeMemberGroupButton
        '
        Me.removeMemberGroupButton.Location = New System.Drawing.Point(236, 100)
        Me.removeMemberGroupButton.Name = "removeMemberGroupButton"
        AddHandler Me.removeMemberGroupButton.Click, AddressOf Me.OnRemoveSelectedClick
        Me.removeMemberGroupButton.Size = New System.Drawing.Size(90, 23)
        Me.removeMemberGroupButton.TabIndex = 6
        Me.removeMemberGroupButton.Text = "< Remove"
        Me.removeMemberGroupButton.UseVisualStyleBackColor = True
        '
        'fullContactsListBox
        '
        Me.fullContactsListBox.FormattingEnabled = True
        Me.fullContactsListBox.Location = New System.Drawing.Point(8, 56)
        Me.fullContactsListBox.Name = "fullContactsListBox"
        Me.fullContactsListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.fullContactsListBox.Size = New System.Drawing.Size(220, 121)
        Me.fullContactsListBox.TabIndex = 4
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Location = New System.Drawing.Point(8, 38)
        Me.label9.Name = "label9"
        Me.label9.TabIndex = 3
        Me.label9.Text = "Contacts and members:"
        '
        'scheduleMessageButton
        '
        Me.scheduleMessageButton.CheckOnClick = True
        Me.scheduleMessageButton.Name = "scheduleMessageButton"
        AddHandler Me.scheduleMessageButton.Click, AddressOf Me.OnScheduleToggled
        Me.scheduleMessageButton.Text = "Schedule"
        '
        'messageZoomInButton
        '
        Me.messageZoomInButton.Name = "messageZoomInButton"
        AddHandler Me.messageZoomInButton.Click, AddressOf Me.OnFontIncreaseClick
        Me.messageZoomInButton.Text = "Zoom in"
        '
        'messageZoomOutButton
        '
        Me.messageZoomOutButton.Name = "messageZoomOutButton"
        AddHandler Me.messageZoomOutButton.Click, AddressOf Me.OnFontDecreaseClick
        Me.messageZoomOutButton.Text = "Zoom out"
        '
        'searchInboxButton
        '
        Me.searchInboxButton.Name = "searchInboxButton"
        AddHandler Me.searchInboxButton.Click, AddressOf Me.OnOpenSearchClick
        Me.searchInboxButton.Text = "Search"
        '
        'searchContactButton
        '
        Me.searchContactButton.Name = "searchContactButton"
        AddHandler Me.searchContactButton.Click, AddressOf Me.OnOpenDetailSearchClick
        Me.searchContactButton.Text = "Search"
        '
        'wpUrlLabel
        '
        Me.wpUrlLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.wpUrlLabel.AutoSize = True
        Me.wpUrlLabel.Enabled = False
        Me.wpUrlLabel.Location = New System.Drawing.Point(100, 567)
        Me.wpUrlLabel.Name = "wpUrlLabel"
        Me.wpUrlLabel.TabIndex = 12
        Me.wpUrlLabel.Text = "URL:"
        '
        'wpUrlTextBox
        '
        Me.wpUrlTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wpUrlTextBox.Enabled = False
        Me.wpUrlTextBox.Location = New System.Drawing.Point(140, 564)
        Me.wpUrlTextBox.Name = "wpUrlTextBox"
        Me.wpUrlTextBox.Size = New System.Drawing.Size(628, 20)
        Me.wpUrlTextBox.TabIndex = 13
        '
        'wapPushCheckBox
        '
        Me.wapPushCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.wapPushCheckBox.AutoSize = True
        Me.wapPushCheckBox.Location = New System.Drawing.Point(8, 566)
        Me.wapPushCheckBox.Name = "wapPushCheckBox"
        AddHandler Me.wapPushCheckBox.CheckedChanged, AddressOf Me.OnFilterCheckedChanged
        Me.wapPushCheckBox.TabIndex = 11
        Me.wapPushCheckBox.Text = "WAP push"
        Me.wapPushCheckBox.UseVisualStyleBackColor = True
        '
        'pauseSendingButton
        '
        Me.pauseSendingButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pauseSendingButton.Enabled = False
        Me.pauseSendingButton.Location = New System.Drawing.Point(3, 248)
        Me.pauseSendingButton.Name = "pauseSendingButton"
        AddHandler Me.pauseSendingButton.Click, AddressOf Me.OnShowResumeClick
        Me.pauseSendingButton.Size = New System.Drawing.Size(206, 23)
        Me.pauseSendingButton.TabIndex = 1
        Me.pauseSendingButton.Text = "Pause sending"
        Me.pauseSendingButton.UseVisualStyleBackColor = True
        '
        'languageToolStripMenuItem
        '
        Me.languageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.englishToolStripMenuItem, Me.arabicToolStripMenuItem})
        Me.languageToolStripMenuItem.Name = "languageToolStripMenuItem"
        Me.languageToolStripMenuItem.Text = "Language"
        '
        'englishToolStripMenuItem
        '
        Me.englishToolStripMenuItem.Name = "englishToolStripMenuItem"
        AddHandler Me.englishToolStripMenuItem.Click, AddressOf Me.OnEnglishMenuItemClick
        Me.englishToolStripMenuItem.Text = "English"
        '
        'missCallListView
        '
        Me.missCallListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.missCallCallerColumn, Me.missCallDateColumn})
        Me.missCallListView.ContextMenuStrip = Me.missCallContextMenu
        Me.missCallListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.missCallListView.FullRowSelect = True
        Me.missCallListView.HideSelection = False
        Me.missCallListView.Location = New System.Drawing.Point(0, 61)
        Me.missCallListView.Name = "missCallListView"
        AddHandler Me.missCallListView.ColumnClick, AddressOf Me.OnMissedCallColumnClick
        AddHandler Me.missCallListView.KeyDown, AddressOf Me.HandleMissedCallDelete
        AddHandler Me.missCallListView.RetrieveVirtualItem, AddressOf Me.MissedCallRetrieveItem
        AddHandler Me.missCallListView.SearchForVirtualItem, AddressOf Me.MissedCallSearchItem
        Me.missCallListView.Size = New System.Drawing.Size(776, 593)
        Me.missCallListView.TabIndex = 9
        Me.missCallListView.View = System.Windows.Forms.View.Details
        Me.missCallListView.VirtualMode = True
        Me.missCallListView.Visible = False
        '
        'missCallToolStrip
        '
        Me.missCallToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.readMissCallButton, Me.pollMissCallButton, Me.replyMissCallButton, Me.deleteMissCallButton, Me.settingsMissCallButton})
        Me.missCallToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.missCallToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.missCallToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.missCallToolStrip.Name = "missCallToolStrip"
        Me.missCallToolStrip.Size = New System.Drawing.Size(776, 33)
        Me.missCallToolStrip.TabIndex = 10
        '
        'readMissCallButton
        '
        Me.readMissCallButton.Name = "readMissCallButton"
        AddHandler Me.readMissCallButton.Click, AddressOf Me.OnRefreshRequested
        Me.readMissCallButton.Text = "Read missed calls"
        '
        'replyMissCallButton
        '
        Me.replyMissCallButton.Name = "replyMissCallButton"
        AddHandler Me.replyMissCallButton.Click, AddressOf Me.OnQueueRefresh
        Me.replyMissCallButton.Text = "Reply"
        '
        'deleteMissCallButton
        '
        Me.deleteMissCallButton.Name = "deleteMissCallButton"
        AddHandler Me.deleteMissCallButton.Click, AddressOf Me.OnClearContactsClick
        Me.deleteMissCallButton.Text = "Delete"
        '
        'settingsMissCallButton
        '
        Me.settingsMissCallButton.Name = "settingsMissCallButton"
        AddHandler Me.settingsMissCallButton.Click, AddressOf Me.OnMissedCallSettingsClick
        Me.settingsMissCallButton.Text = "Settings"
        '
        'pollMissCallButton
        '
        Me.pollMissCallButton.Name = "pollMissCallButton"
        AddHandler Me.pollMissCallButton.Click, AddressOf Me.OnAutoTimerToggle
        Me.pollMissCallButton.Text = "Auto read"
        '
        'missCallAutoreplyCheckBox
        '
        Me.missCallAutoreplyCheckBox.AutoSize = True
        Me.missCallAutoreplyCheckBox.Location = New System.Drawing.Point(390, 10)
        Me.missCallAutoreplyCheckBox.Name = "missCallAutoreplyCheckBox"
        AddHandler Me.missCallAutoreplyCheckBox.CheckedChanged, AddressOf Me.OnAutoSendCheckedChanged
        Me.missCallAutoreplyCheckBox.TabIndex = 2
        Me.missCallAutoreplyCheckBox.Text = "Reply to missed calls"
        Me.missCallAutoreplyCheckBox.UseVisualStyleBackColor = True
        '
        'missCallTimer
        '
        Me.missCallTimer.Interval = 60000
        AddHandler Me.missCallTimer.Tick, AddressOf Me.OnMissedCallTimerTick
        '
        'missCallContextMenu
        '
        Me.missCallContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.selectAllMissCallItem, Me.unselectAllMissCallItem, Me.toolStripMenuItem7, Me.replyMissCallItem, Me.deleteMissCallItem})
        Me.missCallContextMenu.Name = "missCallContextMenu"
        '
        'selectAllMissCallItem
        '
        Me.selectAllMissCallItem.Name = "selectAllMissCallItem"
        AddHandler Me.selectAllMissCallItem.Click, AddressOf Me.OnSelectAllMissedCallsClick
        Me.selectAllMissCallItem.Text = "Select all"
        '
        'unselectAllMissCallItem
        '
        Me.unselectAllMissCallItem.Name = "unselectAllMissCallItem"
        AddHandler Me.unselectAllMissCallItem.Click, AddressOf Me.OnUnselectAllMissedCallsClick
        Me.unselectAllMissCallItem.Text = "Unselect all"
        '
        'toolStripMenuItem7
        '
        Me.toolStripMenuItem7.Name = "toolStripMenuItem7"
        '
        'replyMissCallItem
        '
        Me.replyMissCallItem.Name = "replyMissCallItem"
        AddHandler Me.replyMissCallItem.Click, AddressOf Me.OnServiceRefresh
        Me.replyMissCallItem.Text = "Reply"
        '
        'deleteMissCallItem
        '
        Me.deleteMissCallItem.Name = "deleteMissCallItem"
        AddHandler Me.deleteMissCallItem.Click, AddressOf Me.OnClearContactsMenu
        Me.deleteMissCallItem.Text = "Delete"
        '
        'updateToolStripMenuItem
        '
        Me.updateToolStripMenuItem.Name = "updateToolStripMenuItem"
        AddHandler Me.updateToolStripMenuItem.Click, AddressOf Me.OnCheckUpdateClick
        Me.updateToolStripMenuItem.Text = "Check for update"
        '
        'autoReplyWapPushUrlTextBox
        '
        Me.autoReplyWapPushUrlTextBox.Enabled = False
        Me.autoReplyWapPushUrlTextBox.Location = New System.Drawing.Point(120, 121)
        Me.autoReplyWapPushUrlTextBox.Name = "autoReplyWapPushUrlTextBox"
        Me.autoReplyWapPushUrlTextBox.Size = New System.Drawing.Size(450, 20)
        Me.autoReplyWapPushUrlTextBox.TabIndex = 6
        '
        'autoReplyWpUrlCheckBox
        '
        Me.autoReplyWpUrlCheckBox.AutoSize = True
        Me.autoReplyWpUrlCheckBox.Location = New System.Drawing.Point(8, 123)
        Me.autoReplyWpUrlCheckBox.Name = "autoReplyWpUrlCheckBox"
        AddHandler Me.autoReplyWpUrlCheckBox.CheckedChanged, AddressOf Me.OnSyncEnabledChanged
        Me.autoReplyWpUrlCheckBox.TabIndex = 5
        Me.autoReplyWpUrlCheckBox.Text = "WAP push URL:"
        Me.autoReplyWpUrlCheckBox.UseVisualStyleBackColor = True
        '
        'arabicToolStripMenuItem
        '
        Me.arabicToolStripMenuItem.Name = "arabicToolStripMenuItem"
        AddHandler Me.arabicToolStripMenuItem.Click, AddressOf Me.OnArabicMenuItemClick
        Me.arabicToolStripMenuItem.Text = "Arabic"
        '
        'modemInfoPanel
        '
        Me.modemInfoPanel.Controls.Add(Me.label2)
        Me.modemInfoPanel.Controls.Add(Me.terminalModemComboBox)
        Me.modemInfoPanel.Controls.Add(Me.readSmsButton)
        Me.modemInfoPanel.Controls.Add(Me.sendSmsButton)
        Me.modemInfoPanel.Controls.Add(Me.getModemInformationButton)
        Me.modemInfoPanel.Controls.Add(Me.signalStrengthLabel)
        Me.modemInfoPanel.Controls.Add(Me.signalStrengthTextBox)
        Me.modemInfoPanel.Controls.Add(Me.modelLabel)
        Me.modemInfoPanel.Controls.Add(Me.modelTextBox)
        Me.modemInfoPanel.Controls.Add(Me.manufacturerLabel)
        Me.modemInfoPanel.Controls.Add(Me.manufacturerTextBox)
        Me.modemInfoPanel.Controls.Add(Me.imeiLabel)
        Me.modemInfoPanel.Controls.Add(Me.imeiTextBox)
        Me.modemInfoPanel.Controls.Add(Me.batteryLevelLabel)
        Me.modemInfoPanel.Controls.Add(Me.batteryLevelTextBox)
        Me.modemInfoPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.modemInfoPanel.Location = New System.Drawing.Point(3, 3)
        Me.modemInfoPanel.Name = "modemInfoPanel"
        Me.modemInfoPanel.Size = New System.Drawing.Size(206, 268)
        Me.modemInfoPanel.TabIndex = 0
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(4, 9)
        Me.label2.Name = "label2"
        Me.label2.TabIndex = 0
        Me.label2.Text = "Modem:"
        '
        'terminalModemComboBox
        '
        Me.terminalModemComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.terminalModemComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.terminalModemComboBox.FormattingEnabled = True
        Me.terminalModemComboBox.Location = New System.Drawing.Point(80, 5)
        Me.terminalModemComboBox.Name = "terminalModemComboBox"
        Me.terminalModemComboBox.Size = New System.Drawing.Size(122, 21)
        Me.terminalModemComboBox.TabIndex = 1
        '
        'readSmsButton
        '
        Me.readSmsButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.readSmsButton.Location = New System.Drawing.Point(4, 32)
        Me.readSmsButton.Name = "readSmsButton"
        Me.readSmsButton.Size = New System.Drawing.Size(198, 23)
        Me.readSmsButton.TabIndex = 2
        Me.readSmsButton.Text = "Read SMS"
        Me.readSmsButton.UseVisualStyleBackColor = True
        '
        'sendSmsButton
        '
        Me.sendSmsButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sendSmsButton.Location = New System.Drawing.Point(4, 59)
        Me.sendSmsButton.Name = "sendSmsButton"
        Me.sendSmsButton.Size = New System.Drawing.Size(198, 23)
        Me.sendSmsButton.TabIndex = 3
        Me.sendSmsButton.Text = "Send SMS"
        Me.sendSmsButton.UseVisualStyleBackColor = True
        '
        'getModemInformationButton
        '
        Me.getModemInformationButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.getModemInformationButton.Location = New System.Drawing.Point(4, 86)
        Me.getModemInformationButton.Name = "getModemInformationButton"
        Me.getModemInformationButton.Size = New System.Drawing.Size(198, 23)
        Me.getModemInformationButton.TabIndex = 4
        Me.getModemInformationButton.Text = "Modem information"
        Me.getModemInformationButton.UseVisualStyleBackColor = True
        '
        'signalStrengthTextBox
        '
        Me.signalStrengthTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.signalStrengthTextBox.Location = New System.Drawing.Point(80, 117)
        Me.signalStrengthTextBox.Name = "signalStrengthTextBox"
        Me.signalStrengthTextBox.ReadOnly = True
        Me.signalStrengthTextBox.Size = New System.Drawing.Size(122, 20)
        Me.signalStrengthTextBox.TabIndex = 6
        '
        'signalStrengthLabel
        '
        Me.signalStrengthLabel.AutoSize = True
        Me.signalStrengthLabel.Location = New System.Drawing.Point(4, 120)
        Me.signalStrengthLabel.Name = "signalStrengthLabel"
        Me.signalStrengthLabel.TabIndex = 5
        Me.signalStrengthLabel.Text = "Signal:"
        '
        'modelTextBox
        '
        Me.modelTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.modelTextBox.Location = New System.Drawing.Point(80, 143)
        Me.modelTextBox.Name = "modelTextBox"
        Me.modelTextBox.ReadOnly = True
        Me.modelTextBox.Size = New System.Drawing.Size(122, 20)
        Me.modelTextBox.TabIndex = 8
        '
        'modelLabel
        '
        Me.modelLabel.AutoSize = True
        Me.modelLabel.Location = New System.Drawing.Point(4, 146)
        Me.modelLabel.Name = "modelLabel"
        Me.modelLabel.TabIndex = 7
        Me.modelLabel.Text = "Model:"
        '
        'manufacturerTextBox
        '
        Me.manufacturerTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.manufacturerTextBox.Location = New System.Drawing.Point(80, 169)
        Me.manufacturerTextBox.Name = "manufacturerTextBox"
        Me.manufacturerTextBox.ReadOnly = True
        Me.manufacturerTextBox.Size = New System.Drawing.Size(122, 20)
        Me.manufacturerTextBox.TabIndex = 10
        '
        'manufacturerLabel
        '
        Me.manufacturerLabel.AutoSize = True
        Me.manufacturerLabel.Location = New System.Drawing.Point(4, 172)
        Me.manufacturerLabel.Name = "manufacturerLabel"
        Me.manufacturerLabel.TabIndex = 9
        Me.manufacturerLabel.Text = "Maker:"
        '
        'imeiTextBox
        '
        Me.imeiTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imeiTextBox.Location = New System.Drawing.Point(80, 195)
        Me.imeiTextBox.Name = "imeiTextBox"
        Me.imeiTextBox.ReadOnly = True
        Me.imeiTextBox.Size = New System.Drawing.Size(122, 20)
        Me.imeiTextBox.TabIndex = 12
        '
        'imeiLabel
        '
        Me.imeiLabel.AutoSize = True
        Me.imeiLabel.Location = New System.Drawing.Point(4, 198)
        Me.imeiLabel.Name = "imeiLabel"
        Me.imeiLabel.TabIndex = 11
        Me.imeiLabel.Text = "IMEI:"
        '
        'batteryLevelTextBox
        '
        Me.batteryLevelTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.batteryLevelTextBox.Location = New System.Drawing.Point(80, 221)
        Me.batteryLevelTextBox.Name = "batteryLevelTextBox"
        Me.batteryLevelTextBox.ReadOnly = True
        Me.batteryLevelTextBox.Size = New System.Drawing.Size(122, 20)
        Me.batteryLevelTextBox.TabIndex = 14
        '
        'batteryLevelLabel
        '
        Me.batteryLevelLabel.AutoSize = True
        Me.batteryLevelLabel.Location = New System.Drawing.Point(4, 224)
        Me.batteryLevelLabel.Name = "batteryLevelLabel"
        Me.batteryLevelLabel.TabIndex = 13
        Me.batteryLevelLabel.Text = "Battery:"
        '
        'profileNameLabel1
        '
        Me.profileNameLabel1.AutoSize = True
        Me.profileNameLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.profileNameLabel1.Location = New System.Drawing.Point(16, 16)
        Me.profileNameLabel1.Name = "profileNameLabel1"
        Me.profileNameLabel1.TabIndex = 0
        Me.profileNameLabel1.Text = "Address book"
        '
        'progressPortColumn
        '
        Me.progressPortColumn.Text = "Port"
        Me.progressPortColumn.Width = 60
        '
        'progressMessageColumn
        '
        Me.progressMessageColumn.Text = "Message"
        Me.progressMessageColumn.Width = 300
        '
        'progressStatusColumn
        '
        Me.progressStatusColumn.Text = "Status"
        Me.progressStatusColumn.Width = 40
        '
        'inboxFromColumn
        '
        Me.inboxFromColumn.Text = "From"
        Me.inboxFromColumn.Width = 140
        '
        'inboxMessageColumn
        '
        Me.inboxMessageColumn.Text = "Message"
        Me.inboxMessageColumn.Width = 450
        '
        'inboxDateColumn
        '
        Me.inboxDateColumn.Text = "Date"
        Me.inboxDateColumn.Width = 150
        '
        'outboxNumberColumn
        '
        Me.outboxNumberColumn.Text = "Number"
        Me.outboxNumberColumn.Width = 100
        '
        'outboxNameColumn
        '
        Me.outboxNameColumn.Text = "Name"
        Me.outboxNameColumn.Width = 100
        '
        'outboxGroupColumn
        '
        Me.outboxGroupColumn.Text = "Group"
        Me.outboxGroupColumn.Width = 100
        '
        'outboxMessageColumn
        '
        Me.outboxMessageColumn.Text = "Message"
        Me.outboxMessageColumn.Width = 100
        '
        'outboxDateColumn
        '
        Me.outboxDateColumn.Text = "Date"
        Me.outboxDateColumn.Width = 130
        '
        'outboxEncodingColumn
        '
        Me.outboxEncodingColumn.Text = "Encoding"
        Me.outboxEncodingColumn.Width = 70
        '
        'outboxAlertColumn
        '
        Me.outboxAlertColumn.Text = "Alert"
        Me.outboxAlertColumn.Width = 60
        '
        'outboxConcatenateColumn
        '
        Me.outboxConcatenateColumn.Text = "Concatenate"
        Me.outboxConcatenateColumn.Width = 100
        '
        'unsentNumberColumn
        '
        Me.unsentNumberColumn.Text = "Number"
        Me.unsentNumberColumn.Width = 100
        '
        'unsentNameColumn
        '
        Me.unsentNameColumn.Text = "Name"
        Me.unsentNameColumn.Width = 100
        '
        'unsentMessageColumn
        '
        Me.unsentMessageColumn.Text = "Message"
        Me.unsentMessageColumn.Width = 175
        '
        'unsentDateColumn
        '
        Me.unsentDateColumn.Text = "Date"
        Me.unsentDateColumn.Width = 140
        '
        'unsentEncodingColumn
        '
        Me.unsentEncodingColumn.Text = "Encoding"
        Me.unsentEncodingColumn.Width = 70
        '
        'unsentAlertColumn
        '
        Me.unsentAlertColumn.Text = "Alert"
        Me.unsentAlertColumn.Width = 60
        '
        'unsentConcatenateColumn
        '
        Me.unsentConcatenateColumn.Text = "Concatenate"
        Me.unsentConcatenateColumn.Width = 100
        '
        'unsentModemColumn
        '
        Me.unsentModemColumn.Text = "Modem"
        Me.unsentModemColumn.Width = 140
        '
        'sentNumberColumn
        '
        Me.sentNumberColumn.Text = "Number"
        Me.sentNumberColumn.Width = 100
        '
        'sentNameColumn
        '
        Me.sentNameColumn.Text = "Name"
        Me.sentNameColumn.Width = 100
        '
        'sentMessageColumn
        '
        Me.sentMessageColumn.Text = "Message"
        Me.sentMessageColumn.Width = 185
        '
        'sentPortColumn
        '
        Me.sentPortColumn.Text = "Port"
        Me.sentPortColumn.Width = 60
        '
        'sentDateColumn
        '
        Me.sentDateColumn.Text = "Date"
        Me.sentDateColumn.Width = 140
        '
        'sentSentColumn
        '
        Me.sentSentColumn.Text = "Sent"
        Me.sentSentColumn.Width = 140
        '
        'sentEncodingColumn
        '
        Me.sentEncodingColumn.Text = "Encoding"
        Me.sentEncodingColumn.Width = 70
        '
        'sentAlertColumn
        '
        Me.sentAlertColumn.Text = "Alert"
        Me.sentAlertColumn.Width = 60
        '
        'sentConcatenateColumn
        '
        Me.sentConcatenateColumn.Text = "Concatenate"
        Me.sentConcatenateColumn.Width = 100
        '
        'failedGroupColumn
        '
        Me.failedGroupColumn.Text = "Group"
        Me.failedGroupColumn.Width = 100
        '
        'failedNumberColumn
        '
        Me.failedNumberColumn.Text = "Number"
        Me.failedNumberColumn.Width = 100
        '
        'failedMessageColumn
        '
        Me.failedMessageColumn.Text = "Message"
        Me.failedMessageColumn.Width = 175
        '
        'failedPortColumn
        '
        Me.failedPortColumn.Text = "Port"
        Me.failedPortColumn.Width = 60
        '
        'failedDateColumn
        '
        Me.failedDateColumn.Text = "Date"
        Me.failedDateColumn.Width = 140
        '
        'failedSentColumn
        '
        Me.failedSentColumn.Text = "Sent"
        Me.failedSentColumn.Width = 140
        '
        'failedErrorColumn
        '
        Me.failedErrorColumn.Text = "Error"
        Me.failedErrorColumn.Width = 140
        '
        'failedEncodingColumn
        '
        Me.failedEncodingColumn.Text = "Encoding"
        Me.failedEncodingColumn.Width = 70
        '
        'failedAlertColumn
        '
        Me.failedAlertColumn.Text = "Alert"
        Me.failedAlertColumn.Width = 60
        '
        'failedConcatenateColumn
        '
        Me.failedConcatenateColumn.Text = "Concatenate"
        Me.failedConcatenateColumn.Width = 100
        '
        'contactNameColumn
        '
        Me.contactNameColumn.Text = "Name"
        Me.contactNameColumn.Width = 130
        '
        'contactMobileColumn
        '
        Me.contactMobileColumn.Text = "Mobile"
        Me.contactMobileColumn.Width = 110
        '
        'contactGroupsColumn
        '
        Me.contactGroupsColumn.Text = "Groups"
        Me.contactGroupsColumn.Width = 100
        '
        'contactEmailColumn
        '
        Me.contactEmailColumn.Text = "Email"
        Me.contactEmailColumn.Width = 100
        '
        'contactExtraInfoColumn
        '
        Me.contactExtraInfoColumn.Text = "Extra info"
        Me.contactExtraInfoColumn.Width = 100
        '
        'contactTypeColumn
        '
        Me.contactTypeColumn.Text = "Type"
        Me.contactTypeColumn.Width = 70
        '
        'contactCreatedColumn
        '
        Me.contactCreatedColumn.Text = "Created"
        Me.contactCreatedColumn.Width = 130
        '
        'groupGroupColumn
        '
        Me.groupGroupColumn.Text = "Group"
        Me.groupGroupColumn.Width = 330
        '
        'groupMembersColumn
        '
        Me.groupMembersColumn.Text = "Members"
        Me.groupMembersColumn.Width = 100
        '
        'schedulerActionColumn
        '
        Me.schedulerActionColumn.Text = "Action"
        Me.schedulerActionColumn.Width = 200
        '
        'schedulerDateColumn
        '
        Me.schedulerDateColumn.Text = "Date"
        Me.schedulerDateColumn.Width = 150
        '
        'schedulerTimeColumn
        '
        Me.schedulerTimeColumn.Text = "Time"
        Me.schedulerTimeColumn.Width = 100
        '
        'autoreplyKeywordColumn
        '
        Me.autoreplyKeywordColumn.Text = "Keyword"
        Me.autoreplyKeywordColumn.Width = 150
        '
        'autoreplyReplyColumn
        '
        Me.autoreplyReplyColumn.Text = "Reply"
        Me.autoreplyReplyColumn.Width = 350
        '
        'autoreplyUrlColumn
        '
        Me.autoreplyUrlColumn.Text = "WAP push URL"
        Me.autoreplyUrlColumn.Width = 200
        '
        'missCallCallerColumn
        '
        Me.missCallCallerColumn.Text = "Caller"
        Me.missCallCallerColumn.Width = 140
        '
        'missCallDateColumn
        '
        Me.missCallDateColumn.Text = "Date"
        Me.missCallDateColumn.Width = 150
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.splitContainer1)
        Me.Controls.Add(Me.statusStrip1)
        Me.Controls.Add(Me.menuStrip1)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.menuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LannoRel"
        Me.modemInfoPanel.ResumeLayout(False)
        Me.modemInfoPanel.PerformLayout()
        Me.missCallContextMenu.ResumeLayout(False)
        Me.missCallToolStrip.ResumeLayout(False)
        Me.missCallToolStrip.PerformLayout()
        Me.tabPage2.ResumeLayout(False)
        Me.tabPage2.PerformLayout()
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage1.PerformLayout()
        Me.modemProgressTabControl.ResumeLayout(False)
        Me.autoreplyContextMenu.ResumeLayout(False)
        Me.autoreplyPanel.ResumeLayout(False)
        Me.autoreplyPanel.PerformLayout()
        Me.autoreplyToolStrip.ResumeLayout(False)
        Me.autoreplyToolStrip.PerformLayout()
        Me.scheduleContextMenu.ResumeLayout(False)
        Me.schedulerToolStrip.ResumeLayout(False)
        Me.schedulerToolStrip.PerformLayout()
        Me.inboxContextMenu.ResumeLayout(False)
        Me.inboxToolStrip.ResumeLayout(False)
        Me.inboxToolStrip.PerformLayout()
        Me.bottomMessagesPanel.ResumeLayout(False)
        Me.bottomMessagesPanel.PerformLayout()
        Me.failedContextMenu.ResumeLayout(False)
        Me.outboxContextMenu.ResumeLayout(False)
        Me.unsentContextMenu.ResumeLayout(False)
        Me.groupContextMenu.ResumeLayout(False)
        Me.contactContextMenu.ResumeLayout(False)
        Me.sentContextMenu.ResumeLayout(False)
        Me.sentToolStrip.ResumeLayout(False)
        Me.sentToolStrip.PerformLayout()
        Me.groupToolStrip.ResumeLayout(False)
        Me.groupToolStrip.PerformLayout()
        Me.contactToolStrip.ResumeLayout(False)
        Me.contactToolStrip.PerformLayout()
        Me.outboxToolStrip.ResumeLayout(False)
        Me.outboxToolStrip.PerformLayout()
        Me.unsentToolStrip.ResumeLayout(False)
        Me.unsentToolStrip.PerformLayout()
        Me.failedToolStrip.ResumeLayout(False)
        Me.failedToolStrip.PerformLayout()
        Me.composeToolStrip.ResumeLayout(False)
        Me.composeToolStrip.PerformLayout()
        Me.topToolBarPanel.ResumeLayout(False)
        Me.topToolBarPanel.PerformLayout()
        Me.addressBookPanel.ResumeLayout(False)
        Me.addressBookPanel.PerformLayout()
        Me.smsPanel.ResumeLayout(False)
        Me.smsPanel.PerformLayout()
        Me.bottomGroupPanel.ResumeLayout(False)
        Me.bottomGroupPanel.PerformLayout()
        Me.bottomContactPanel.ResumeLayout(False)
        Me.bottomContactPanel.PerformLayout()
        Me.composeMiddleToolStrip.ResumeLayout(False)
        Me.composeMiddleToolStrip.PerformLayout()
        Me.messagePanel.ResumeLayout(False)
        Me.messagePanel.PerformLayout()
        Me.menuStrip1.ResumeLayout(False)
        Me.menuStrip1.PerformLayout()
        Me.statusStrip1.ResumeLayout(False)
        Me.statusStrip1.PerformLayout()
        Me.splitContainer1.Panel1.ResumeLayout(False)
        Me.splitContainer1.Panel2.ResumeLayout(False)
        Me.splitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
