Imports LannoRel

''' <summary>
''' The main window as the start makes it: the application's splash screen first (it sets the
''' resources every form reads), then its main form, shown.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MainWindowTests

    Private _start As New Start
    Private _main As frmMain

    <OneTimeSetUp>
    Public Sub ShowMainWindow()
        DataFolderSetUp.ResetDatabase()
        AddContact("Ann", "0711", String.Empty)
        _main = _start.ShowMainWindow()
    End Sub

    <OneTimeTearDown>
    Public Sub CloseWindows()
        DisposeOpenForms()
    End Sub

    <Test>
    Public Sub TheStartShowsTheFoldersAndTheContactsOfTheDatabase()
        Assert.That(_main.Visible, [Is].True)
        Assert.That(_main.treeViewMain.Nodes.Cast(Of TreeNode)().Sum(Function(n) 1 + n.Nodes.Count), [Is].EqualTo(13))
        Assert.That(_main.contactListView.Items.Count, [Is].EqualTo(1))
        Assert.That(_main.contactListView.Items(0).SubItems(1).Text, [Is].EqualTo("Ann"))
    End Sub

    <Test>
    Public Sub EachFolderShowsItsPanelAndOnlyItsList()
        Dim lists = {_main.inboxListView, _main.outboxListView, _main.unsentListView, _main.sentListView, _main.failedListView,
                     _main.contactListView, _main.groupListView, _main.schedulerListView, _main.autoreplyListView, _main.missCallListView}
        Dim folders As New Dictionary(Of Integer, Control()) From {
            {1411187144, {_main.smsPanel}},
            {1411212886, {_main.bottomMessagesPanel, _main.inboxListView}},
            {1411212906, {_main.messagePanel}},
            {1411212920, {_main.bottomMessagesPanel, _main.outboxListView}},
            {1411187138, {_main.bottomMessagesPanel, _main.unsentListView}},
            {1411212461, {_main.bottomMessagesPanel, _main.sentListView}},
            {1411187153, {_main.bottomMessagesPanel, _main.failedListView}},
            {1411212943, {_main.addressBookPanel}},
            {1411212970, {_main.bottomContactPanel, _main.contactListView}},
            {1411212987, {_main.bottomGroupPanel, _main.groupListView}},
            {1411213006, {_main.schedulerListView}},
            {1411213022, {_main.autoreplyPanel, _main.autoreplyListView}},
            {1411213132, {_main.missCallListView}}}
        Dim nodes = _main.treeViewMain.Nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(n.Nodes.Cast(Of TreeNode)())).ToList()
        Assert.That(nodes.Select(Function(n) n.Name), [Is].EquivalentTo(folders.Keys.Select(Function(k) StringResolver.ResolveString(k))))

        For Each folder In folders
            _main.treeViewMain.SelectedNode = nodes.First(Function(n) n.Name = StringResolver.ResolveString(folder.Key))
            For Each shown In folder.Value
                Assert.That(shown.Visible, [Is].True, folder.Key & " " & shown.Name)
            Next
            Assert.That(lists.Where(Function(l) l.Visible), [Is].EquivalentTo(folder.Value.OfType(Of ListView)()), folder.Key.ToString)
        Next
    End Sub

    <Test>
    Public Sub ASecondStartHandsItsArgumentsToTheRunningWindow()
        _main.treeViewMain.SelectedNode = _main.treeViewMain.Nodes(0)
        Dim shown = ClosingMessageBoxes(Sub() _start.StartAgain("hello", "world"))
        Assert.That(shown.Count, [Is].EqualTo(2))
        Assert.That(shown(0), Does.EndWith("hello"))
        Assert.That(shown(1), Does.EndWith("world"))
        Assert.That(_main.treeViewMain.SelectedNode.Name, [Is].EqualTo(StringResolver.ResolveString(1411212906)))
    End Sub

End Class
