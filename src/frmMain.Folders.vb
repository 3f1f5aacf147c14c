' Switches the main window between its views when a tree node is selected, fills the message
' detail area for a selected row, and loads contacts from the database into the contact views. A
' tree selection passes the node name to SelectPanel. SelectPanel sets which panels and list views
' are shown, records the active view's key in modeLabel.Tag, refreshes that view's buttons and,
' for message lists, shows the first selected row. Those detail helpers read the row from a
' backing list by its view index, so each list must stay in the same order as its view.
' LoadContacts rebuilds ContactItems, which backs the virtual contactListView. Errors in both long
' routines are logged and not rethrown.
Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes a tree node name and matches it against resolved keys. Every case assigns Visible on
    ''' all eight panels and all ten list views, so the resulting layout never depends on which view
    ''' was shown before. A name that matches no case leaves the window as it is. An exception part
    ''' way through is logged and swallowed, so the window can be left with only some of the
    ''' controls switched.
    ''' </summary>
    Private Sub SelectPanel(ByVal e As String)
        Try
            ' Select Case works through the case expressions from the top and calls ResolveString
            ' for each one until a result equals e. The match is case-sensitive unless the project
            ' sets Option Compare Text.
            Select Case e

                ' Summary view: the top tool bar and every list view are hidden, and only smsPanel
                ' with its count links is shown.
                Case StringResolver.ResolveString(1411187144)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = False
                    smsPanel.Visible = True
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = False
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False

                    ' Here one resolved key serves as the case label, the resource key for the
                    ' label text and the Tag. The Tag therefore holds the name of the node that
                    ' chose this view.
                    modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187144))
                    modeLabel.Tag = StringResolver.ResolveString(1411187144)

                    ' The resource text holds a token resolved from 1411190879, and the token is
                    ' replaced by the row count. With 3 rows in unsentListView, for example, the
                    ' token becomes "3". The count is read from the list view as it stands and is
                    ' not reloaded here.
                    smsUnsentLinkLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213033)).Replace(StringResolver.ResolveString(1411190879), unsentListView.Items.Count.ToString)

                    smsFailedLinkLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213055)).Replace(StringResolver.ResolveString(1411190879), failedListView.Items.Count.ToString)


                    ' The unread figure comes from a database query, not from inboxListView, so it
                    ' can differ from the number of inbox rows on screen.
                    Dim oGroup As New InboxQuery
                    Dim lGroup As Long = oGroup.GetGroupCount

                    smsUnreadLinkLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213069)).Replace(StringResolver.ResolveString(1411190879), lGroup.ToString)

                    ' Both image indexes are set so the icon stays the same whether or not the
                    ' node is selected. A count above zero gives index 7, and zero or less gives
                    ' index 2. The node is the child named by the inbox case key under the top
                    ' node named by this case key. If either name is missing, Nodes.Item returns
                    ' Nothing, and the resulting NullReferenceException is logged by the handler
                    ' below.
                    If lGroup > 0 Then
                        treeViewMain.Nodes.Item(StringResolver.ResolveString(1411187144)).Nodes.Item(StringResolver.ResolveString(1411212886)).SelectedImageIndex = 7
                        treeViewMain.Nodes.Item(StringResolver.ResolveString(1411187144)).Nodes.Item(StringResolver.ResolveString(1411212886)).ImageIndex = 7
                    Else
                        treeViewMain.Nodes.Item(StringResolver.ResolveString(1411187144)).Nodes.Item(StringResolver.ResolveString(1411212886)).SelectedImageIndex = 2
                        treeViewMain.Nodes.Item(StringResolver.ResolveString(1411187144)).Nodes.Item(StringResolver.ResolveString(1411212886)).ImageIndex = 2
                    End If

                ' Address book summary: only addressBookPanel is shown, with the contact and group
                ' totals.
                Case StringResolver.ResolveString(1411212943)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = True
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = False
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = False
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False


                    ' The label text uses a different resource key from the case key, while the
                    ' Tag still receives the case key.
                    modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212952))
                    modeLabel.Tag = StringResolver.ResolveString(1411212943)

                    ' The same token replacement as above. Both counts are whatever the contact
                    ' and group views currently hold; for the virtual contact view that is its
                    ' VirtualListSize.
                    addressBookContactCountLinkLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213059)).Replace(StringResolver.ResolveString(1411190879), contactListView.Items.Count.ToString)

                    addressBookGroupCountLinkLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213073)).Replace(StringResolver.ResolveString(1411190879), groupListView.Items.Count.ToString)

                ' Inbox: the message detail area at the bottom and the top tool bar are shown, and
                ' inboxListView is the only list view made visible.
                Case StringResolver.ResolveString(1411212886)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = True
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    ' BringToFront moves this tool strip to the top of its parent's z-order, so it
                    ' is drawn above its sibling controls.
                    inboxToolStrip.BringToFront()
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = True
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False

                    ' Each caption is resource text followed by a suffix resolved from 1411212690.
                    ' The inbox uses its own pair of caption keys, while outbox, unsent, sent and
                    ' failed share a second pair.
                    messageNumberCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213095)) & StringResolver.ResolveString(1411212690)
                    messageDateCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213112)) & StringResolver.ResolveString(1411212690)

                    ' Only the Tag changes in this case; modeLabel.Text keeps whatever an earlier
                    ' case set.
                    modeLabel.Tag = StringResolver.ResolveString(1411212886)
                    Call UpdateInboxButtons()

                    ' Details are loaded only when a row is selected, and only the first selected
                    ' index is used.
                    If inboxListView.SelectedIndices.Count > 0 Then
                        ' The view index goes straight into InboxItems, so that list must stay in
                        ' the same order as the view's rows.
                        Call LoadSelectedMessage(True, inboxListView.SelectedIndices.Item(0))
                    End If

                ' Missed calls: there is no bottom detail panel; only the list and its tool strip
                ' are shown.
                Case StringResolver.ResolveString(1411213132)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = False
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    missCallToolStrip.BringToFront()
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = True

                    modeLabel.Tag = StringResolver.ResolveString(1411213149)
                    Call RefreshMissedCallState()


                ' Compose: messagePanel is shown with its tool strip, and no list view is visible.
                Case StringResolver.ResolveString(1411212906)
                    messagePanel.Visible = True
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = False
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    composeToolStrip.BringToFront()
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False

                    modeLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212906))
                    modeLabel.Tag = StringResolver.ResolveString(1411212906)

                ' Outbox: this uses the shared detail area and caption keys, with outboxListView
                ' as the only visible list.
                Case StringResolver.ResolveString(1411212920)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = True
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    outboxToolStrip.BringToFront()
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = True
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False

                    messageNumberCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213165)) & StringResolver.ResolveString(1411212690)
                    messageDateCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213159)) & StringResolver.ResolveString(1411212690)

                    modeLabel.Tag = StringResolver.ResolveString(1411212920)
                    Call RefreshOutboxState()

                    ' The first selected outbox index is read from OutboxItems by the same
                    ' position.
                    If outboxListView.SelectedIndices.Count > 0 Then
                        Call ShowItemDetails(True, outboxListView.SelectedIndices.Item(0))
                    End If

                ' Unsent: the tool strip is raised after the captions are set. The order does not
                ' matter here because these steps touch different controls.
                Case StringResolver.ResolveString(1411187138)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = True
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = True
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False

                    messageNumberCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213165)) & StringResolver.ResolveString(1411212690)
                    messageDateCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213159)) & StringResolver.ResolveString(1411212690)
                    unsentToolStrip.BringToFront()

                    modeLabel.Tag = StringResolver.ResolveString(1411187138)
                    Call RefreshUnsentState()

                    If unsentListView.SelectedIndices.Count > 0 Then
                        ' The view itself is passed so that ShowListItemDetails can choose the
                        ' backing list by reference.
                        Call ShowListItemDetails(True, unsentListView.SelectedIndices.Item(0), unsentListView)
                    End If

                ' Sent: this follows the same pattern as unsent, with sentListView and
                ' sentToolStrip.
                Case StringResolver.ResolveString(1411212461)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = True
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = True
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False

                    messageNumberCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213165)) & StringResolver.ResolveString(1411212690)
                    messageDateCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213159)) & StringResolver.ResolveString(1411212690)
                    sentToolStrip.BringToFront()

                    modeLabel.Tag = StringResolver.ResolveString(1411212461)
                    Call RefreshSentState()

                    If sentListView.SelectedIndices.Count > 0 Then
                        Call ShowListItemDetails(True, sentListView.SelectedIndices.Item(0), sentListView)
                    End If

                ' Failed: this follows the same pattern, with failedListView, failedToolStrip and
                ' their own button refresh.
                Case StringResolver.ResolveString(1411187153)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = True
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = True
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False

                    messageNumberCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213165)) & StringResolver.ResolveString(1411212690)
                    messageDateCaptionLabel.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213159)) & StringResolver.ResolveString(1411212690)
                    failedToolStrip.BringToFront()

                    modeLabel.Tag = StringResolver.ResolveString(1411187153)
                    Call UpdateFailedButtons()

                    If failedListView.SelectedIndices.Count > 0 Then
                        Call ShowListItemDetails(True, failedListView.SelectedIndices.Item(0), failedListView)
                    End If

                ' Contacts: bottomContactPanel and contactListView are shown. No detail row is
                ' loaded here; only the contact buttons are refreshed.
                Case StringResolver.ResolveString(1411212970)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = True
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = False
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    contactListView.Visible = True
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False
                    contactToolStrip.BringToFront()

                    modeLabel.Tag = StringResolver.ResolveString(1411212970)
                    Call UpdateContactButtons()

                ' Groups: bottomGroupPanel and groupListView are shown, and the group buttons are
                ' refreshed.
                Case StringResolver.ResolveString(1411212987)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = True
                    bottomMessagesPanel.Visible = False
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    contactListView.Visible = False
                    groupListView.Visible = True
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False
                    groupToolStrip.BringToFront()

                    modeLabel.Tag = StringResolver.ResolveString(1411212987)
                    Call UpdateGroupButtons()

                ' Scheduler: only the list and its tool strip are shown, with no bottom panel.
                Case StringResolver.ResolveString(1411213006)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = False
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = False
                    topToolBarPanel.Visible = True
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    autoreplyListView.Visible = False
                    schedulerListView.Visible = True
                    missCallListView.Visible = False
                    schedulerToolStrip.BringToFront()

                    modeLabel.Tag = StringResolver.ResolveString(1411213179)
                    Call RefreshScheduleState()

                ' Auto-reply: autoreplyPanel and autoreplyListView are both shown, and the keyword
                ' buttons are refreshed.
                Case StringResolver.ResolveString(1411213022)
                    messagePanel.Visible = False
                    addressBookPanel.Visible = False
                    bottomContactPanel.Visible = False
                    bottomGroupPanel.Visible = False
                    bottomMessagesPanel.Visible = False
                    smsPanel.Visible = False
                    autoreplyPanel.Visible = True
                    topToolBarPanel.Visible = True
                    contactListView.Visible = False
                    groupListView.Visible = False
                    outboxListView.Visible = False
                    failedListView.Visible = False
                    sentListView.Visible = False
                    unsentListView.Visible = False
                    inboxListView.Visible = False
                    schedulerListView.Visible = False
                    missCallListView.Visible = False
                    autoreplyListView.Visible = True
                    autoreplyToolStrip.BringToFront()

                    modeLabel.Tag = StringResolver.ResolveString(1411213022)
                    Call UpdateKeywordButtons()
            End Select
        Catch ex As Exception
            ' The log entry is a resolved prefix, then the message, then a blank line, then the
            ' stack trace. Nothing is rethrown to the caller.
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The node's Name, not its Text, drives the switch, so a node's name must equal one of the
    ''' case keys in SelectPanel. AfterSelect is raised for selection changes made by the user and
    ''' by code.
    ''' </summary>
    Private Sub OnTreeNodeSelected(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles treeViewMain.AfterSelect
        Call SelectPanel(e.Node.Name)
    End Sub

    ''' <summary>
    ''' Shows one message in the detail area under the message lists: its number and date in the two
    ''' labels beside the captions SelectPanel sets, and its text in the box. A row that is no longer
    ''' selected clears them.
    ''' </summary>
    Private Sub ShowMessageDetails(ByVal isSelected As Boolean, ByVal number As String, ByVal text As String, ByVal sentOn As String)
        ' Assigning Nothing to a control's Text leaves it empty, so passing False clears all three
        ' fields whatever the other arguments hold.
        messageNumberLabel.Text = If(isSelected, number, Nothing)
        messageDateLabel.Text = If(isSelected, sentOn, Nothing)
        inboxReadOnlyRichTextBox.Text = If(isSelected, text, Nothing)
    End Sub

    ''' <summary>
    ''' The inbox row at index: sender, message and date.
    ''' </summary>
    Private Sub LoadSelectedMessage(ByVal isSelected As Boolean, ByVal index As Integer)
        ' When this is called from SelectPanel, an index outside InboxItems throws, and
        ' SelectPanel's handler logs it.
        ShowMessageDetails(isSelected, InboxItems(index).SecondText, InboxItems(index).ThirdText, InboxItems(index).FourthText)
    End Sub

    ''' <summary>
    ''' The outbox row at index.
    ''' </summary>
    Private Sub ShowItemDetails(ByVal isSelected As Boolean, ByVal index As Integer)
        ' The row is taken from OutboxItems at the view index, so the two must stay in the same
        ' order.
        ShowMessageDetails(isSelected, OutboxItems(index).Type, OutboxItems(index).Status, OutboxItems(index).Quantity)
    End Sub

    ''' <summary>
    ''' The row at index of the unsent, sent or failed list view, read from the list behind it.
    ''' </summary>
    Private Sub ShowListItemDetails(ByVal isSelected As Boolean, ByVal index As Integer, ByVal lv As ListView)
        ' Is compares object references, so only these exact view instances match. Any other view,
        ' not just failedListView, falls through to the FailedItems branch.
        If lv Is unsentListView Then
            ShowMessageDetails(isSelected, UnsentItems(index).Sender, UnsentItems(index).Recipient, UnsentItems(index).Body)
        ElseIf lv Is sentListView Then
            ShowMessageDetails(isSelected, SentItems(index).ThirdText, SentItems(index).FourthText, SentItems(index).SeventhText)
        Else
            ShowMessageDetails(isSelected, FailedItems(index).Number, FailedItems(index).Email, FailedItems(index).City)
        End If
    End Sub

    ''' <summary>
    ''' Loads contacts into contactListBox, fullContactsListBox and the virtual contactListView
    ''' through ContactItems. An empty e loads all contacts through GetContacts with mode 0;
    ''' otherwise e is passed with mode 1. The last row is selected when the load finishes.
    ''' </summary>
    Private Sub LoadContacts(ByVal e As String)
        ' Both readers start as Nothing, which lets the handler tell which of them were opened
        ' before a failure.
        Dim oRead As OleDb.OleDbDataReader
        Dim oSelectRead As OleDb.OleDbDataReader
        Try
            Dim sSelect As String = String.Empty

            ' Both list boxes, the columns and the view are reset before e is read. If e is
            ' Nothing, e.Length throws and is logged, leaving them all empty.
            contactListBox.Items.Clear()
            fullContactsListBox.Items.Clear()

            ' The seven columns are rebuilt on every
            ' load in this fixed order. The widths are in pixels.
            contactListView.Columns.Clear()
            contactListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411202087)), 130, HorizontalAlignment.Left)
            contactListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213192)), 110, HorizontalAlignment.Left)
            contactListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213205)), 100, HorizontalAlignment.Left)
            contactListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411202128)), 100, HorizontalAlignment.Left)
            contactListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213225)), 100, HorizontalAlignment.Left)
            contactListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213238)), 70, HorizontalAlignment.Left)
            contactListView.Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411201371)), 130, HorizontalAlignment.Left)

            ' The view reads its rows from ContactItems by index, so its size drops to 0 before
            ' that list is emptied. A redraw in between then cannot ask for a row that no longer
            ' exists.
            contactListView.VirtualListSize = 0
            ContactItems.Clear()

            Dim oContacts As New ContactQuery
            Dim oGroups As New MessageRepository

            If e.Length = 0 Then
                oSelectRead = oContacts.GetContacts(String.Empty, 0)
            Else
                oSelectRead = oContacts.GetContacts(e, 1)
            End If

            ' With no rows the loop is skipped, ContactItems stays empty and the view size is set
            ' to 0.
            If oSelectRead.HasRows = True Then
                While oSelectRead.Read = True

                    ' Column 1 is added to both list boxes, so they hold the same entries in
                    ' reader order.
                    contactListBox.Items.Add(oSelectRead.Item(1))
                    fullContactsListBox.Items.Add(oSelectRead.Item(1))

                    ' Column 0 is the ID used to look up this contact's groups. One group reader
                    ' is opened per contact and closed at the end of each pass, before the next
                    ' one opens.
                    oRead = oGroups.GetGroupsForID(oSelectRead.Item(0))

                    If oRead.HasRows = True Then
                        While oRead.Read = True
                            ' Group names are joined with a separator resolved from 1411201458.
                            ' For groups A, B and C the value grows from "A" to "A" + separator +
                            ' "B", and then gains a further separator and "C".
                            If sSelect = String.Empty Then
                                sSelect = oRead.Item(0)
                            Else
                                sSelect = sSelect & StringResolver.ResolveString(1411201458) & oRead.Item(0)
                            End If
                        End While
                    Else
                        ' A contact with no groups gets an empty fourth value.
                        sSelect = String.Empty
                    End If

                    ' ContactRow receives columns 0 to 2, then the joined groups, then columns 3
                    ' to 6. Only column 6 is passed through ToString, so a DBNull there becomes an
                    ' empty string; the other values are passed as the reader returns them.
                    Dim oItem As New ContactRow(oSelectRead.Item(0), oSelectRead.Item(1), oSelectRead.Item(2), sSelect, oSelectRead.Item(3), oSelectRead.Item(4), oSelectRead.Item(5), oSelectRead.Item(6).ToString)
                    ContactItems.Add(oItem)
                    oRead.Close()
                    ' Resetting here stops the next contact's group list from starting with this
                    ' contact's groups.
                    sSelect = String.Empty
                End While
            End If

            oSelectRead.Close()

            ' The view size is set only after every row is added and both readers are closed. If
            ' an exception occurs first, the size stays 0 even though ContactItems may hold some
            ' rows.
            contactListView.VirtualListSize = ContactItems.Count

            ' In virtual mode Items.Count equals VirtualListSize, and Items.Item fetches the row
            ' through the RetrieveVirtualItem event. Clearing the selection first leaves the last
            ' row as the only one selected, and EnsureVisible scrolls the view to it.
            If contactListView.Items.Count > 0 Then
                contactListView.SelectedIndices.Clear()
                contactListView.EnsureVisible(contactListView.Items.Count - 1)
                contactListView.Items.Item(contactListView.Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            ' Closes whichever readers were opened, then logs in the same format as SelectPanel
            ' without rethrowing.
            If oRead IsNot Nothing Then oRead.Close()
            If oSelectRead IsNot Nothing Then oSelectRead.Close()
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

End Class
