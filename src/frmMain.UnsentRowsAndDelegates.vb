' Orders message rows, held as strings, by one chosen column. UnsentRow stores nine text fields;
' UnsentRowComparer reads _columnIndex to pick one (0 Timestamp through 7 Detail; Key is never
' compared and other indexes yield 0) and _sortOrder for direction. Values compare as numbers when
' both pass IsNumeric, else as dates when both pass IsDate, else as culture-sensitive text via
' CompareTo on the first operand, which therefore must not be Nothing. Descending swaps operands,
' so "9" sorts before "10" ascending and after it descending. Delegate types for status-strip,
' progress, list-view and completion calls are also declared.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Column Sorter"

    ''' <summary>
    ''' One message row held as display strings. Every sortable field is text, so UnsentRowComparer
    ''' decides on each comparison whether to order it as a number, a date or text.
    ''' </summary>
    Public Structure UnsentRow
        Public Key As String
        Public Timestamp As String
        Public Sender As String
        Public Recipient As String
        Public Body As String
        Public Status As String
        Public Direction As String
        Public Reference As String
        Public Detail As String

        Public Sub New(ByVal keyValue As String, _
                       ByVal timestampValue As String, _
                       ByVal senderValue As String, _
                       ByVal recipientValue As String, _
                       ByVal bodyValue As String, _
                       ByVal statusValue As String, _
                       ByVal directionValue As String, _
                       ByVal referenceValue As String, _
                       ByVal detailValue As String)

            Key = keyValue
            Timestamp = timestampValue
            Sender = senderValue
            Recipient = recipientValue
            Body = bodyValue
            Status = statusValue
            Direction = directionValue
            Reference = referenceValue
            Detail = detailValue
        End Sub

    End Structure

    Partial Public NotInheritable Class UnsentRowComparer
        Implements IComparer(Of UnsentRow)

        Public Function Compare(ByVal x As UnsentRow, ByVal y As UnsentRow) As Integer Implements IComparer(Of UnsentRow).Compare
            Dim returnVal As Integer = 0
            Select Case _columnIndex
                Case 0
                    If _sortOrder = Windows.Forms.SortOrder.Ascending Then
                        If IsNumeric(x.Timestamp) And IsNumeric(y.Timestamp) Then
                            returnVal = Val(x.Timestamp).CompareTo(Val(y.Timestamp))
                        ElseIf IsDate(x.Timestamp) And IsDate(y.Timestamp) Then
                            returnVal = Date.Parse(x.Timestamp).CompareTo(Date.Parse(y.Timestamp))
                        Else
                            returnVal = x.Timestamp.CompareTo(y.Timestamp)
                        End If
                    Else
                        If IsNumeric(x.Timestamp) And IsNumeric(y.Timestamp) Then
                            returnVal = Val(y.Timestamp).CompareTo(Val(x.Timestamp))
                        ElseIf IsDate(x.Timestamp) And IsDate(y.Timestamp) Then
                            returnVal = Date.Parse(y.Timestamp).CompareTo(Date.Parse(x.Timestamp))
                        Else
                            returnVal = y.Timestamp.CompareTo(x.Timestamp)
                        End If
                    End If
                Case 1
                    If _sortOrder = Windows.Forms.SortOrder.Ascending Then
                        If IsNumeric(x.Sender) And IsNumeric(y.Sender) Then
                            returnVal = Val(x.Sender).CompareTo(Val(y.Sender))
                        ElseIf IsDate(x.Sender) And IsDate(y.Sender) Then
                            returnVal = Date.Parse(x.Sender).CompareTo(Date.Parse(y.Sender))
                        Else
                            returnVal = x.Sender.CompareTo(y.Sender)
                        End If
                    Else
                        If IsNumeric(y.Sender) And IsNumeric(x.Sender) Then
                            returnVal = Val(y.Sender).CompareTo(Val(x.Sender))
                        ElseIf IsDate(y.Sender) And IsDate(x.Sender) Then
                            returnVal = Date.Parse(y.Sender).CompareTo(Date.Parse(x.Sender))
                        Else
                            returnVal = y.Sender.CompareTo(x.Sender)
                        End If
                    End If
                Case 2
                    If _sortOrder = Windows.Forms.SortOrder.Ascending Then
                        If IsNumeric(x.Recipient) And IsNumeric(y.Recipient) Then
                            returnVal = Val(x.Recipient).CompareTo(Val(y.Recipient))
                        ElseIf IsDate(x.Recipient) And IsDate(y.Recipient) Then
                            returnVal = Date.Parse(x.Recipient).CompareTo(Date.Parse(y.Recipient))
                        Else
                            returnVal = x.Recipient.CompareTo(y.Recipient)
                        End If
                    Else
                        If IsNumeric(y.Recipient) And IsNumeric(x.Recipient) Then
                            returnVal = Val(y.Recipient).CompareTo(Val(x.Recipient))
                        ElseIf IsDate(y.Recipient) And IsDate(x.Recipient) Then
                            returnVal = Date.Parse(y.Recipient).CompareTo(Date.Parse(x.Recipient))
                        Else
                            returnVal = y.Recipient.CompareTo(x.Recipient)
                        End If
                    End If
                Case 3
                    If _sortOrder = Windows.Forms.SortOrder.Ascending Then
                        If IsNumeric(x.Body) And IsNumeric(y.Body) Then
                            returnVal = Val(x.Body).CompareTo(Val(y.Body))
                        ElseIf IsDate(x.Body) And IsDate(y.Body) Then
                            returnVal = Date.Parse(x.Body).CompareTo(Date.Parse(y.Body))
                        Else
                            returnVal = x.Body.CompareTo(y.Body)
                        End If
                    Else
                        If IsNumeric(y.Body) And IsNumeric(x.Body) Then
                            returnVal = Val(y.Body).CompareTo(Val(x.Body))
                        ElseIf IsDate(y.Body) And IsDate(x.Body) Then
                            returnVal = Date.Parse(y.Body).CompareTo(Date.Parse(x.Body))
                        Else
                            returnVal = y.Body.CompareTo(x.Body)
                        End If
                    End If
                Case 4
                    If _sortOrder = Windows.Forms.SortOrder.Ascending Then
                        If IsNumeric(x.Status) And IsNumeric(y.Status) Then
                            returnVal = Val(x.Status).CompareTo(Val(y.Status))
                        ElseIf IsDate(x.Status) And IsDate(y.Status) Then
                            returnVal = Date.Parse(x.Status).CompareTo(Date.Parse(y.Status))
                        Else
                            returnVal = x.Status.CompareTo(y.Status)
                        End If
                    Else
                        If IsNumeric(y.Status) And IsNumeric(x.Status) Then
                            returnVal = Val(y.Status).CompareTo(Val(x.Status))
                        ElseIf IsDate(y.Status) And IsDate(x.Status) Then
                            returnVal = Date.Parse(y.Status).CompareTo(Date.Parse(x.Status))
                        Else
                            returnVal = y.Status.CompareTo(x.Status)
                        End If
                    End If
                Case 5
                    If _sortOrder = Windows.Forms.SortOrder.Ascending Then
                        If IsNumeric(x.Direction) And IsNumeric(y.Direction) Then
                            returnVal = Val(x.Direction).CompareTo(Val(y.Direction))
                        ElseIf IsDate(x.Direction) And IsDate(y.Direction) Then
                            returnVal = Date.Parse(x.Direction).CompareTo(Date.Parse(y.Direction))
                        Else
                            returnVal = x.Direction.CompareTo(y.Direction)
                        End If
                    Else
                        If IsNumeric(y.Direction) And IsNumeric(x.Direction) Then
                            returnVal = Val(y.Direction).CompareTo(Val(x.Direction))
                        ElseIf IsDate(y.Direction) And IsDate(x.Direction) Then
                            returnVal = Date.Parse(y.Direction).CompareTo(Date.Parse(x.Direction))
                        Else
                            returnVal = y.Direction.CompareTo(x.Direction)
                        End If
                    End If
                Case 6
                    If _sortOrder = Windows.Forms.SortOrder.Ascending Then
                        If IsNumeric(x.Reference) And IsNumeric(y.Reference) Then
                            returnVal = Val(x.Reference).CompareTo(Val(y.Reference))
                        ElseIf IsDate(x.Reference) And IsDate(y.Reference) Then
                            returnVal = Date.Parse(x.Reference).CompareTo(Date.Parse(y.Reference))
                        Else
                            returnVal = x.Reference.CompareTo(y.Reference)
                        End If
                    Else
                        If IsNumeric(y.Reference) And IsNumeric(x.Reference) Then
                            returnVal = Val(y.Reference).CompareTo(Val(x.Reference))
                        ElseIf IsDate(y.Reference) And IsDate(x.Reference) Then
                            returnVal = Date.Parse(y.Reference).CompareTo(Date.Parse(x.Reference))
                        Else
                            returnVal = y.Reference.CompareTo(x.Reference)
                        End If
                    End If
                Case 7
                    If _sortOrder = Windows.Forms.SortOrder.Ascending Then
                        If IsNumeric(x.Detail) And IsNumeric(y.Detail) Then
                            returnVal = Val(x.Detail).CompareTo(Val(y.Detail))
                        ElseIf IsDate(x.Detail) And IsDate(y.Detail) Then
                            returnVal = Date.Parse(x.Detail).CompareTo(Date.Parse(y.Detail))
                        Else
                            returnVal = x.Detail.CompareTo(y.Detail)
                        End If
                    Else
                        If IsNumeric(y.Detail) And IsNumeric(x.Detail) Then
                            returnVal = Val(y.Detail).CompareTo(Val(x.Detail))
                        ElseIf IsDate(y.Detail) And IsDate(x.Detail) Then
                            returnVal = Date.Parse(y.Detail).CompareTo(Date.Parse(x.Detail))
                        Else
                            returnVal = y.Detail.CompareTo(x.Detail)
                        End If
                    End If
            End Select
            Return returnVal
        End Function
    End Class

#End Region

    Private Delegate Sub StatusStripVisibleHandler(ByVal first As Boolean, ByVal second As Boolean)
    Private Delegate Sub ProgressRangeHandler(ByVal first As Integer, ByVal second As Integer)
    Private Delegate Sub ProgressValueHandler(ByVal value As Integer)
    Public Delegate Sub ReadMissCallCompleteHandler()
    Public Delegate Sub ReadPollSmsCompleteHandler()
    Public Delegate Sub ReadSmsCompleteHandler()
    Public Delegate Sub SendSmsCompleteHandler()
    Private Delegate Sub SetSubItemTextHandler(ByVal first As Integer, ByVal second As Integer, ByVal text As String)
    Private Delegate Sub ListViewAddItemHandler(ByVal text As String, ByVal index As Integer, ByVal firstSubItem As String, ByVal secondSubItem As String)
    Private Delegate Sub ActionHandler()

End Class
