' Keeps string-only row structures for contact, failed and group listings, and comparers that
' order them by one chosen column. Each comparer holds a column index and a SortOrder. Compare
' picks the field for that column and tries three rules in turn: numeric order when both values
' pass IsNumeric, date order when both pass IsDate, and otherwise culture-sensitive text order
' through String.CompareTo. Descending order swaps the two operands instead of negating the
' result, so every branch still returns the sign of a single CompareTo call. An instance has no
' mutable sort state beyond its two fields, so one comparer can serve a whole sort.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Partial Public NotInheritable Class ContactRowComparer
        Implements IComparer(Of ContactRow)
        ''' <summary>
        ''' Columns 0 to 6 read Sender, Received, Body, Status, Index, Service and Tag. GroupID is
        ''' never a sort key, so rows that differ only in GroupID compare equal.
        ''' </summary>
        Public Function Compare(first As ContactRow, second As ContactRow) As Integer Implements IComparer(Of ContactRow).Compare
            ' This dispatch and the IsNumeric/IsDate parsing run again on every comparison. A sort
            ' of n rows therefore re-parses each value many times rather than once per row.
            Select Case _columnIndex
                ' Column 0 sorts on Sender, which holds the constructor's second argument.
                Case 0
                    ' Only SortOrder.Ascending takes this branch. SortOrder.None and Descending
                    ' both fall to the descending Else, so an unset order sorts descending.
                    If _sortOrder = SortOrder.Ascending Then
                        ' The numeric path needs both operands to pass IsNumeric. Example: "9" and
                        ' "10" give 9 against 10 and return -1, while plain text order would put
                        ' "10" first.
                        If IsNumeric(first.Sender) And IsNumeric(second.Sender) Then
                            ' Val returns a Double, so the comparison is numeric. "007" and "7"
                            ' both become 7 and return 0 even though their text differs.
                            Return Val(first.Sender).CompareTo(Val(second.Sender))
                        ElseIf IsDate(first.Sender) And IsDate(second.Sender) Then
                            ' Reached only when at least one side is not numeric and both sides
                            ' pass IsDate. Example: "9:05" and "12:30" fail IsNumeric but parse as
                            ' times, so 9:05 sorts first, though text order would put "12:30"
                            ' first.
                            Return DateTime.Parse(first.Sender).CompareTo(DateTime.Parse(second.Sender))
                        Else
                            ' Fallback for mixed or plain text, such as "5" against "abc".
                            ' IsNumeric and IsDate both return False for Nothing, so a Nothing
                            ' Sender always lands here, and calling CompareTo on first.Sender then
                            ' needs that field to be set.
                            Return first.Sender.CompareTo(second.Sender)
                        End If
                    Else
                        ' Uses the same tests as the ascending branch; And evaluates both calls,
                        ' so the operand order inside the test does not matter.
                        If IsNumeric(first.Sender) And IsNumeric(second.Sender) Then
                            ' The swapped operands make "9" against "10" return 1, so "10" comes
                            ' out ahead.
                            Return Val(second.Sender).CompareTo(Val(first.Sender))
                        ElseIf IsDate(first.Sender) And IsDate(second.Sender) Then
                            ' The swap reverses chronology too: the later time or date sorts
                            ' first.
                            Return DateTime.Parse(second.Sender).CompareTo(DateTime.Parse(first.Sender))
                        Else
                            ' With the operands swapped, second.Sender is now the receiver of
                            ' CompareTo. A Nothing value in the second row's field matters here,
                            ' and a Nothing passed as the argument sorts as smallest.
                            Return second.Sender.CompareTo(first.Sender)
                        End If
                    End If
                ' Column 1 sorts on Received, the constructor's third argument. Its descending
                ' tests list second before first, which gives the same result as column 0's order
                ' because And is symmetric.
                Case 1
                    If _sortOrder = SortOrder.Ascending Then
                        ' An empty string fails both IsNumeric and IsDate. So "" against "3" drops
                        ' to text order, where "" sorts first when ascending.
                        If IsNumeric(first.Received) And IsNumeric(second.Received) Then
                            Return Val(first.Received).CompareTo(Val(second.Received))
                        ElseIf IsDate(first.Received) And IsDate(second.Received) Then
                            Return DateTime.Parse(first.Received).CompareTo(DateTime.Parse(second.Received))
                        Else
                            Return first.Received.CompareTo(second.Received)
                        End If
                    Else
                        ' Descending for Received keeps the number, date, text precedence. Only
                        ' the operand order in each CompareTo is reversed.
                        If IsNumeric(second.Received) And IsNumeric(first.Received) Then
                            Return Val(second.Received).CompareTo(Val(first.Received))
                        ElseIf IsDate(second.Received) And IsDate(first.Received) Then
                            Return DateTime.Parse(second.Received).CompareTo(DateTime.Parse(first.Received))
                        Else
                            Return second.Received.CompareTo(first.Received)
                        End If
                    End If
                ' Column 2 sorts on Body, the constructor's fourth argument.
                Case 2
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Body) And IsNumeric(second.Body) Then
                            Return Val(first.Body).CompareTo(Val(second.Body))
                        ElseIf IsDate(first.Body) And IsDate(second.Body) Then
                            Return DateTime.Parse(first.Body).CompareTo(DateTime.Parse(second.Body))
                        Else
                            ' Text order here is culture-sensitive, not ordinal. Case and accents
                            ' are weighed by the current culture rather than by raw character
                            ' codes.
                            Return first.Body.CompareTo(second.Body)
                        End If
                    Else
                        If IsNumeric(second.Body) And IsNumeric(first.Body) Then
                            Return Val(second.Body).CompareTo(Val(first.Body))
                        ElseIf IsDate(second.Body) And IsDate(first.Body) Then
                            Return DateTime.Parse(second.Body).CompareTo(DateTime.Parse(first.Body))
                        Else
                            Return second.Body.CompareTo(first.Body)
                        End If
                    End If
                ' Column 3 sorts on Status, which is filled from the constructor's fifth argument.
                Case 3
                    If _sortOrder = SortOrder.Ascending Then
                        ' A value that passes IsNumeric is never tried as a date. So two all-digit
                        ' strings are always ordered by magnitude, even if they could be read as
                        ' dates.
                        If IsNumeric(first.Status) And IsNumeric(second.Status) Then
                            Return Val(first.Status).CompareTo(Val(second.Status))
                        ElseIf IsDate(first.Status) And IsDate(second.Status) Then
                            Return DateTime.Parse(first.Status).CompareTo(DateTime.Parse(second.Status))
                        Else
                            Return first.Status.CompareTo(second.Status)
                        End If
                    Else
                        If IsNumeric(second.Status) And IsNumeric(first.Status) Then
                            Return Val(second.Status).CompareTo(Val(first.Status))
                        ElseIf IsDate(second.Status) And IsDate(first.Status) Then
                            Return DateTime.Parse(second.Status).CompareTo(DateTime.Parse(first.Status))
                        Else
                            Return second.Status.CompareTo(first.Status)
                        End If
                    End If
                ' Column 4 sorts on Index, which is filled from the constructor's sixth argument.
                ' Like every field it is a String, so it is ordered numerically only when both
                ' rows hold numeric text.
                Case 4
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Index) And IsNumeric(second.Index) Then
                            Return Val(first.Index).CompareTo(Val(second.Index))
                        ElseIf IsDate(first.Index) And IsDate(second.Index) Then
                            Return DateTime.Parse(first.Index).CompareTo(DateTime.Parse(second.Index))
                        Else
                            Return first.Index.CompareTo(second.Index)
                        End If
                    Else
                        If IsNumeric(second.Index) And IsNumeric(first.Index) Then
                            Return Val(second.Index).CompareTo(Val(first.Index))
                        ElseIf IsDate(second.Index) And IsDate(first.Index) Then
                            Return DateTime.Parse(second.Index).CompareTo(DateTime.Parse(first.Index))
                        Else
                            Return second.Index.CompareTo(first.Index)
                        End If
                    End If
                ' Column 5 sorts on Service, the constructor's seventh argument.
                Case 5
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Service) And IsNumeric(second.Service) Then
                            Return Val(first.Service).CompareTo(Val(second.Service))
                        ElseIf IsDate(first.Service) And IsDate(second.Service) Then
                            Return DateTime.Parse(first.Service).CompareTo(DateTime.Parse(second.Service))
                        Else
                            ' If one row holds a number and the other holds text, the number is
                            ' compared as text too, so "10" and "abc" follow culture text order.
                            Return first.Service.CompareTo(second.Service)
                        End If
                    Else
                        If IsNumeric(second.Service) And IsNumeric(first.Service) Then
                            Return Val(second.Service).CompareTo(Val(first.Service))
                        ElseIf IsDate(second.Service) And IsDate(first.Service) Then
                            Return DateTime.Parse(second.Service).CompareTo(DateTime.Parse(first.Service))
                        Else
                            Return second.Service.CompareTo(first.Service)
                        End If
                    End If
                ' Column 6 sorts on Tag, filled from the constructor's eighth argument. When both
                ' values parse as dates, the date branch orders them chronologically.
                Case 6
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Tag) And IsNumeric(second.Tag) Then
                            Return Val(first.Tag).CompareTo(Val(second.Tag))
                        ElseIf IsDate(first.Tag) And IsDate(second.Tag) Then
                            Return DateTime.Parse(first.Tag).CompareTo(DateTime.Parse(second.Tag))
                        Else
                            Return first.Tag.CompareTo(second.Tag)
                        End If
                    Else
                        If IsNumeric(second.Tag) And IsNumeric(first.Tag) Then
                            Return Val(second.Tag).CompareTo(Val(first.Tag))
                        ElseIf IsDate(second.Tag) And IsDate(first.Tag) Then
                            Return DateTime.Parse(second.Tag).CompareTo(DateTime.Parse(first.Tag))
                        Else
                            Return second.Tag.CompareTo(first.Tag)
                        End If
                    End If
                ' Column 7 and above, and any negative index, return 0 for every pair, so this
                ' comparer contributes no ordering for them.
                Case Else
                    Return 0
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Dim inside a Structure declares public fields. Because ContactRow is a value type, each
    ''' assignment or ByVal pass copies all eight strings' references.
    ''' </summary>
    Public Structure ContactRow

        ''' <summary>
        ''' Set by the constructor, but no Case in ContactRowComparer reads it.
        ''' </summary>
        Dim GroupID As String
        Dim Sender As String
        Dim Received As String
        Dim Body As String
        Dim Status As String
        Dim Index As String
        Dim Service As String
        Dim Tag As String

        ''' <summary>
        ''' The constructor assigns by position: arguments one to eight go to GroupID, Sender,
        ''' Received, Body, Status, Index, Service and Tag in that order. A caller must follow field
        ''' order, not the parameter names.
        ''' </summary>
        Public Sub New(ByVal vb_g As String, ByVal vb_sms_number As String, ByVal vb_name As String, _
                       ByVal vb_msg As String, ByVal vb_device_index As String, ByVal vb_status As String, _
                       ByVal vb_received_from As String, ByVal vb_sent_datetime As String)
            GroupID = vb_g
            Sender = vb_sms_number
            Received = vb_name
            Body = vb_msg
            ' Status takes the fifth argument and Index takes the sixth, so the column 3 and
            ' column 4 sorts follow those positions.
            Status = vb_device_index
            Index = vb_status
            Service = vb_received_from
            Tag = vb_sent_datetime
        End Sub
    End Structure

    ''' <summary>
    ''' Sorts FailedRow values by columns 0 to 9, using the same number, date and text rules and
    ''' the same descending swap as ContactRowComparer. Column and direction are fixed when the
    ''' instance is created.
    ''' </summary>
    Public NotInheritable Class FailedRowComparer
        Implements IComparer(Of FailedRow)
        ''' <summary>
        ''' Only the constructor writes this field. Any value other than Ascending, SortOrder.None
        ''' included, selects the descending branches.
        ''' </summary>
        Private _sortOrder As SortOrder
        ''' <summary>
        ''' ReadOnly, so changing the sort column means building a new FailedRowComparer.
        ''' </summary>
        Private ReadOnly _columnIndex As Integer
        ''' <summary>
        ''' Neither argument is range-checked. A bad column only shows up as all pairs comparing
        ''' equal, and a bad order as descending output.
        ''' </summary>
        Public Sub New(column As Integer, order As SortOrder)
            _columnIndex = column
            _sortOrder = order
        End Sub
        ''' <summary>
        ''' Columns 0 to 9 map to Name, Number, Email, Group, Address, City, ZipCode, Note, Kind and
        ''' Extra.
        ''' </summary>
        Public Function Compare(first As FailedRow, second As FailedRow) As Integer Implements IComparer(Of FailedRow).Compare
            Select Case _columnIndex
                ' Column 0 sorts on Name, which holds the constructor's second argument.
                Case 0
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Name) And IsNumeric(second.Name) Then
                            Return Val(first.Name).CompareTo(Val(second.Name))
                        ElseIf IsDate(first.Name) And IsDate(second.Name) Then
                            Return DateTime.Parse(first.Name).CompareTo(DateTime.Parse(second.Name))
                        Else
                            Return first.Name.CompareTo(second.Name)
                        End If
                    Else
                        ' The descending tests keep first before second, as in ascending, and swap
                        ' operands only inside the CompareTo calls.
                        If IsNumeric(first.Name) And IsNumeric(second.Name) Then
                            Return Val(second.Name).CompareTo(Val(first.Name))
                        ElseIf IsDate(first.Name) And IsDate(second.Name) Then
                            Return DateTime.Parse(second.Name).CompareTo(DateTime.Parse(first.Name))
                        Else
                            Return second.Name.CompareTo(first.Name)
                        End If
                    End If
                ' Column 1 sorts on Number, the third constructor argument.
                Case 1
                    If _sortOrder = SortOrder.Ascending Then
                        ' Example: "020" and "20" both pass IsNumeric, Val reads both as 20, and
                        ' the pair returns 0, so the sort may place them in either order.
                        If IsNumeric(first.Number) And IsNumeric(second.Number) Then
                            Return Val(first.Number).CompareTo(Val(second.Number))
                        ElseIf IsDate(first.Number) And IsDate(second.Number) Then
                            Return DateTime.Parse(first.Number).CompareTo(DateTime.Parse(second.Number))
                        Else
                            Return first.Number.CompareTo(second.Number)
                        End If
                    Else
                        If IsNumeric(second.Number) And IsNumeric(first.Number) Then
                            Return Val(second.Number).CompareTo(Val(first.Number))
                        ElseIf IsDate(second.Number) And IsDate(first.Number) Then
                            Return DateTime.Parse(second.Number).CompareTo(DateTime.Parse(first.Number))
                        Else
                            Return second.Number.CompareTo(first.Number)
                        End If
                    End If
                ' Column 2 sorts on Email, the fourth constructor argument.
                Case 2
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Email) And IsNumeric(second.Email) Then
                            Return Val(first.Email).CompareTo(Val(second.Email))
                        ElseIf IsDate(first.Email) And IsDate(second.Email) Then
                            Return DateTime.Parse(first.Email).CompareTo(DateTime.Parse(second.Email))
                        Else
                            ' As in every text fallback, the receiver first.Email must be set,
                            ' while a Nothing argument simply sorts lowest.
                            Return first.Email.CompareTo(second.Email)
                        End If
                    Else
                        If IsNumeric(second.Email) And IsNumeric(first.Email) Then
                            Return Val(second.Email).CompareTo(Val(first.Email))
                        ElseIf IsDate(second.Email) And IsDate(first.Email) Then
                            Return DateTime.Parse(second.Email).CompareTo(DateTime.Parse(first.Email))
                        Else
                            Return second.Email.CompareTo(first.Email)
                        End If
                    End If
                ' Column 3 sorts on Group, the fifth constructor argument.
                Case 3
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Group) And IsNumeric(second.Group) Then
                            Return Val(first.Group).CompareTo(Val(second.Group))
                        ElseIf IsDate(first.Group) And IsDate(second.Group) Then
                            Return DateTime.Parse(first.Group).CompareTo(DateTime.Parse(second.Group))
                        Else
                            Return first.Group.CompareTo(second.Group)
                        End If
                    Else
                        If IsNumeric(second.Group) And IsNumeric(first.Group) Then
                            Return Val(second.Group).CompareTo(Val(first.Group))
                        ElseIf IsDate(second.Group) And IsDate(first.Group) Then
                            Return DateTime.Parse(second.Group).CompareTo(DateTime.Parse(first.Group))
                        Else
                            Return second.Group.CompareTo(first.Group)
                        End If
                    End If
                ' Column 4 sorts on Address, the sixth constructor argument.
                Case 4
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Address) And IsNumeric(second.Address) Then
                            Return Val(first.Address).CompareTo(Val(second.Address))
                        ElseIf IsDate(first.Address) And IsDate(second.Address) Then
                            Return DateTime.Parse(first.Address).CompareTo(DateTime.Parse(second.Address))
                        Else
                            Return first.Address.CompareTo(second.Address)
                        End If
                    Else
                        If IsNumeric(second.Address) And IsNumeric(first.Address) Then
                            Return Val(second.Address).CompareTo(Val(first.Address))
                        ElseIf IsDate(second.Address) And IsDate(first.Address) Then
                            Return DateTime.Parse(second.Address).CompareTo(DateTime.Parse(first.Address))
                        Else
                            Return second.Address.CompareTo(first.Address)
                        End If
                    End If
                ' Column 5 sorts on City, the seventh constructor argument.
                Case 5
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.City) And IsNumeric(second.City) Then
                            Return Val(first.City).CompareTo(Val(second.City))
                        ElseIf IsDate(first.City) And IsDate(second.City) Then
                            Return DateTime.Parse(first.City).CompareTo(DateTime.Parse(second.City))
                        Else
                            Return first.City.CompareTo(second.City)
                        End If
                    Else
                        If IsNumeric(second.City) And IsNumeric(first.City) Then
                            Return Val(second.City).CompareTo(Val(first.City))
                        ElseIf IsDate(second.City) And IsDate(first.City) Then
                            Return DateTime.Parse(second.City).CompareTo(DateTime.Parse(first.City))
                        Else
                            Return second.City.CompareTo(first.City)
                        End If
                    End If
                ' Column 6 sorts on ZipCode, the eighth constructor argument. All-digit values go
                ' through Val, so leading zeros do not affect the order.
                Case 6
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.ZipCode) And IsNumeric(second.ZipCode) Then
                            Return Val(first.ZipCode).CompareTo(Val(second.ZipCode))
                        ElseIf IsDate(first.ZipCode) And IsDate(second.ZipCode) Then
                            Return DateTime.Parse(first.ZipCode).CompareTo(DateTime.Parse(second.ZipCode))
                        Else
                            Return first.ZipCode.CompareTo(second.ZipCode)
                        End If
                    Else
                        If IsNumeric(second.ZipCode) And IsNumeric(first.ZipCode) Then
                            Return Val(second.ZipCode).CompareTo(Val(first.ZipCode))
                        ElseIf IsDate(second.ZipCode) And IsDate(first.ZipCode) Then
                            Return DateTime.Parse(second.ZipCode).CompareTo(DateTime.Parse(first.ZipCode))
                        Else
                            Return second.ZipCode.CompareTo(first.ZipCode)
                        End If
                    End If
                ' Column 7 sorts on Note, the ninth constructor argument.
                Case 7
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Note) And IsNumeric(second.Note) Then
                            Return Val(first.Note).CompareTo(Val(second.Note))
                        ElseIf IsDate(first.Note) And IsDate(second.Note) Then
                            Return DateTime.Parse(first.Note).CompareTo(DateTime.Parse(second.Note))
                        Else
                            Return first.Note.CompareTo(second.Note)
                        End If
                    Else
                        If IsNumeric(second.Note) And IsNumeric(first.Note) Then
                            Return Val(second.Note).CompareTo(Val(first.Note))
                        ElseIf IsDate(second.Note) And IsDate(first.Note) Then
                            Return DateTime.Parse(second.Note).CompareTo(DateTime.Parse(first.Note))
                        Else
                            Return second.Note.CompareTo(first.Note)
                        End If
                    End If
                ' Column 8 sorts on Kind, the tenth constructor argument. Values that both parse
                ' as dates are ordered by the date branch below.
                Case 8
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Kind) And IsNumeric(second.Kind) Then
                            Return Val(first.Kind).CompareTo(Val(second.Kind))
                        ElseIf IsDate(first.Kind) And IsDate(second.Kind) Then
                            Return DateTime.Parse(first.Kind).CompareTo(DateTime.Parse(second.Kind))
                        Else
                            Return first.Kind.CompareTo(second.Kind)
                        End If
                    Else
                        If IsNumeric(second.Kind) And IsNumeric(first.Kind) Then
                            Return Val(second.Kind).CompareTo(Val(first.Kind))
                        ElseIf IsDate(second.Kind) And IsDate(first.Kind) Then
                            Return DateTime.Parse(second.Kind).CompareTo(DateTime.Parse(first.Kind))
                        Else
                            Return second.Kind.CompareTo(first.Kind)
                        End If
                    End If
                ' Column 9 sorts on Extra, the eleventh and last constructor argument.
                Case 9
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.Extra) And IsNumeric(second.Extra) Then
                            Return Val(first.Extra).CompareTo(Val(second.Extra))
                        ElseIf IsDate(first.Extra) And IsDate(second.Extra) Then
                            Return DateTime.Parse(first.Extra).CompareTo(DateTime.Parse(second.Extra))
                        Else
                            Return first.Extra.CompareTo(second.Extra)
                        End If
                    Else
                        If IsNumeric(second.Extra) And IsNumeric(first.Extra) Then
                            Return Val(second.Extra).CompareTo(Val(first.Extra))
                        ElseIf IsDate(second.Extra) And IsDate(first.Extra) Then
                            Return DateTime.Parse(second.Extra).CompareTo(DateTime.Parse(first.Extra))
                        Else
                            Return second.Extra.CompareTo(first.Extra)
                        End If
                    End If
                ' Column 10 and above, and negative indexes, compare every pair as equal.
                Case Else
                    Return 0
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Eleven public String fields, copied as a unit whenever the structure is assigned.
    ''' </summary>
    Public Structure FailedRow

        ''' <summary>
        ''' Key is stored with the entry but FailedRowComparer never reads it.
        ''' </summary>
        Dim Key As String
        ''' <summary>
        ''' Name is the first field FailedRowComparer can sort on, as column 0.
        ''' </summary>
        Dim Name As String
        Dim Number As String
        Dim Email As String
        Dim Group As String
        Dim Address As String
        Dim City As String
        Dim ZipCode As String
        Dim Note As String
        Dim Kind As String
        Dim Extra As String

        ''' <summary>
        ''' Assigns by position: arguments one to eleven fill Key, Name, Number, Email, Group,
        ''' Address, City, ZipCode, Note, Kind and Extra in that order, whatever the parameter names
        ''' say.
        ''' </summary>
        Public Sub New(ByVal vb_tags As String, ByVal vb_sms_contact_number As String, ByVal vb_name As String, _
                       ByVal vb_message As String, ByVal vb_sms_device_ref As String, ByVal vb_sms_status As String, _
                       ByVal vb_sms_response As String, ByVal vb_sms_sent_using_sim_slot As String, ByVal vb_sms_parent_group_id As String, _
                       ByVal vb_sms_send_datetime As String, ByVal vb_sms_web_service_no As String)
            Key = vb_tags
            Name = vb_sms_contact_number
            Number = vb_name
            Email = vb_message
            Group = vb_sms_device_ref
            Address = vb_sms_status
            City = vb_sms_response
            ZipCode = vb_sms_sent_using_sim_slot
            Note = vb_sms_parent_group_id
            Kind = vb_sms_send_datetime
            Extra = vb_sms_web_service_no
        End Sub
    End Structure

    ''' <summary>
    ''' Sorts GroupRow values on column 0 (SecondText) or column 1 (ThirdText), using the same
    ''' number, date and text rules. Every other column compares equal.
    ''' </summary>
    Public NotInheritable Class GroupRowComparer
        Implements IComparer(Of GroupRow)
        ''' <summary>
        ''' Assigned only by the constructor; any value other than Ascending gives descending order.
        ''' </summary>
        Private _sortOrder As SortOrder
        ''' <summary>
        ''' Fixed per instance, so a different column needs a new comparer.
        ''' </summary>
        Private ReadOnly _columnIndex As Integer
        Public Sub New(column As Integer, order As SortOrder)
            _columnIndex = column
            _sortOrder = order
        End Sub
        ''' <summary>
        ''' Example with column 1 ascending and ThirdText values "20", "3" and "x": "3" against "20"
        ''' is numeric, giving 3 first, and either number against "x" is text, giving the order 3,
        ''' 20, x.
        ''' </summary>
        Public Function Compare(first As GroupRow, second As GroupRow) As Integer Implements IComparer(Of GroupRow).Compare
            Select Case _columnIndex
                Case 0
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.SecondText) And IsNumeric(second.SecondText) Then
                            Return Val(first.SecondText).CompareTo(Val(second.SecondText))
                        ElseIf IsDate(first.SecondText) And IsDate(second.SecondText) Then
                            Return DateTime.Parse(first.SecondText).CompareTo(DateTime.Parse(second.SecondText))
                        Else
                            Return first.SecondText.CompareTo(second.SecondText)
                        End If
                    Else
                        ' For SecondText the descending tests keep first before second. The
                        ' reversal comes only from the swapped CompareTo operands.
                        If IsNumeric(first.SecondText) And IsNumeric(second.SecondText) Then
                            Return Val(second.SecondText).CompareTo(Val(first.SecondText))
                        ElseIf IsDate(first.SecondText) And IsDate(second.SecondText) Then
                            Return DateTime.Parse(second.SecondText).CompareTo(DateTime.Parse(first.SecondText))
                        Else
                            Return second.SecondText.CompareTo(first.SecondText)
                        End If
                    End If
                Case 1
                    If _sortOrder = SortOrder.Ascending Then
                        If IsNumeric(first.ThirdText) And IsNumeric(second.ThirdText) Then
                            Return Val(first.ThirdText).CompareTo(Val(second.ThirdText))
                        ElseIf IsDate(first.ThirdText) And IsDate(second.ThirdText) Then
                            Return DateTime.Parse(first.ThirdText).CompareTo(DateTime.Parse(second.ThirdText))
                        Else
                            Return first.ThirdText.CompareTo(second.ThirdText)
                        End If
                    Else
                        ' Same precedence for ThirdText: numbers first, then dates, then culture
                        ' text, with the operands swapped for descending order.
                        If IsNumeric(second.ThirdText) And IsNumeric(first.ThirdText) Then
                            Return Val(second.ThirdText).CompareTo(Val(first.ThirdText))
                        ElseIf IsDate(second.ThirdText) And IsDate(first.ThirdText) Then
                            Return DateTime.Parse(second.ThirdText).CompareTo(DateTime.Parse(first.ThirdText))
                        Else
                            Return second.ThirdText.CompareTo(first.ThirdText)
                        End If
                    End If
                Case Else
                    Return 0
            End Select
        End Function
    End Class

    Partial Public NotInheritable Class ScheduleRowComparer
        Implements IComparer(Of ScheduleRow)
        ''' <summary>
        ''' Direction for this comparer, written only by the constructor below.
        ''' </summary>
        Private _sortOrder As SortOrder
        ''' <summary>
        ''' ReadOnly after construction, so sorting by another column means creating a new instance.
        ''' </summary>
        Private ReadOnly _columnIndex As Integer
        ''' <summary>
        ''' Stores both arguments as given, with no range or value check.
        ''' </summary>
        Public Sub New(column As Integer, order As SortOrder)
            _columnIndex = column
            _sortOrder = order
        End Sub
    End Class

End Class
