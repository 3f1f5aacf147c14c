Imports System.IO
Imports System.Reflection
Imports LannoRel

''' <summary>
''' The main window's lists as a user works them, through the window's own handlers: the scheduler,
''' the contacts and the groups, on a database that holds four schedules, four contacts and a group
''' before the window loads them.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MainListsTests

    Private _main As frmMain
    Private _folder As String
    Private _deletedScheduleIds As New List(Of Integer)

    <OneTimeSetUp>
    Public Sub ShowMainWindowOnSeededDatabase()
        DataFolderSetUp.ResetDatabase()
        _folder = Path.Combine(Path.GetTempPath(), "LannoRel.Lists." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        ' Three daily schedules, and one monthly that the delete test removes with the daily Send.
        For Each schedule In {Tuple.Create("Send", 1, #9:00:00 AM#), Tuple.Create("Receive", 1, #6:30:00 PM#), Tuple.Create("Send Receive", 1, #12:00:00 PM#), Tuple.Create("Receive", 3, #8:00:00 AM#)}
            Dim entry As New ScheduleRecord
            entry.SetScheduleMode(schedule.Item1)
            entry.SetScheduleType(schedule.Item2)
            entry.SetScheduleTime(schedule.Item3)
            entry.SetMonthDay(1)
            entry.SetWeekDays(String.Empty)
            entry.SetQueryLeft(String.Empty)
            Dim store As New ScheduleService
            store.SetMode(0)
            store.SaveEntry(entry)
            If schedule.Item1 = "Send" OrElse schedule.Item2 = 3 Then _deletedScheduleIds.Add(entry.GetId())
        Next
        ' Three contacts, and two in groups of their own that the delete test removes.
        For Each contact In {Tuple.Create("Ann", "0711", ""), Tuple.Create("Bob", "0722", ""), Tuple.Create("Carl", "0733", ""), Tuple.Create("Yves", "0788", "Older"), Tuple.Create("Zoe", "0799", "Old")}
            AddContact(contact.Item1, contact.Item2, contact.Item3)
        Next
        _main = New Start().ShowMainWindow()
    End Sub

    <OneTimeTearDown>
    Public Sub CloseWindows()
        DisposeOpenForms()
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>
    ''' Raises a control's event the way the user's mouse or keyboard does, through its On... method.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal onEvent As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' Runs the action that opens a modal dialog of type T, and fills in the dialog once it shows.
    ''' Message boxes shown on the way are closed and their texts returned; a failure in filling in
    ''' closes the dialog and is thrown once the action is back.
    ''' </summary>
    Private Shared Function WithDialog(Of T As Form)(ByVal action As Action, ByVal fill As Action(Of T)) As List(Of String)
        Dim failure As Exception = Nothing
        Dim driver As New Timer With {.Interval = 200}
        AddHandler driver.Tick, Sub()
                                    Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                                    If dialog IsNot Nothing Then
                                        driver.Stop()
                                        Try
                                            fill(dialog)
                                        Catch ex As Exception
                                            failure = ex
                                        Finally
                                            If dialog.Visible Then dialog.Close()
                                        End Try
                                    End If
                                End Sub
        driver.Start()
        Dim shown As List(Of String)
        Try
            shown = ClosingMessageBoxes(action)
        Finally
            driver.Dispose()
        End Try
        If failure IsNot Nothing Then Throw failure
        Return shown
    End Function

    ''' <summary>
    ''' Runs the action and answers Yes to the question it asks.
    ''' </summary>
    Private Shared Sub AnsweringYes(ByVal action As Action)
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
                                        box.GetType().GetMethod("YesClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {box, EventArgs.Empty})
                                    Next
                                End Sub
        answer.Start()
        Try
            action()
        Finally
            answer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Selects the rows whose column reads one of the texts, presses Delete on the list and answers
    ''' Yes; returns the column's texts after.
    ''' </summary>
    Private Shared Function DeleteRows(ByVal list As ListView, ByVal index As Integer, ByVal ParamArray texts As String()) As List(Of String)
        list.SelectedIndices.Clear()
        For Each value As String In texts
            list.Items(Column(list, index).IndexOf(value)).Selected = True
        Next
        AnsweringYes(Sub() Raise(list, "OnKeyDown", New KeyEventArgs(Keys.Delete)))
        Return Column(list, index)
    End Function

    Private Shared Function Column(ByVal list As ListView, ByVal index As Integer) As List(Of String)
        Return Enumerable.Range(0, list.Items.Count).Select(Function(i) list.Items(i).SubItems(index).Text).ToList()
    End Function

    <Test>
    Public Sub SortingAFolderByAColumnTurnsTheOrderAtTheNextClick()
        For Each folder In {Tuple.Create(1411213006, _main.schedulerListView, {"Send", "Receive", "Send Receive"}), Tuple.Create(1411212970, _main.contactListView, {"Ann", "Bob", "Carl"})}
            OpenFolder(_main, folder.Item1)
            Dim list = folder.Item2
            Dim index = If(list Is _main.contactListView, 1, 0)
            Raise(list, "OnColumnClick", New ColumnClickEventArgs(index))
            Assert.That(Column(list, index), [Is].Ordered)
            Raise(list, "OnColumnClick", New ColumnClickEventArgs(index))
            Assert.That(Column(list, index), [Is].Ordered.Descending)
            Assert.That(Column(list, index), [Is].SupersetOf(folder.Item3))
        Next
    End Sub

    <Test>
    Public Sub SelectAllThenUnselectAll()
        OpenFolder(_main, 1411213006)
        Dim list = _main.schedulerListView
        _main.selectAllSchedulerItem.PerformClick()
        Assert.That(list.SelectedIndices.Count, [Is].EqualTo(list.Items.Count).And.GreaterThan(0))
        _main.unselectAllSchedulerItem.PerformClick()
        Assert.That(list.SelectedIndices.Count, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub ContactsMoveIntoAGroupAndOutAgain()
        OpenFolder(_main, 1411212987)
        Dim all = _main.fullContactsListBox
        Dim members = _main.groupContactsListBox
        members.Items.Clear()
        all.ClearSelected()
        all.SetSelected(all.Items.IndexOf("0711"), True)
        all.SetSelected(all.Items.IndexOf("0733"), True)
        _main.addMemberGroupButton.PerformClick()
        Assert.That(members.Items.Cast(Of Object)().Select(Function(i) i.ToString()), [Is].EqualTo({"0711", "0733"}))

        ' One contact that is already a member is refused with a message; of several, the members
        ' are skipped and the rest join.
        all.ClearSelected()
        all.SetSelected(all.Items.IndexOf("0733"), True)
        Dim shown = ClosingMessageBoxes(Sub() _main.addMemberGroupButton.PerformClick())
        Assert.That(shown.Count, [Is].EqualTo(1))
        all.SetSelected(all.Items.IndexOf("0722"), True)
        _main.addMemberGroupButton.PerformClick()
        Assert.That(members.Items.Cast(Of Object)().Select(Function(i) i.ToString()), [Is].EqualTo({"0711", "0733", "0722"}))

        members.ClearSelected()
        members.SetSelected(0, True)
        members.SetSelected(1, True)
        _main.removeMemberGroupButton.PerformClick()
        Assert.That(members.Items.Cast(Of Object)().Select(Function(i) i.ToString()), [Is].EqualTo({"0722"}))
        Assert.That(members.SelectedIndex, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub AScheduleMadeInTheSchedulerDialogIsListed()
        OpenFolder(_main, 1411213006)
        Dim list = _main.schedulerListView
        Dim before = list.Items.Count
        WithDialog(Of frmScheduler)(Sub() _main.newScheduleButton.PerformClick(),
                                    Sub(dialog)
                                        dialog.TypeCombo.SelectedIndex = 1
                                        dialog.ReceiveRadio.Checked = True
                                        dialog.TimePicker.Value = Today.AddHours(7).AddMinutes(45)
                                        dialog.OkBtn.PerformClick()
                                    End Sub)
        Assert.That(list.Items.Count, [Is].EqualTo(before + 1))
        Dim added = list.Items(list.Items.Count - 1)
        Assert.That({added.SubItems(0).Text, added.SubItems(1).Text, added.SubItems(2).Text},
                    [Is].EqualTo({"Receive", AppHelper.Resources2.GetString("msg4"), Today.AddHours(7).AddMinutes(45).ToShortTimeString()}))
    End Sub

    <Test>
    Public Sub ContactsImportedByTheWizardAreListedAndADuplicateMobileSkipped()
        Dim csv = Path.Combine(_folder, "contacts.csv")
        File.WriteAllText(csv, "Dora;0744" & vbCrLf & "Emil;0755" & vbCrLf & "Ann again;0711" & vbCrLf)
        OpenFolder(_main, 1411212970)
        ' Next without a file, then without a column, is refused.
        Dim shown = WithDialog(Of frmImportAddressBook)(Sub() _main.importAddressBookToolStripMenuItem.PerformClick(),
                                                        Sub(wizard)
                                                            wizard.NextButton.PerformClick()
                                                            wizard.FileNameTextBox.Text = csv
                                                            wizard.NextButton.PerformClick()
                                                            wizard.SemiColonRadio.Checked = True
                                                            wizard.NextButton.PerformClick()
                                                            wizard.NameCombo.SelectedIndex = 1
                                                            wizard.MobileCombo.SelectedIndex = 2
                                                            wizard.NextButton.PerformClick()
                                                            wizard.LineNoTextBox.Text = "1"
                                                            wizard.ImportButton.PerformClick()
                                                        End Sub)
        Assert.That(shown, [Is].EqualTo({AppHelper.Resources2.GetString("tx_vldt_imprt_ab"), AppHelper.Resources2.GetString("ajf_sl_nc"), AppHelper.Resources2.GetString("imported_n_contacts").Replace("%1", "2").Replace("%2", "1")}))
        Dim list = _main.contactListView
        Assert.That(Column(list, 0), [Is].SupersetOf({"0744", "0755"}))
        Assert.That(Column(list, 1), [Is].SupersetOf({"Dora", "Emil"}).And.Not.Contains("Ann again"))
    End Sub

    <Test>
    Public Sub TypingTheStartOfAFirstColumnFindsItsRow()
        OpenFolder(_main, 1411212970)
        Dim found = _main.contactListView.FindItemWithText("072")
        Assert.That(found, [Is].Not.Null)
        Assert.That(found.SubItems(1).Text, [Is].EqualTo("Bob"))
        Assert.That(_main.contactListView.FindItemWithText("09"), [Is].Null)
    End Sub

    <Test>
    Public Sub SearchingTheContactsListsTheMatchesUntilTheSearchCloses()
        OpenFolder(_main, 1411212970)
        _main.searchContactButton.PerformClick()
        Dim search = OpenForm(Of frmSearch)()
        search.txtSearch.Text = "Bo"
        Assert.That(Column(_main.contactListView, 1), [Is].EqualTo({"Bob"}))
        ' A wildcard typed in the search is taken as the character itself.
        search.txtSearch.Text = "B%b"
        Assert.That(Column(_main.contactListView, 1), [Is].Empty)
        search.btnCancel.PerformClick()
        Application.DoEvents()
        Assert.That(Column(_main.contactListView, 1), [Is].SupersetOf({"Ann", "Bob", "Carl"}))
        ' The rows fit the list, so the reload that selects the last one leaves the first in sight.
        Assert.That(_main.contactListView.TopItem.Index, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub TheDeleteKeyRemovesTheSelectedRowsOfItsOwnListAndTheirRecords()
        OpenFolder(_main, 1411212970)
        Assert.That(DeleteRows(_main.contactListView, 0, "0799", "0788"), [Is].Not.Contains("0799").And.Not.Contains("0788").And.Contains("0711"))
        OpenFolder(_main, 1411212987)
        Assert.That(DeleteRows(_main.groupListView, 0, "Old", "Older"), [Is].Empty)
        OpenFolder(_main, 1411213006)
        Dim times = {#9:00:00 AM#.ToShortTimeString(), #8:00:00 AM#.ToShortTimeString()}
        Assert.That(DeleteRows(_main.schedulerListView, 2, times), [Is].Not.Contains(times(0)).And.Not.Contains(times(1)).And.Contains(#6:30:00 PM#.ToShortTimeString()))

        Using contacts = New ContactQuery().GetContacts("07", 1), groups = New GroupService().ReadGroups(), schedules = New ScheduleService().LoadAllEntries()
            Dim mobiles As New List(Of String)
            While contacts.Read()
                mobiles.Add(contacts("Mobile").ToString())
            End While
            Assert.That(mobiles, [Is].SupersetOf({"0711", "0722"}).And.Not.Contains("0799").And.Not.Contains("0788"))
            Assert.That(groups.HasRows, [Is].False)
            Dim ids As New List(Of Integer)
            While schedules.Read()
                ids.Add(Convert.ToInt32(schedules(0)))
            End While
            Assert.That(ids, [Is].Not.Empty)
            Assert.That(ids.Intersect(_deletedScheduleIds), [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub SendNowWithNoRecipientIsRefusedAndNothingIsScheduledOrSent()
        OpenFolder(_main, 1411212906)
        _main.toContactTextBox.Text = String.Empty
        _main.toGroupTextBox.Text = String.Empty
        _main.messageTextBox.Text = "Hello"
        WithDialog(Of frmScheduler)(Sub() _main.scheduleMessageButton.PerformClick(), Sub(dialog) dialog.OkBtn.PerformClick())
        Dim schedules = _main.schedulerListView.Items.Count
        Dim unsent = _main.unsentListView.Items.Count
        Dim status = _main.modemStatusLabel.Text
        Try
            _main.sendSmsNowButton.PerformClick()
            Application.DoEvents()

            Dim report = OpenForm(Of frmErrorReport)()
            Assert.That(report, [Is].Not.Null)
            Assert.That(report.ErrorText, Does.Contain("PageRecord.SetName"))
            Assert.That(_main.schedulerListView.Items.Count, [Is].EqualTo(schedules))
            Assert.That(_main.unsentListView.Items.Count, [Is].EqualTo(unsent))
            Assert.That(_main.modemStatusLabel.Text, [Is].EqualTo(status))
            Using reader = New ScheduleService().LoadAllEntries()
                Dim rows As Integer = 0
                While reader.Read()
                    rows += 1
                End While
                Assert.That(rows, [Is].EqualTo(schedules))
            End Using
        Finally
            _main.scheduleMessageButton.PerformClick()
            CloseErrorReports()
        End Try
    End Sub

End Class
