' Defines the row structures that hold a list's display texts and the comparers that order those
' rows by one column, all nested in frmMain. Each comparer is built with a column index and a
' SortOrder. Its Compare method then takes two rows, and the index picks one text field, offset by
' one so that index 0 reads SecondText. That field is compared as a number if both sides pass
' IsNumeric, otherwise as a date if both pass IsDate, otherwise as culture-aware text. Descending
' order is produced by swapping the operands rather than negating the result, and an index a
' comparer does not handle makes every pair equal.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Sorting"
    Partial Public NotInheritable Class ScheduleRowComparer
        Implements IComparer(Of ScheduleRow)

        ''' <summary>
        ''' Orders two ScheduleRow values by one field picked by _columnIndex: 0 reads SecondText, 1
        ''' ThirdText and 2 FourthText. FirstText is never compared. There is no tie-breaker, so
        ''' entries with equal keys keep no guaranteed relative order.
        ''' </summary>
        Public Function Compare(ByVal x As ScheduleRow, ByVal y As ScheduleRow) As Integer Implements IComparer(Of ScheduleRow).Compare
            Select Case _columnIndex
                Case 0
                    ' Only SortOrder.Ascending enters this branch. Descending and None both fall
                    ' through to the swapped comparisons below, so a comparer built with None
                    ' sorts descending.
                    If _sortOrder = SortOrder.Ascending Then
                        ' And does not short-circuit, so both IsNumeric calls always run, and both
                        ' texts must pass before a numeric compare is made. Example: "9" against
                        ' "10" gives Val results 9 and 10, so Compare returns -1 and 9 sorts
                        ' first, where a text comparison would put "10" first because '1' precedes
                        ' '9'.
                        If IsNumeric(x.SecondText) And IsNumeric(y.SecondText) Then
                            Return Val(x.SecondText).CompareTo(Val(y.SecondText))
                        End If
                        ' Reached only when at least one side is not numeric. IsDate and
                        ' DateTime.Parse both read the text using the current culture's date
                        ' format, so the same strings can sort differently under other regional
                        ' settings.
                        If IsDate(x.SecondText) And IsDate(y.SecondText) Then
                            Return DateTime.Parse(x.SecondText).CompareTo(DateTime.Parse(y.SecondText))
                        End If
                        ' Fallback used when the pair is neither both numeric nor both dates.
                        ' String.CompareTo is culture-aware rather than ordinal, so "apple" sorts
                        ' before "Banana" even though 'B' has the lower character code. If y's
                        ' field is Nothing, CompareTo returns 1 and x is placed after y.
                        Return x.SecondText.CompareTo(y.SecondText)
                    End If
                    ' Descending path: the same three tests run, but each comparison goes from y
                    ' to x. The pair 9 and 10 now returns 1, so 10 sorts first.
                    If IsNumeric(x.SecondText) And IsNumeric(y.SecondText) Then
                        Return Val(y.SecondText).CompareTo(Val(x.SecondText))
                    End If
                    If IsDate(x.SecondText) And IsDate(y.SecondText) Then
                        Return DateTime.Parse(y.SecondText).CompareTo(DateTime.Parse(x.SecondText))
                    End If
                    ' With the operands swapped, a Nothing in x's field returns 1 through y's
                    ' CompareTo. That row is placed after y, so it sorts last in descending order
                    ' just as it sorts first in ascending.
                    Return y.SecondText.CompareTo(x.SecondText)
                ' Column 1 repeats the column 0 steps on ThirdText. The choice between number,
                ' date and text is made separately for each pair, so a column that mixes numbers
                ' with other text compares some pairs numerically and others as text.
                Case 1
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.ThirdText) And IsNumeric(y.ThirdText) Then
                            Return Val(x.ThirdText).CompareTo(Val(y.ThirdText))
                        End If
                        If IsDate(x.ThirdText) And IsDate(y.ThirdText) Then
                            Return DateTime.Parse(x.ThirdText).CompareTo(DateTime.Parse(y.ThirdText))
                        End If
                        Return x.ThirdText.CompareTo(y.ThirdText)
                    End If
                    ' These IsNumeric calls name y first, unlike column 0. And needs both results
                    ' to be True, so the order of the two tests does not change which branch runs.
                    If IsNumeric(y.ThirdText) And IsNumeric(x.ThirdText) Then
                        Return Val(y.ThirdText).CompareTo(Val(x.ThirdText))
                    End If
                    If IsDate(y.ThirdText) And IsDate(x.ThirdText) Then
                        Return DateTime.Parse(y.ThirdText).CompareTo(DateTime.Parse(x.ThirdText))
                    End If
                    Return y.ThirdText.CompareTo(x.ThirdText)
                ' Column 2 applies the same steps to FourthText, the last text field a ScheduleRow
                ' has.
                Case 2
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.FourthText) And IsNumeric(y.FourthText) Then
                            Return Val(x.FourthText).CompareTo(Val(y.FourthText))
                        End If
                        If IsDate(x.FourthText) And IsDate(y.FourthText) Then
                            Return DateTime.Parse(x.FourthText).CompareTo(DateTime.Parse(y.FourthText))
                        End If
                        Return x.FourthText.CompareTo(y.FourthText)
                    End If
                    If IsNumeric(y.FourthText) And IsNumeric(x.FourthText) Then
                        Return Val(y.FourthText).CompareTo(Val(x.FourthText))
                    End If
                    If IsDate(y.FourthText) And IsDate(x.FourthText) Then
                        Return DateTime.Parse(y.FourthText).CompareTo(DateTime.Parse(x.FourthText))
                    End If
                    Return y.FourthText.CompareTo(x.FourthText)
                Case Else
                    ' Any column index outside 0 to 2 returns 0 and makes every pair compare
                    ' equal. The resulting order is then left to whatever
                    ' sort calls this.
                    Return 0
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Orders InboxRow values with the same tests, culture rules and column mapping as
    ''' ScheduleRowComparer: 0 to 2 read SecondText to FourthText.
    ''' </summary>
    Public NotInheritable Class InboxRowComparer
        Implements IComparer(Of InboxRow)

        ''' <summary>
        ''' Both fields are set once, by the constructor. _columnIndex is ReadOnly, so it stays
        ''' fixed for the comparer's lifetime and every pair in one sort reads the same field.
        ''' </summary>
        Private _sortOrder As SortOrder
        Private ReadOnly _columnIndex As Integer

        ''' <summary>
        ''' The index is not range-checked. A value outside 0 to 2 is stored as given and makes
        ''' Compare return 0 for every pair, and any order other than Ascending sorts descending.
        ''' </summary>
        Public Sub New(ByVal columnIndex As Integer, ByVal order As SortOrder)
            _columnIndex = columnIndex
            _sortOrder = order
        End Sub

        ''' <summary>
        ''' Style is never read, so two rows that differ only in font style are ordered by their
        ''' texts alone.
        ''' </summary>
        Public Function Compare(ByVal x As InboxRow, ByVal y As InboxRow) As Integer Implements IComparer(Of InboxRow).Compare
            Select Case _columnIndex
                Case 0
                    If _sortOrder = SortOrder.Ascending Then
                        ' Each call runs IsNumeric and Val again on both texts and caches nothing,
                        ' so a sort repeats these conversions for every comparison it makes.
                        If IsNumeric(x.SecondText) And IsNumeric(y.SecondText) Then
                            Return Val(x.SecondText).CompareTo(Val(y.SecondText))
                        End If
                        If IsDate(x.SecondText) And IsDate(y.SecondText) Then
                            Return DateTime.Parse(x.SecondText).CompareTo(DateTime.Parse(y.SecondText))
                        End If
                        ' An empty SecondText fails both IsNumeric and IsDate, so it is compared
                        ' here as text and sorts ahead of any non-empty value in ascending order.
                        Return x.SecondText.CompareTo(y.SecondText)
                    End If
                    ' Descending branch: the same tests as above, but with y compared to x, which
                    ' reverses every result, including the text fallback.
                    If IsNumeric(x.SecondText) And IsNumeric(y.SecondText) Then
                        Return Val(y.SecondText).CompareTo(Val(x.SecondText))
                    End If
                    If IsDate(x.SecondText) And IsDate(y.SecondText) Then
                        Return DateTime.Parse(y.SecondText).CompareTo(DateTime.Parse(x.SecondText))
                    End If
                    Return y.SecondText.CompareTo(x.SecondText)
                ' Column 1 reads ThirdText with the same order of tests as column 0.
                Case 1
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.ThirdText) And IsNumeric(y.ThirdText) Then
                            Return Val(x.ThirdText).CompareTo(Val(y.ThirdText))
                        End If
                        If IsDate(x.ThirdText) And IsDate(y.ThirdText) Then
                            Return DateTime.Parse(x.ThirdText).CompareTo(DateTime.Parse(y.ThirdText))
                        End If
                        Return x.ThirdText.CompareTo(y.ThirdText)
                    End If
                    If IsNumeric(y.ThirdText) And IsNumeric(x.ThirdText) Then
                        Return Val(y.ThirdText).CompareTo(Val(x.ThirdText))
                    End If
                    If IsDate(y.ThirdText) And IsDate(x.ThirdText) Then
                        Return DateTime.Parse(y.ThirdText).CompareTo(DateTime.Parse(x.ThirdText))
                    End If
                    Return y.ThirdText.CompareTo(x.ThirdText)
                ' Column 2 reads FourthText, the highest index InboxRowComparer handles.
                Case 2
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.FourthText) And IsNumeric(y.FourthText) Then
                            Return Val(x.FourthText).CompareTo(Val(y.FourthText))
                        End If
                        If IsDate(x.FourthText) And IsDate(y.FourthText) Then
                            Return DateTime.Parse(x.FourthText).CompareTo(DateTime.Parse(y.FourthText))
                        End If
                        Return x.FourthText.CompareTo(y.FourthText)
                    End If
                    If IsNumeric(y.FourthText) And IsNumeric(x.FourthText) Then
                        Return Val(y.FourthText).CompareTo(Val(x.FourthText))
                    End If
                    If IsDate(y.FourthText) And IsDate(x.FourthText) Then
                        Return DateTime.Parse(y.FourthText).CompareTo(DateTime.Parse(x.FourthText))
                    End If
                    Return y.FourthText.CompareTo(x.FourthText)
                Case Else
                    ' Column indexes outside 0 to 2 return 0 for every pair.
                    Return 0
            End Select
        End Function
    End Class
#End Region

#Region "Structures"
    ''' <summary>
    ''' Holds three texts and no FourthText, and no comparer in this file orders GroupRow values. As
    ''' a Structure it is copied on assignment, so changing a field on a copy leaves the original
    ''' untouched.
    ''' </summary>
    Public Structure GroupRow
        Public FirstText As String
        Public SecondText As String
        Public ThirdText As String

        ''' <summary>
        ''' Stores the three arguments in order without checks, so an argument passed as Nothing
        ''' stays Nothing.
        ''' </summary>
        Public Sub New(ByVal first As String, ByVal second As String, ByVal third As String)
            FirstText = first
            SecondText = second
            ThirdText = third
        End Sub
    End Structure

    ''' <summary>
    ''' Columns 0 to 2 of ScheduleRowComparer map to SecondText, ThirdText and FourthText. FirstText
    ''' holds a value no comparer here sorts by.
    ''' </summary>
    Public Structure ScheduleRow
        Public FirstText As String
        Public SecondText As String
        Public ThirdText As String
        ''' <summary>
        ''' Read by ScheduleRowComparer column 2.
        ''' </summary>
        Public FourthText As String

        ''' <summary>
        ''' The argument in position n lands in the nth field, so comparer column i reads the
        ''' argument in position i + 2. For example, column 1 sorts on the third argument.
        ''' </summary>
        Public Sub New(ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String)
            FirstText = first
            SecondText = second
            ThirdText = third
            FourthText = fourth
        End Sub
    End Structure

    ''' <summary>
    ''' Same text layout as ScheduleRow plus a FontStyle, ordered by InboxRowComparer.
    ''' </summary>
    Public Structure InboxRow
        Public FirstText As String
        Public SecondText As String
        Public ThirdText As String
        Public FourthText As String
        ''' <summary>
        ''' FontStyle is a flags enumeration, so one value can combine Bold with Italic. A row
        ''' created without the five-argument constructor holds Nothing in every text and the zero
        ''' style, FontStyle.Regular.
        ''' </summary>
        Public Style As FontStyle

        Public Sub New(ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String, ByVal fontStyle As FontStyle)
            FirstText = first
            SecondText = second
            ThirdText = third
            FourthText = fourth
            Style = fontStyle
        End Sub
    End Structure
#End Region

#Region "Archive"
    ''' <summary>
    ''' Orders SentRow values across nine sortable columns with the same number, date and text
    ''' rules as the comparers above.
    ''' </summary>
    Public NotInheritable Class SentRowComparer
        Implements IComparer(Of SentRow)

        ''' <summary>
        ''' _columnIndex is ReadOnly and _sortOrder is not, but only the constructor assigns either
        ''' of them.
        ''' </summary>
        Private _sortOrder As SortOrder
        Private ReadOnly _columnIndex As Integer

        ''' <summary>
        ''' Valid indexes run from 0 to 8, one for each field from SecondText to TenthText. The
        ''' index is not checked, so 9 or -1 makes every pair compare equal.
        ''' </summary>
        Public Sub New(ByVal columnIndex As Integer, ByVal order As SortOrder)
            _columnIndex = columnIndex
            _sortOrder = order
        End Sub

        ''' <summary>
        ''' Column index i selects the text field numbered i + 2, so 3 reads FifthText and 8 reads
        ''' TenthText. Every case runs the same three-step test, comparing x to y when ascending and
        ''' y to x for any other order.
        ''' </summary>
        Public Function Compare(ByVal x As SentRow, ByVal y As SentRow) As Integer Implements IComparer(Of SentRow).Compare
            Select Case _columnIndex
                Case 0
                    If _sortOrder = SortOrder.Ascending Then
                        ' For mixed input, "12" and "abc" fail the numeric test together. Unless
                        ' both parse as dates, they are compared as text, and the culture
                        ' comparison places the digit before the letter.
                        If IsNumeric(x.SecondText) And IsNumeric(y.SecondText) Then
                            Return Val(x.SecondText).CompareTo(Val(y.SecondText))
                        End If
                        If IsDate(x.SecondText) And IsDate(y.SecondText) Then
                            Return DateTime.Parse(x.SecondText).CompareTo(DateTime.Parse(y.SecondText))
                        End If
                        Return x.SecondText.CompareTo(y.SecondText)
                    End If
                    If IsNumeric(x.SecondText) And IsNumeric(y.SecondText) Then
                        Return Val(y.SecondText).CompareTo(Val(x.SecondText))
                    End If
                    If IsDate(x.SecondText) And IsDate(y.SecondText) Then
                        Return DateTime.Parse(y.SecondText).CompareTo(DateTime.Parse(x.SecondText))
                    End If
                    Return y.SecondText.CompareTo(x.SecondText)
                Case 1
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.ThirdText) And IsNumeric(y.ThirdText) Then
                            Return Val(x.ThirdText).CompareTo(Val(y.ThirdText))
                        End If
                        If IsDate(x.ThirdText) And IsDate(y.ThirdText) Then
                            Return DateTime.Parse(x.ThirdText).CompareTo(DateTime.Parse(y.ThirdText))
                        End If
                        Return x.ThirdText.CompareTo(y.ThirdText)
                    End If
                    If IsNumeric(y.ThirdText) And IsNumeric(x.ThirdText) Then
                        Return Val(y.ThirdText).CompareTo(Val(x.ThirdText))
                    End If
                    If IsDate(y.ThirdText) And IsDate(x.ThirdText) Then
                        Return DateTime.Parse(y.ThirdText).CompareTo(DateTime.Parse(x.ThirdText))
                    End If
                    Return y.ThirdText.CompareTo(x.ThirdText)
                Case 2
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.FourthText) And IsNumeric(y.FourthText) Then
                            Return Val(x.FourthText).CompareTo(Val(y.FourthText))
                        End If
                        If IsDate(x.FourthText) And IsDate(y.FourthText) Then
                            Return DateTime.Parse(x.FourthText).CompareTo(DateTime.Parse(y.FourthText))
                        End If
                        Return x.FourthText.CompareTo(y.FourthText)
                    End If
                    If IsNumeric(y.FourthText) And IsNumeric(x.FourthText) Then
                        Return Val(y.FourthText).CompareTo(Val(x.FourthText))
                    End If
                    If IsDate(y.FourthText) And IsDate(x.FourthText) Then
                        Return DateTime.Parse(y.FourthText).CompareTo(DateTime.Parse(x.FourthText))
                    End If
                    Return y.FourthText.CompareTo(x.FourthText)
                ' Column 3 reads FifthText, the first field SentRow has beyond the four it shares
                ' with ScheduleRow and InboxRow.
                Case 3
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.FifthText) And IsNumeric(y.FifthText) Then
                            Return Val(x.FifthText).CompareTo(Val(y.FifthText))
                        End If
                        If IsDate(x.FifthText) And IsDate(y.FifthText) Then
                            Return DateTime.Parse(x.FifthText).CompareTo(DateTime.Parse(y.FifthText))
                        End If
                        Return x.FifthText.CompareTo(y.FifthText)
                    End If
                    If IsNumeric(y.FifthText) And IsNumeric(x.FifthText) Then
                        Return Val(y.FifthText).CompareTo(Val(x.FifthText))
                    End If
                    If IsDate(y.FifthText) And IsDate(x.FifthText) Then
                        Return DateTime.Parse(y.FifthText).CompareTo(DateTime.Parse(x.FifthText))
                    End If
                    Return y.FifthText.CompareTo(x.FifthText)
                ' Column 4 reads SixthText, applying the same number, date and text tests in the
                ' same order.
                Case 4
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.SixthText) And IsNumeric(y.SixthText) Then
                            Return Val(x.SixthText).CompareTo(Val(y.SixthText))
                        End If
                        If IsDate(x.SixthText) And IsDate(y.SixthText) Then
                            Return DateTime.Parse(x.SixthText).CompareTo(DateTime.Parse(y.SixthText))
                        End If
                        Return x.SixthText.CompareTo(y.SixthText)
                    End If
                    If IsNumeric(y.SixthText) And IsNumeric(x.SixthText) Then
                        Return Val(y.SixthText).CompareTo(Val(x.SixthText))
                    End If
                    If IsDate(y.SixthText) And IsDate(x.SixthText) Then
                        Return DateTime.Parse(y.SixthText).CompareTo(DateTime.Parse(x.SixthText))
                    End If
                    Return y.SixthText.CompareTo(x.SixthText)
                ' Column 5 reads SeventhText. The descending branch still swaps the operands
                ' instead of negating the result.
                Case 5
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.SeventhText) And IsNumeric(y.SeventhText) Then
                            Return Val(x.SeventhText).CompareTo(Val(y.SeventhText))
                        End If
                        If IsDate(x.SeventhText) And IsDate(y.SeventhText) Then
                            Return DateTime.Parse(x.SeventhText).CompareTo(DateTime.Parse(y.SeventhText))
                        End If
                        Return x.SeventhText.CompareTo(y.SeventhText)
                    End If
                    If IsNumeric(y.SeventhText) And IsNumeric(x.SeventhText) Then
                        Return Val(y.SeventhText).CompareTo(Val(x.SeventhText))
                    End If
                    If IsDate(y.SeventhText) And IsDate(x.SeventhText) Then
                        Return DateTime.Parse(y.SeventhText).CompareTo(DateTime.Parse(x.SeventhText))
                    End If
                    Return y.SeventhText.CompareTo(x.SeventhText)
                ' Column 6 reads EighthText.
                Case 6
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.EighthText) And IsNumeric(y.EighthText) Then
                            Return Val(x.EighthText).CompareTo(Val(y.EighthText))
                        End If
                        If IsDate(x.EighthText) And IsDate(y.EighthText) Then
                            Return DateTime.Parse(x.EighthText).CompareTo(DateTime.Parse(y.EighthText))
                        End If
                        Return x.EighthText.CompareTo(y.EighthText)
                    End If
                    If IsNumeric(y.EighthText) And IsNumeric(x.EighthText) Then
                        Return Val(y.EighthText).CompareTo(Val(x.EighthText))
                    End If
                    If IsDate(y.EighthText) And IsDate(x.EighthText) Then
                        Return DateTime.Parse(y.EighthText).CompareTo(DateTime.Parse(x.EighthText))
                    End If
                    Return y.EighthText.CompareTo(x.EighthText)
                ' Column 7 reads NinthText.
                Case 7
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.NinthText) And IsNumeric(y.NinthText) Then
                            Return Val(x.NinthText).CompareTo(Val(y.NinthText))
                        End If
                        If IsDate(x.NinthText) And IsDate(y.NinthText) Then
                            Return DateTime.Parse(x.NinthText).CompareTo(DateTime.Parse(y.NinthText))
                        End If
                        Return x.NinthText.CompareTo(y.NinthText)
                    End If
                    If IsNumeric(y.NinthText) And IsNumeric(x.NinthText) Then
                        Return Val(y.NinthText).CompareTo(Val(x.NinthText))
                    End If
                    If IsDate(y.NinthText) And IsDate(x.NinthText) Then
                        Return DateTime.Parse(y.NinthText).CompareTo(DateTime.Parse(x.NinthText))
                    End If
                    Return y.NinthText.CompareTo(x.NinthText)
                ' Column 8 reads TenthText, the last field. No column index reaches FirstText.
                Case 8
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(x.TenthText) And IsNumeric(y.TenthText) Then
                            Return Val(x.TenthText).CompareTo(Val(y.TenthText))
                        End If
                        If IsDate(x.TenthText) And IsDate(y.TenthText) Then
                            Return DateTime.Parse(x.TenthText).CompareTo(DateTime.Parse(y.TenthText))
                        End If
                        Return x.TenthText.CompareTo(y.TenthText)
                    End If
                    If IsNumeric(y.TenthText) And IsNumeric(x.TenthText) Then
                        Return Val(y.TenthText).CompareTo(Val(x.TenthText))
                    End If
                    If IsDate(y.TenthText) And IsDate(x.TenthText) Then
                        Return DateTime.Parse(y.TenthText).CompareTo(DateTime.Parse(x.TenthText))
                    End If
                    Return y.TenthText.CompareTo(x.TenthText)
                Case Else
                    ' Indexes outside 0 to 8 return 0, and every pair compares equal.
                    Return 0
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Ten text fields. SecondText to TenthText match SentRowComparer columns 0 to 8; a Nothing field
    ''' throws once the text comparison reaches it on the left-hand side.
    ''' </summary>
    Public Structure SentRow
        ''' <summary>
        ''' SentRowComparer never reads FirstText, so a value stored here has no effect on row
        ''' order.
        ''' </summary>
        Public FirstText As String
        Public SecondText As String
        Public ThirdText As String
        Public FourthText As String
        Public FifthText As String
        Public SixthText As String
        Public SeventhText As String
        Public EighthText As String
        Public NinthText As String
        Public TenthText As String

        ''' <summary>
        ''' Assigns the ten arguments to the ten fields in order with no checks. An argument passed
        ''' as Nothing stays Nothing until a text comparison reaches it.
        ''' </summary>
        Public Sub New(ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String, ByVal fifth As String, ByVal sixth As String, ByVal seventh As String, ByVal eighth As String, ByVal ninth As String, ByVal tenth As String)
            FirstText = first
            SecondText = second
            ThirdText = third
            FourthText = fourth
            FifthText = fifth
            SixthText = sixth
            SeventhText = seventh
            EighthText = eighth
            NinthText = ninth
            TenthText = tenth
        End Sub
    End Structure
#End Region

#Region "Inbox"
    Partial Public NotInheritable Class UnsentRowComparer
        Implements IComparer(Of UnsentRow)

        ''' <summary>
        ''' Same pair of fields as the other comparers: the column index is ReadOnly and fixed at
        ''' construction, while the sort order is an ordinary field.
        ''' </summary>
        Private _sortOrder As SortOrder
        Private ReadOnly _columnIndex As Integer

        ''' <summary>
        ''' Stores the column index and order exactly as given, with no range check on the index.
        ''' </summary>
        Public Sub New(ByVal columnIndex As Integer, ByVal order As SortOrder)
            _columnIndex = columnIndex
            _sortOrder = order
        End Sub
    End Class
#End Region
End Class
