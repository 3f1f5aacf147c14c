' Provides helpers for frmMain's virtual ListView lists: search-state objects that test a row
' against the text in a SearchForVirtualItemEventArgs, row structures that hold their columns as
' strings, and IComparer classes that order rows by a chosen column. A search state needs its
' SearchArgs assigned before MatchesPrefix runs, because every match reads SearchArgs.Text. Each
' comparer is built with a column index and a SortOrder. Its Compare picks the field for that
' column, then compares the two values as numbers, as dates or as strings, depending on what both
' values can be read as. The row structures here store every column as a string, so any numeric or
' date ordering is worked out at comparison time.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Lists"

#Region "Search Helpers"
    Partial Friend NotInheritable Class FailedSearchState

        ''' <summary>
        ''' True when the row's Name begins with the search text, ignoring case under the current
        ''' culture. For example, a Name of "Outgoing" matches the typed text "out". SearchArgs must
        ''' already be set, and a Name of Nothing throws rather than returning False.
        ''' </summary>
        Public Function MatchesPrefix(ByVal entry As FailedRow) As Boolean
            Return entry.Name.StartsWith(SearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class

    ''' <summary>
    ''' Uses the same matching rule as FailedSearchState, but matches on the Sender field of a
    ''' ContactRow.
    ''' </summary>
    Friend NotInheritable Class ContactSearchState
        ''' <summary>
        ''' Holds the arguments of the search in progress. MatchesPrefix reads their Text on every
        ''' call, so assign this before testing any rows.
        ''' </summary>
        Public SearchArgs As SearchForVirtualItemEventArgs

        ''' <summary>
        ''' Tests Sender rather than a name field. A row whose Sender is Nothing throws instead of
        ''' being skipped, so callers must not pass such rows.
        ''' </summary>
        Public Function MatchesPrefix(ByVal entry As ContactRow) As Boolean
            Return entry.Sender.StartsWith(SearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class

    ''' <summary>
    ''' Matches on SecondText of a GroupRow, using the same case-insensitive prefix rule.
    ''' </summary>
    Friend NotInheritable Class GroupSearchState
        ''' <summary>
        ''' Must be assigned before MatchesPrefix is called. Replacing it switches every later match
        ''' to the new search text.
        ''' </summary>
        Public SearchArgs As SearchForVirtualItemEventArgs

        Public Function MatchesPrefix(ByVal entry As GroupRow) As Boolean
            Return entry.SecondText.StartsWith(SearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class

    ''' <summary>
    ''' Matches on SecondText of a ScheduleRow, in the same way as GroupSearchState.
    ''' </summary>
    Friend NotInheritable Class ScheduleSearchState
        ''' <summary>
        ''' Same precondition as the other search states: MatchesPrefix dereferences this on every
        ''' call.
        ''' </summary>
        Public SearchArgs As SearchForVirtualItemEventArgs

        Public Function MatchesPrefix(ByVal entry As ScheduleRow) As Boolean
            Return entry.SecondText.StartsWith(SearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class

    ''' <summary>
    ''' Matches KeywordRow values on Name only, using the same case-insensitive, culture-aware
    ''' prefix rule as FailedSearchState. Code, Amount and Comment are never searched.
    ''' </summary>
    Friend NotInheritable Class KeywordSearchState
        Public SearchArgs As SearchForVirtualItemEventArgs

        ''' <summary>
        ''' Name is both the search key here and sort column 0 in KeywordRowComparer, so typed
        ''' search and that sort column agree on the field.
        ''' </summary>
        Public Function MatchesPrefix(ByVal entry As KeywordRow) As Boolean
            Return entry.Name.StartsWith(SearchArgs.Text, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class
#End Region

#Region "Records"
    ''' <summary>
    ''' One missed-call list entry held as three strings. Nothing is parsed when a row is built;
    ''' numeric or date meaning is only found later by the comparer.
    ''' </summary>
    Public Structure MissedCallRow
        Public Title As String
        Public Value As String
        Public Detail As String

        ''' <summary>
        ''' All three parameters are String, so swapping two arguments compiles cleanly but stores
        ''' the text in the wrong column. Keep the call order title, value, detail.
        ''' </summary>
        Public Sub New(ByVal titleText As String, ByVal valueText As String, ByVal detailText As String)
            Title = titleText
            Value = valueText
            Detail = detailText
        End Sub
    End Structure

    ''' <summary>
    ''' Code is stored, but no comparer column reaches it. Column 0 of OutboxRowComparer
    ''' starts at Name.
    ''' </summary>
    Public Structure OutboxRow
        Public Code As String
        Public Name As String
        Public [Type] As String
        Public [Date] As String
        Public Status As String
        Public Quantity As String
        Public Price As String
        Public Location As String
        Public Notes As String

        ''' <summary>
        ''' The parameters follow the field order exactly. Because all nine are String, a misplaced
        ''' argument is not caught at compile time and would show up as data in the wrong column and
        ''' wrong sort results.
        ''' </summary>
        Public Sub New(ByVal codeText As String, ByVal nameText As String, ByVal typeText As String, ByVal dateText As String, ByVal statusText As String, ByVal quantityText As String, ByVal priceText As String, ByVal locationText As String, ByVal notesText As String)
            Code = codeText
            Name = nameText
            [Type] = typeText
            [Date] = dateText
            Status = statusText
            Quantity = quantityText
            Price = priceText
            Location = locationText
            Notes = notesText
        End Sub
    End Structure

    ''' <summary>
    ''' Code is read by neither KeywordRowComparer nor KeywordSearchState. Only Name, Amount and
    ''' Comment affect sorting or searching.
    ''' </summary>
    Public Structure KeywordRow
        Public Code As String
        Public Name As String
        Public Amount As String
        Public Comment As String

        Public Sub New(ByVal codeText As String, ByVal nameText As String, ByVal amountText As String, ByVal commentText As String)
            Code = codeText
            Name = nameText
            Amount = amountText
            Comment = commentText
        End Sub
    End Structure
#End Region

#Region "Comparers"
    ''' <summary>
    ''' Sorts MissedCallRow values by column: column 0 is Value and column 1 is Detail. Title
    ''' is never a sort key.
    ''' </summary>
    Public NotInheritable Class MissedCallRowComparer
        Implements IComparer(Of MissedCallRow)

        ''' <summary>
        ''' Only SortOrder.Ascending is tested, so any other value, including None, takes the
        ''' reversed branch.
        ''' </summary>
        Private _sortOrder As SortOrder
        ''' <summary>
        ''' Fixed at construction. Sorting by a different column requires building a new comparer.
        ''' </summary>
        Private ReadOnly _columnIndex As Integer

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            _columnIndex = column
            _sortOrder = order
        End Sub

        ''' <summary>
        ''' Chooses the field from _columnIndex, then uses the first rule both values satisfy:
        ''' numeric, date, or plain string. For example, with Values "10" and "9", both are numeric,
        ''' so 10 is compared with 9 and "9" sorts first ascending. A string comparison would put
        ''' "10" first, because "1" orders before "9".
        ''' </summary>
        Public Function Compare(ByVal x As MissedCallRow, ByVal y As MissedCallRow) As Integer Implements IComparer(Of MissedCallRow).Compare
            Select Case _columnIndex
                Case 0
                    If _sortOrder = SortOrder.Ascending Then
                        ' Both values must pass the test. If one is "12" and the other is "n/a",
                        ' neither the numeric nor the date rule applies, and the pair falls
                        ' through to string comparison.
                        If IsNumeric(x.Value) And IsNumeric(y.Value) Then
                            Return CDbl(x.Value).CompareTo(CDbl(y.Value))
                        ElseIf IsDate(x.Value) And IsDate(y.Value) Then
                            ' Reached only when the values are not both numeric, so text that
                            ' parses as a number is always ordered as a number, even if it could
                            ' also be read as a date.
                            Return DateTime.Parse(x.Value).CompareTo(DateTime.Parse(y.Value))
                        Else
                            ' Culture-sensitive string comparison. If x.Value is Nothing, it fails
                            ' both tests above and this call throws.
                            Return x.Value.CompareTo(y.Value)
                        End If
                    Else
                        ' Descending order swaps the operands rather than negating an ascending
                        ' result, so each of the three rules is simply reversed.
                        If IsNumeric(x.Value) And IsNumeric(y.Value) Then
                            Return CDbl(y.Value).CompareTo(CDbl(x.Value))
                        ElseIf IsDate(x.Value) And IsDate(y.Value) Then
                            Return DateTime.Parse(y.Value).CompareTo(DateTime.Parse(x.Value))
                        Else
                            Return y.Value.CompareTo(x.Value)
                        End If
                    End If
                Case 1
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Detail) And IsNumeric(y.Detail) Then
                            Return CDbl(x.Detail).CompareTo(CDbl(y.Detail))
                        ElseIf IsDate(x.Detail) And IsDate(y.Detail) Then
                            Return DateTime.Parse(x.Detail).CompareTo(DateTime.Parse(y.Detail))
                        Else
                            Return x.Detail.CompareTo(y.Detail)
                        End If
                    Else
                        ' Tests y before x, unlike column 0. And evaluates both operands without
                        ' short-circuiting, so the result is the same.
                        If IsNumeric(y.Detail) And IsNumeric(x.Detail) Then
                            Return CDbl(y.Detail).CompareTo(CDbl(x.Detail))
                        ElseIf IsDate(y.Detail) And IsDate(x.Detail) Then
                            Return DateTime.Parse(y.Detail).CompareTo(DateTime.Parse(x.Detail))
                        Else
                            Return y.Detail.CompareTo(x.Detail)
                        End If
                    End If
                ' Any other column index makes every pair equal, so the comparer then imposes no
                ' order at all.
                Case Else
                    Return 0
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Sorts KeywordRow values with column 0 as Name, 1 as Amount and 2 as Comment, using the same
    ''' numeric, date and string rules as MissedCallRowComparer.
    ''' </summary>
    Public NotInheritable Class KeywordRowComparer
        Implements IComparer(Of KeywordRow)

        Private _sortOrder As SortOrder
        Private ReadOnly _columnIndex As Integer

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            _columnIndex = column
            _sortOrder = order
        End Sub

        ''' <summary>
        ''' For example, with Amount values "2.5" and "10", both pass IsNumeric, CDbl gives 2.5 and
        ''' 10, and "2.5" sorts first ascending. A string comparison would put "10" first.
        ''' </summary>
        Public Function Compare(ByVal x As KeywordRow, ByVal y As KeywordRow) As Integer Implements IComparer(Of KeywordRow).Compare
            Select Case _columnIndex
                Case 0
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Name) And IsNumeric(y.Name) Then
                            Return CDbl(x.Name).CompareTo(CDbl(y.Name))
                        ElseIf IsDate(x.Name) And IsDate(y.Name) Then
                            Return DateTime.Parse(x.Name).CompareTo(DateTime.Parse(y.Name))
                        Else
                            Return x.Name.CompareTo(y.Name)
                        End If
                    Else
                        If IsNumeric(x.Name) And IsNumeric(y.Name) Then
                            Return CDbl(y.Name).CompareTo(CDbl(x.Name))
                        ElseIf IsDate(x.Name) And IsDate(y.Name) Then
                            Return DateTime.Parse(y.Name).CompareTo(DateTime.Parse(x.Name))
                        Else
                            Return y.Name.CompareTo(x.Name)
                        End If
                    End If
                Case 1
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Amount) And IsNumeric(y.Amount) Then
                            Return CDbl(x.Amount).CompareTo(CDbl(y.Amount))
                        ElseIf IsDate(x.Amount) And IsDate(y.Amount) Then
                            Return DateTime.Parse(x.Amount).CompareTo(DateTime.Parse(y.Amount))
                        Else
                            ' Used when either Amount is non-numeric and not a date, so a mix of
                            ' figures and text orders by characters, not by value.
                            Return x.Amount.CompareTo(y.Amount)
                        End If
                    Else
                        If IsNumeric(y.Amount) And IsNumeric(x.Amount) Then
                            Return CDbl(y.Amount).CompareTo(CDbl(x.Amount))
                        ElseIf IsDate(y.Amount) And IsDate(x.Amount) Then
                            Return DateTime.Parse(y.Amount).CompareTo(DateTime.Parse(x.Amount))
                        Else
                            Return y.Amount.CompareTo(x.Amount)
                        End If
                    End If
                Case 2
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Comment) And IsNumeric(y.Comment) Then
                            Return CDbl(x.Comment).CompareTo(CDbl(y.Comment))
                        ElseIf IsDate(x.Comment) And IsDate(y.Comment) Then
                            Return DateTime.Parse(x.Comment).CompareTo(DateTime.Parse(y.Comment))
                        Else
                            ' Comment text that happens to be wholly numeric is still sorted by
                            ' number, because the numeric test runs first for every column.
                            Return x.Comment.CompareTo(y.Comment)
                        End If
                    Else
                        If IsNumeric(y.Comment) And IsNumeric(x.Comment) Then
                            Return CDbl(y.Comment).CompareTo(CDbl(x.Comment))
                        ElseIf IsDate(y.Comment) And IsDate(x.Comment) Then
                            Return DateTime.Parse(y.Comment).CompareTo(DateTime.Parse(x.Comment))
                        Else
                            Return y.Comment.CompareTo(x.Comment)
                        End If
                    End If
                ' Indexes from 3 up, including one that would map to Code, fall here and compare
                ' as equal.
                Case Else
                    Return 0
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Column n maps to the field after Code in declaration order: 0 is Name, 1 Type, 2 Date, 3
    ''' Status, 4 Quantity, 5 Price, 6 Location and 7 Notes.
    ''' </summary>
    Public NotInheritable Class OutboxRowComparer
        Implements IComparer(Of OutboxRow)

        Private _sortOrder As SortOrder
        Private ReadOnly _columnIndex As Integer

        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            _columnIndex = column
            _sortOrder = order
        End Sub

        ''' <summary>
        ''' Follows the same three-step rule as the other comparers, but converts numbers with Val
        ''' rather than CDbl. Val reads the leading numeric characters with a period as the decimal
        ''' point whatever the culture, while IsNumeric checks the text under the current culture.
        ''' </summary>
        Public Function Compare(ByVal x As OutboxRow, ByVal y As OutboxRow) As Integer Implements IComparer(Of OutboxRow).Compare
            Select Case _columnIndex
                Case 0
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Name) And IsNumeric(y.Name) Then
                            ' For example, with Names "3" and "12", Val gives 3 and 12, so "3"
                            ' comes first ascending.
                            Return Val(x.Name).CompareTo(Val(y.Name))
                        ElseIf IsDate(x.Name) And IsDate(y.Name) Then
                            Return DateTime.Parse(x.Name).CompareTo(DateTime.Parse(y.Name))
                        Else
                            Return x.Name.CompareTo(y.Name)
                        End If
                    Else
                        If IsNumeric(x.Name) And IsNumeric(y.Name) Then
                            Return Val(y.Name).CompareTo(Val(x.Name))
                        ElseIf IsDate(x.Name) And IsDate(y.Name) Then
                            Return DateTime.Parse(y.Name).CompareTo(DateTime.Parse(x.Name))
                        Else
                            Return y.Name.CompareTo(x.Name)
                        End If
                    End If
                Case 1
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Type) And IsNumeric(y.Type) Then
                            Return Val(x.Type).CompareTo(Val(y.Type))
                        ElseIf IsDate(x.Type) And IsDate(y.Type) Then
                            Return DateTime.Parse(x.Type).CompareTo(DateTime.Parse(y.Type))
                        Else
                            Return x.Type.CompareTo(y.Type)
                        End If
                    Else
                        If IsNumeric(y.Type) And IsNumeric(x.Type) Then
                            Return Val(y.Type).CompareTo(Val(x.Type))
                        ElseIf IsDate(y.Type) And IsDate(x.Type) Then
                            Return DateTime.Parse(y.Type).CompareTo(DateTime.Parse(x.Type))
                        Else
                            Return y.Type.CompareTo(x.Type)
                        End If
                    End If
                Case 2
                    If _sortOrder = SortOrder.Ascending Then
                        ' A Date column value that also passes IsNumeric is ordered as a number.
                        ' The date rule applies only when the two values are not both numeric.
                        If IsNumeric(x.Date) And IsNumeric(y.Date) Then
                            Return Val(x.Date).CompareTo(Val(y.Date))
                        ElseIf IsDate(x.Date) And IsDate(y.Date) Then
                            ' DateTime.Parse uses the current culture, matching the culture IsDate
                            ' checked, so a pair that passed IsDate parses here.
                            Return DateTime.Parse(x.Date).CompareTo(DateTime.Parse(y.Date))
                        Else
                            Return x.Date.CompareTo(y.Date)
                        End If
                    Else
                        If IsNumeric(y.Date) And IsNumeric(x.Date) Then
                            Return Val(y.Date).CompareTo(Val(x.Date))
                        ElseIf IsDate(y.Date) And IsDate(x.Date) Then
                            Return DateTime.Parse(y.Date).CompareTo(DateTime.Parse(x.Date))
                        Else
                            Return y.Date.CompareTo(x.Date)
                        End If
                    End If
                Case 3
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Status) And IsNumeric(y.Status) Then
                            Return Val(x.Status).CompareTo(Val(y.Status))
                        ElseIf IsDate(x.Status) And IsDate(y.Status) Then
                            Return DateTime.Parse(x.Status).CompareTo(DateTime.Parse(y.Status))
                        Else
                            Return x.Status.CompareTo(y.Status)
                        End If
                    Else
                        If IsNumeric(y.Status) And IsNumeric(x.Status) Then
                            Return Val(y.Status).CompareTo(Val(x.Status))
                        ElseIf IsDate(y.Status) And IsDate(x.Status) Then
                            Return DateTime.Parse(y.Status).CompareTo(DateTime.Parse(x.Status))
                        Else
                            Return y.Status.CompareTo(x.Status)
                        End If
                    End If
                Case 4
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Quantity) And IsNumeric(y.Quantity) Then
                            ' With Quantity values "7" and "70", both numeric, ascending order
                            ' returns a negative result and "7" sorts first. Descending swaps the
                            ' operands, so "70" leads.
                            Return Val(x.Quantity).CompareTo(Val(y.Quantity))
                        ElseIf IsDate(x.Quantity) And IsDate(y.Quantity) Then
                            Return DateTime.Parse(x.Quantity).CompareTo(DateTime.Parse(y.Quantity))
                        Else
                            Return x.Quantity.CompareTo(y.Quantity)
                        End If
                    Else
                        If IsNumeric(y.Quantity) And IsNumeric(x.Quantity) Then
                            Return Val(y.Quantity).CompareTo(Val(x.Quantity))
                        ElseIf IsDate(y.Quantity) And IsDate(x.Quantity) Then
                            Return DateTime.Parse(y.Quantity).CompareTo(DateTime.Parse(x.Quantity))
                        Else
                            Return y.Quantity.CompareTo(x.Quantity)
                        End If
                    End If
                Case 5
                    If _sortOrder = SortOrder.Ascending Then
                        ' Price values such as "9.99" and "10" are both numeric, and Val gives
                        ' 9.99 and 10, so "9.99" sorts first ascending. String order would put
                        ' "10" first.
                        If IsNumeric(x.Price) And IsNumeric(y.Price) Then
                            Return Val(x.Price).CompareTo(Val(y.Price))
                        ElseIf IsDate(x.Price) And IsDate(y.Price) Then
                            Return DateTime.Parse(x.Price).CompareTo(DateTime.Parse(y.Price))
                        Else
                            Return x.Price.CompareTo(y.Price)
                        End If
                    Else
                        If IsNumeric(y.Price) And IsNumeric(x.Price) Then
                            Return Val(y.Price).CompareTo(Val(x.Price))
                        ElseIf IsDate(y.Price) And IsDate(x.Price) Then
                            Return DateTime.Parse(y.Price).CompareTo(DateTime.Parse(x.Price))
                        Else
                            Return y.Price.CompareTo(x.Price)
                        End If
                    End If
                Case 6
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Location) And IsNumeric(y.Location) Then
                            Return Val(x.Location).CompareTo(Val(y.Location))
                        ElseIf IsDate(x.Location) And IsDate(y.Location) Then
                            Return DateTime.Parse(x.Location).CompareTo(DateTime.Parse(y.Location))
                        Else
                            ' Location text is usually non-numeric, so this string branch is the
                            ' normal path. It is case- and culture-aware, not ordinal.
                            Return x.Location.CompareTo(y.Location)
                        End If
                    Else
                        If IsNumeric(y.Location) And IsNumeric(x.Location) Then
                            Return Val(y.Location).CompareTo(Val(x.Location))
                        ElseIf IsDate(y.Location) And IsDate(x.Location) Then
                            Return DateTime.Parse(y.Location).CompareTo(DateTime.Parse(x.Location))
                        Else
                            Return y.Location.CompareTo(x.Location)
                        End If
                    End If
                Case 7
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.Notes) And IsNumeric(y.Notes) Then
                            Return Val(x.Notes).CompareTo(Val(y.Notes))
                        ElseIf IsDate(x.Notes) And IsDate(y.Notes) Then
                            Return DateTime.Parse(x.Notes).CompareTo(DateTime.Parse(y.Notes))
                        Else
                            ' If Notes is Nothing on the x row, both tests fail and this call
                            ' throws. Every Notes value being sorted needs to be a string.
                            Return x.Notes.CompareTo(y.Notes)
                        End If
                    Else
                        If IsNumeric(y.Notes) And IsNumeric(x.Notes) Then
                            Return Val(y.Notes).CompareTo(Val(x.Notes))
                        ElseIf IsDate(y.Notes) And IsDate(x.Notes) Then
                            Return DateTime.Parse(y.Notes).CompareTo(DateTime.Parse(x.Notes))
                        Else
                            Return y.Notes.CompareTo(x.Notes)
                        End If
                    End If
                ' Any index outside 0 to 7 leaves the rows unordered, because every pair compares
                ' equal.
                Case Else
                    Return 0
            End Select
        End Function
    End Class

    Partial Public NotInheritable Class ContactRowComparer
        Implements IComparer(Of ContactRow)

        ''' <summary>
        ''' Only SortOrder.Ascending is singled out by the other comparers in this file. This field
        ''' is set once, in the constructor.
        ''' </summary>
        Private _sortOrder As SortOrder
        Private ReadOnly _columnIndex As Integer

        ''' <summary>
        ''' Fixes the column and direction when the comparer is created. _columnIndex is ReadOnly,
        ''' so a new column needs a new instance.
        ''' </summary>
        Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
            _columnIndex = column
            _sortOrder = order
        End Sub
    End Class
#End Region

#End Region

End Class
