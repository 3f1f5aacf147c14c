''' <summary>
''' Implements the manual sorting of items by columns.
''' </summary>
NotInheritable Class ListViewItemComparer

    Implements IComparer
    ''' <summary>
    ''' Zero-based index into SubItems, where index 0 holds the item's own text.
    ''' </summary>
    Private columnToSort As Integer
    ''' <summary>
    ''' Any value other than Ascending, including None, takes the descending branch below.
    ''' </summary>
    Private ReadOnly orderOfSort As SortOrder

    Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
        Me.columnToSort = column
        Me.orderOfSort = order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim listviewX As ListViewItem, listviewY As ListViewItem

        ' Cast the objects to be compared to ListViewItem objects
        listviewX = CType(x, ListViewItem)
        listviewY = CType(y, ListViewItem)

        Dim stringX As String

        ' An item with too few subitems compares as an empty string instead of throwing.
        If (listviewX.SubItems.Count <= Me.columnToSort) Then
            stringX = String.Empty
        Else
            stringX = listviewX.SubItems(Me.columnToSort).Text
        End If

        Dim stringY As String

        If (listviewY.SubItems.Count <= Me.columnToSort) Then
            stringY = String.Empty
        Else
            stringY = listviewY.SubItems(Me.columnToSort).Text
        End If

        If Me.orderOfSort = SortOrder.Ascending Then
            ' The numeric test runs before the date test, so "10" and "9" compare as 10 > 9 and
            ' return 1, whereas a string compare would put "10" first.
            If (IsNumeric(stringX) And IsNumeric(stringY)) Then
                Return CDbl(stringX).CompareTo(CDbl(stringY))
            ElseIf (IsDate(stringX) And IsDate(stringY)) Then
                ' Reached only when both strings are dates and not both numbers.
                Return DateTime.Parse(stringX).CompareTo(DateTime.Parse(stringY))
            Else
                ' Mixed or plain text falls back to a culture-sensitive, case-sensitive string
                ' compare.
                Return String.Compare(stringX, stringY)
            End If
        Else
            If (IsNumeric(stringX) And IsNumeric(stringY)) Then
                ' Descending order swaps the operands instead of negating the result.
                Return CDbl(stringY).CompareTo(CDbl(stringX))
            ElseIf (IsDate(stringX) And IsDate(stringY)) Then
                Return DateTime.Parse(stringY).CompareTo(DateTime.Parse(stringX))
            Else
                Return String.Compare(stringY, stringX)
            End If
        End If

    End Function

End Class
