<TestFixture>
Public Class ListViewItemComparerTests

    Private Shared Function Sorted(ByVal order As SortOrder, ByVal ParamArray texts As String()) As String()
        Dim items As New List(Of ListViewItem)
        For Each value In texts
            items.Add(New ListViewItem(New String() {"row", value}))
        Next
        items.Sort(Function(x, y) New LannoRel.ListViewItemComparer(1, order).Compare(x, y))
        Return items.Select(Function(i) i.SubItems(1).Text).ToArray()
    End Function

    <Test>
    Public Sub NumbersSortByValueBothWays()
        Assert.That(Sorted(SortOrder.Ascending, "10", "9", "100"), [Is].EqualTo({"9", "10", "100"}))
        Assert.That(Sorted(SortOrder.Descending, "10", "9", "100"), [Is].EqualTo({"100", "10", "9"}))
    End Sub

    <Test>
    Public Sub DatesSortByTimeBothWays()
        Dim early = New Date(2020, 2, 1).ToString()
        Dim late = New Date(2020, 10, 1).ToString()
        Assert.That(Sorted(SortOrder.Ascending, late, early), [Is].EqualTo({early, late}))
        Assert.That(Sorted(SortOrder.Descending, early, late), [Is].EqualTo({late, early}))
    End Sub

    <Test>
    Public Sub TextSortsByTextAndAMissingColumnIsEmpty()
        Assert.That(Sorted(SortOrder.Ascending, "b", "a", "10"), [Is].EqualTo({"10", "a", "b"}))
        Assert.That(Sorted(SortOrder.Descending, "a", "b"), [Is].EqualTo({"b", "a"}))
        Dim comparer As New LannoRel.ListViewItemComparer(3, SortOrder.Ascending)
        Assert.That(comparer.Compare(New ListViewItem("x"), New ListViewItem(New String() {"x", "y", "z", "a"})), [Is].LessThan(0))
    End Sub

End Class
