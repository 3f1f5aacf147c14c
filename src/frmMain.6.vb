Imports System.Runtime.InteropServices

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each case sets the visibility of every panel and list view, so no earlier section's controls
    ''' stay on screen. A new panel or list has to be set in every case. A key that matches no case
    ''' changes nothing, and the previous layout stays.
    ''' </summary>
    Private Sub SelectPanel(ByVal e As String)
        Try
            Select Case e

                Case StringResolver.ResolveString(1411187144)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = False
                    GetPrimaryPanel().Visible = True
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = False
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False

                    ' Text is the localized caption, while Tag keeps the raw section key so other
                    ' code can tell which section is active.
                    StatusLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411187144))
                    StatusLabel().Tag = StringResolver.ResolveString(1411187144)

                    ' The count shown is the number of items now loaded in the list view, not a
                    ' fresh database count. The placeholder token in the resource text is replaced
                    ' by that number, so 12 loaded items put "12" where the token was.
                    GetFirstLinkLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213033)).Replace(StringResolver.ResolveString(1411190879), GetThirdListView().Items.Count.ToString)

                    GetBookLinkLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213055)).Replace(StringResolver.ResolveString(1411190879), ContactListView().Items.Count.ToString)


                    ' The group count is read from the database each time this section is shown,
                    ' so it reflects changes made since the last visit.
                    Dim oGroup As New InboxQuery
                    Dim lGroup As Long = oGroup.GetGroupCount

                    GetSecondLinkLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213069)).Replace(StringResolver.ResolveString(1411190879), lGroup.ToString)

                    ' Sets the child node's icon to image 7 when at least one group exists and to
                    ' image 2 when there are none. Both the normal and selected index are set so
                    ' the icon does not change when the node is clicked. If either node name is
                    ' missing, Item returns Nothing and the access throws into the Catch, skipping
                    ' the rest of this case.
                    If lGroup > 0 Then
                        GetNavTreeView().Nodes.Item(StringResolver.ResolveString(1411187144)).Nodes.Item(StringResolver.ResolveString(1411212886)).SelectedImageIndex = 7
                        GetNavTreeView().Nodes.Item(StringResolver.ResolveString(1411187144)).Nodes.Item(StringResolver.ResolveString(1411212886)).ImageIndex = 7
                    Else
                        GetNavTreeView().Nodes.Item(StringResolver.ResolveString(1411187144)).Nodes.Item(StringResolver.ResolveString(1411212886)).SelectedImageIndex = 2
                        GetNavTreeView().Nodes.Item(StringResolver.ResolveString(1411187144)).Nodes.Item(StringResolver.ResolveString(1411212886)).ImageIndex = 2
                    End If

                Case StringResolver.ResolveString(1411212943)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = True
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = False
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = False
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False


                    StatusLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212952))
                    StatusLabel().Tag = StringResolver.ResolveString(1411212943)

                    GetTenthLinkLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213059)).Replace(StringResolver.ResolveString(1411190879), InboxView().Items.Count.ToString)

                    GetNinthLinkLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213073)).Replace(StringResolver.ResolveString(1411190879), TemplateListView().Items.Count.ToString)

                Case StringResolver.ResolveString(1411212886)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = True
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    ' The tool strips share one container and are not hidden. Bringing this
                    ' section's strip to the front is what makes it the one shown.
                    GetFirstToolStrip().BringToFront()
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = True
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False

                    ' The label is the localized resource text followed by a fixed suffix token
                    ' that is not localized.
                    GetSendToLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213095)) & StringResolver.ResolveString(1411212690)
                    GetListTitleLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213112)) & StringResolver.ResolveString(1411212690)

                    StatusLabel().Tag = StringResolver.ResolveString(1411212886)
                    Call UpdateGroupButtons()

                    ' Coming back to a section redisplays its current selection. SelectedIndices
                    ' lists indexes in ascending order, so Item(0) is the lowest selected row.
                    If GetFirstListView().SelectedIndices.Count > 0 Then
                        Call LoadSelectedMessage(True, GetFirstListView().SelectedIndices.Item(0))
                    End If

                Case StringResolver.ResolveString(1411213132)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = False
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    ToolStrip2().BringToFront()
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = True

                    StatusLabel().Tag = StringResolver.ResolveString(1411213149)
                    ' Refreshes this section's button state after its list is made visible.
                    Call RefreshGroupState()


                Case StringResolver.ResolveString(1411212906)
                    ContentPanel().Visible = True
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = False
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    GetMainToolStrip().BringToFront()
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False

                    StatusLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411212906))
                    StatusLabel().Tag = StringResolver.ResolveString(1411212906)

                Case StringResolver.ResolveString(1411212920)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = True
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    GetViewToolStrip().BringToFront()
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = True
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False

                    GetSendToLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213165)) & StringResolver.ResolveString(1411212690)
                    GetListTitleLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213159)) & StringResolver.ResolveString(1411212690)

                    StatusLabel().Tag = StringResolver.ResolveString(1411212920)
                    Call RefreshContactState()

                    ' Detail loading only runs when a row is selected. With no selection the
                    ' detail area keeps whatever it showed before.
                    If ArchiveView().SelectedIndices.Count > 0 Then
                        Call ShowItemDetails(True, ArchiveView().SelectedIndices.Item(0))
                    End If

                Case StringResolver.ResolveString(1411187138)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = True
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = True
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False

                    GetSendToLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213165)) & StringResolver.ResolveString(1411212690)
                    GetListTitleLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213159)) & StringResolver.ResolveString(1411212690)
                    GetEditToolStrip().BringToFront()

                    StatusLabel().Tag = StringResolver.ResolveString(1411187138)
                    Call RefreshQueueState()

                    If GetThirdListView().SelectedIndices.Count > 0 Then
                        Call ShowListItemDetails(True, GetThirdListView().SelectedIndices.Item(0), GetThirdListView())
                    End If

                Case StringResolver.ResolveString(1411212461)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = True
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = True
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False

                    GetSendToLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213165)) & StringResolver.ResolveString(1411212690)
                    GetListTitleLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213159)) & StringResolver.ResolveString(1411212690)
                    GetSendToolStrip().BringToFront()

                    StatusLabel().Tag = StringResolver.ResolveString(1411212461)
                    Call RefreshArchiveState()

                    If GetFourthListView().SelectedIndices.Count > 0 Then
                        Call ShowListItemDetails(True, GetFourthListView().SelectedIndices.Item(0), GetFourthListView())
                    End If

                Case StringResolver.ResolveString(1411187153)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = True
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = True
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False

                    GetSendToLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213165)) & StringResolver.ResolveString(1411212690)
                    GetListTitleLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213159)) & StringResolver.ResolveString(1411212690)
                    GetNavToolStrip().BringToFront()

                    StatusLabel().Tag = StringResolver.ResolveString(1411187153)
                    Call UpdateContactButtons()

                    If ContactListView().SelectedIndices.Count > 0 Then
                        Call ShowListItemDetails(True, ContactListView().SelectedIndices.Item(0), ContactListView())
                    End If

                Case StringResolver.ResolveString(1411212970)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = True
                    LogPanel().Visible = False
                    GetModemPort().Visible = False
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    InboxView().Visible = True
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False
                    GetFileToolStrip().BringToFront()

                    StatusLabel().Tag = StringResolver.ResolveString(1411212970)
                    Call UpdateOutboxButtons()

                Case StringResolver.ResolveString(1411212987)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = True
                    GetModemPort().Visible = False
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    InboxView().Visible = False
                    TemplateListView().Visible = True
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False
                    GetHelpToolStrip().BringToFront()

                    StatusLabel().Tag = StringResolver.ResolveString(1411212987)
                    Call UpdateTemplateButtons()

                Case StringResolver.ResolveString(1411213006)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = False
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = False
                    GetTertiaryPanel().Visible = True
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    ListView1().Visible = False
                    GetSecondListView().Visible = True
                    ListView3().Visible = False
                    GetSecondToolStrip().BringToFront()

                    StatusLabel().Tag = StringResolver.ResolveString(1411213179)
                    Call RefreshTemplateState()

                Case StringResolver.ResolveString(1411213022)
                    ContentPanel().Visible = False
                    GetSecondaryPanel().Visible = False
                    PreviewPanel().Visible = False
                    LogPanel().Visible = False
                    GetModemPort().Visible = False
                    GetPrimaryPanel().Visible = False
                    HostPanel().Visible = True
                    GetTertiaryPanel().Visible = True
                    InboxView().Visible = False
                    TemplateListView().Visible = False
                    ArchiveView().Visible = False
                    ContactListView().Visible = False
                    GetFourthListView().Visible = False
                    GetThirdListView().Visible = False
                    GetFirstListView().Visible = False
                    GetSecondListView().Visible = False
                    ListView3().Visible = False
                    ListView1().Visible = True
                    ToolStrip1().BringToFront()

                    StatusLabel().Tag = StringResolver.ResolveString(1411213022)
                    Call UpdateRuleButtons()
            End Select
        Catch ex As Exception
            ' Errors are logged and not rethrown. Visibility changes made before the failure stay
            ' in effect, so a half-switched layout is possible.
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The node's Name is the section key, so tree node names must equal the resolved keys tested
    ''' in SelectPanel.
    ''' </summary>
    Private Sub OnTreeNodeSelected(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        Call SelectPanel(e.Node.Name)
    End Sub

    Private Sub LoadMessages(ByVal e As String)
        Try
            Dim sSelect As String = String.Empty

            ' Both list boxes get the same display column in the same order, so their indexes
            ' match each other and the contact order.
            MessageList().Items.Clear()
            ListBox2().Items.Clear()

            ' Clear removes columns as well as items, so the seven columns are rebuilt on every
            ' load in this fixed order. The widths are in pixels.
            InboxView().Clear()
            InboxView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411202087)), 130, HorizontalAlignment.Left)
            InboxView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213192)), 110, HorizontalAlignment.Left)
            InboxView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213205)), 100, HorizontalAlignment.Left)
            InboxView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411202128)), 100, HorizontalAlignment.Left)
            InboxView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213225)), 100, HorizontalAlignment.Left)
            InboxView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411213238)), 70, HorizontalAlignment.Left)
            InboxView().Columns.Add(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411201371)), 130, HorizontalAlignment.Left)

            ' The view reads its rows from OutboxItems by index, so its size drops to 0 before
            ' that list is emptied. A redraw in between then cannot ask for a row that no longer
            ' exists.
            InboxView().VirtualListSize = 0
            OutboxItems.Clear()

            Dim oContacts As New Database
            Dim oGroups As New MessageRepository
            Dim oRead As OleDb.OleDbDataReader
            Dim oSelectRead As OleDb.OleDbDataReader

            ' An empty filter loads every contact with mode 0. Any other text is passed through
            ' with mode 1.
            If e.Length = 0 Then
                oSelectRead = oContacts.GetContacts(String.Empty, 0)
            Else
                oSelectRead = oContacts.GetContacts(e, 1)
            End If

            ' HasRows is checked so that an empty result skips the loop. The reader is still
            ' closed below.
            If oSelectRead.HasRows = True Then
                While oSelectRead.Read = True

                    MessageList().Items.Add(oSelectRead.Item(1))
                    ListBox2().Items.Add(oSelectRead.Item(1))

                    oRead = oGroups.GetGroupsForID(oSelectRead.Item(0))

                    If oRead.HasRows = True Then
                        While oRead.Read = True
                            ' Joins all group names of one contact with the separator token, with
                            ' none before the first. For example, groups A, B and C give A,
                            ' separator, B, separator, C. A contact with no groups gets an empty
                            ' string.
                            If sSelect = String.Empty Then
                                sSelect = oRead.Item(0)
                            Else
                                sSelect = sSelect & StringResolver.ResolveString(1411201458) & oRead.Item(0)
                            End If
                        End While
                    Else
                        sSelect = String.Empty
                    End If

                    ' Column 0 is the contact key used for the group lookup, and column 1 is the
                    ' text shown in both list boxes. Only column 6 goes through ToString, so a
                    ' database null there becomes an empty string. The other columns are passed as
                    ' read.
                    Dim oItem As New ContactRow(oSelectRead.Item(0), oSelectRead.Item(1), oSelectRead.Item(2), sSelect, oSelectRead.Item(3), oSelectRead.Item(4), oSelectRead.Item(5), oSelectRead.Item(6).ToString)
                    OutboxItems.Add(oItem)
                    ' The group reader is closed before the next contact's reader is opened, so
                    ' only one is open at a time.
                    oRead.Close()
                    ' Reset per contact so one contact's groups never carry into the next row.
                    sSelect = String.Empty
                End While
            End If

            oSelectRead.Close()

            ' The size is set only after every contact is loaded, so each index the view requests,
            ' from 0 to Count - 1, already has a ContactRow behind it.
            InboxView().VirtualListSize = OutboxItems.Count

            ' Selects and scrolls to the last row. The selection is cleared first, so only that
            ' row ends up selected.
            If InboxView().Items.Count > 0 Then
                InboxView().SelectedIndices.Clear()
                InboxView().TopItem = InboxView().Items.Item(InboxView().Items.Count - 1)
                InboxView().Items.Item(InboxView().Items.Count - 1).Selected = True
            End If
        Catch ex As Exception
            ' Logs and swallows the error. The view keeps whatever rows were loaded before the
            ' failure, and its size stays at 0 if the failure came before the size was set.
            AppHelper.AppendLog(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

End Class
