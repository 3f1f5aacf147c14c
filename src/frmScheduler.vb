' Shows a dialog where the user picks when a Send, Receive or Send Receive job runs: once on a
' date, daily, on chosen weekdays, or on one day of each month. The caller sets SetID and FullMode
' before the form loads. Load reads an existing entry through ScheduleService when the ID is above
' zero, and fills the controls from it. OK packs the choices into a ScheduleRecord kept as the
' pending entry, and for a one-off date it also sets ScheduleDate. The caller sees DialogResult.OK
' and can then read that entry with GetPendingEntry.
Imports System.Globalization

Public Class frmScheduler
    ''' <summary>
    ''' Zero means a new entry. Any other value makes OK build the record with this ID through
    ''' SaveScheduleNew, but Load only reads the store when the value is above zero.
    ''' </summary>
    Private mintID As Integer
    ''' <summary>
    ''' When False, TypeCombo lists only the first schedule type and the Receive and Send Receive
    ''' radios are disabled. Load forces it to False when the loaded entry has a non-empty
    ''' QueryLeft.
    ''' </summary>
    Private mblnFullMode As Boolean
    Private mstrQueryLeft As String
    Private mstrQueryRight As String
    Private mfrmParent As Form
    ''' <summary>
    ''' Stays Nothing until OK builds a record, so a cancelled dialog leaves it unset.
    ''' </summary>
    Private mobjSchedule As ScheduleRecord
    ''' <summary>
    ''' Assigned only for the one-off date type.
    ''' </summary>
    Private mdtScheduleDate As Date

    Public Sub New()
        ' The UI culture is set before InitializeComponent so that localized form resources load
        ' in that culture.
        Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)
        InitializeComponent()
        ' For right-to-left cultures, the shared message options are set here and later passed to
        ' MessageBox calls such as the one for an empty weekday choice.
        If System.Threading.Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft Then
            AppHelper.MessageOptions = MessageBoxOptions.RtlReading Or MessageBoxOptions.RightAlign
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
            DatePanel.SetRightToLeftLayout(True)
            MonthPanel.SetRightToLeftLayout(True)
            WeekPanel.SetRightToLeftLayout(True)
        Else
            ' Resets the shared options so that an earlier right-to-left setting does not carry
            ' over.
            AppHelper.MessageOptions = CType(0, MessageBoxOptions)
        End If
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    Private Sub OkBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkBtn.Click
        Dim strMode As String

        ' Any state other than Send or Receive falls through to "Send Receive".
        If SendRadio.Checked = True Then
            strMode = "Send"
        ElseIf ReceiveRadio.Checked = True Then
            strMode = "Receive"
        Else
            strMode = "Send Receive"
        End If

        ' The indexes 0 to 3 are also the schedule type codes saved in the record, and Load reads
        ' them back the same way.
        Select Case TypeCombo.SelectedIndex
            Case 0
                ' Date
                If mintID = 0 Then
                    ' The date is stored as whole days since 1970-01-01, so 1970-01-11 gives 10.
                    ' Formatting the time as "Short Time" and converting it back keeps only hours
                    ' and minutes. After saving, ScheduleDate joins the picker date with the
                    ' picker time.
                    SaveSchedule(strMode, 0, CDate(Format(TimePicker.Value, "Short Time")), DateDiff(DateInterval.Day, New DateTime(1970, 1, 1), DatePicker.Value), String.Empty, 0)
                Else
                    SaveScheduleNew(strMode, 0, CDate(Format(TimePicker.Value, "Short Time")), DateDiff(DateInterval.Day, New DateTime(1970, 1, 1), DatePicker.Value), String.Empty, 0)
                End If

                ' set the schedule date
                ScheduleDate = Convert.ToDateTime(FormatDateTime(DatePicker.Value, DateFormat.ShortDate) + " " + FormatDateTime(TimePicker.Value, DateFormat.LongTime))

            Case 1
                ' Day
                If mintID = 0 Then
                    SaveSchedule(strMode, 1, CDate(Format(TimePicker.Value, "Short Time")), 0, String.Empty, 0)
                Else
                    SaveScheduleNew(strMode, 1, CDate(Format(TimePicker.Value, "Short Time")), 0, String.Empty, 0)
                End If
            Case 2
                ' Weekday
                Dim strDay As String = String.Empty
                If MondayCheck.Checked Then
                    If strDay = String.Empty Then
                        strDay = 1
                    Else
                        strDay = strDay & "," & 1
                    End If
                End If
                If TuesdayCheck.Checked Then
                    If strDay = String.Empty Then
                        strDay = 2
                    Else
                        strDay = strDay & "," & 2
                    End If
                End If
                If WednesdayCheck.Checked Then
                    If strDay = String.Empty Then
                        strDay = 3
                    Else
                        strDay = strDay & "," & 3
                    End If
                End If
                If ThursdayCheck.Checked Then
                    If strDay = String.Empty Then
                        strDay = 4
                    Else
                        strDay = strDay & "," & 4
                    End If
                End If
                If FridayCheck.Checked Then
                    If strDay = String.Empty Then
                        strDay = 5
                    Else
                        strDay = strDay & "," & 5
                    End If
                End If
                If SaturdayCheck.Checked Then
                    If strDay = String.Empty Then
                        strDay = 6
                    Else
                        strDay = strDay & "," & 6
                    End If
                End If
                If SundayCheck.Checked Then
                    If strDay = String.Empty Then
                        strDay = 7
                    Else
                        strDay = strDay & "," & 7
                    End If
                End If

                ' With no weekday checked, a message is shown and the sub exits before
                ' DialogResult is set, so the dialog stays open.
                If strDay = String.Empty Then
                    MessageBox.Show(AppHelper.Resources2.GetString("msg137"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                    Exit Sub
                End If

                If mintID = 0 Then
                    SaveSchedule(strMode, 2, CDate(Format(TimePicker.Value, "Short Time")), 0, strDay, 0)
                Else
                    SaveScheduleNew(strMode, 2, CDate(Format(TimePicker.Value, "Short Time")), 0, strDay, 0)
                End If

            Case 3
                ' Monthly
                If mintID = 0 Then
                    ' The combo is zero-based, so index 0 stores month day 1.
                    SaveSchedule(strMode, 3, CDate(Format(TimePicker.Value, "Short Time")), 0, String.Empty, MonthDayCombo.SelectedIndex + 1)
                Else
                    SaveScheduleNew(strMode, 3, CDate(Format(TimePicker.Value, "Short Time")), 0, String.Empty, MonthDayCombo.SelectedIndex + 1)
                End If
        End Select

        ' Set only on the success path. Cancel closes without it, so the caller can tell the two
        ' apart.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmScheduler_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim strMode As String = String.Empty
            Dim intType As Integer = 0
            Dim i As Integer

            ' Fills days 1 to 31 so that the selected index plus one is the day of the month.
            For i = 1 To 31
                MonthDayCombo.Items.Add(i.ToString)
            Next
            MonthDayCombo.SelectedIndex = 0

            If mintID > 0 Then
                Dim store As New ScheduleService
                Dim dr As OleDb.OleDbDataReader = store.LoadEntryById(mintID)

                ' Each row read overwrites the controls, so if several rows come back the last one
                ' wins.
                While dr.Read
                    ' Column 1 holds the mode text. Anything other than Send or Receive selects
                    ' Send Receive.
                    If dr(1) = "Send" Then
                        SendRadio.Checked = True
                    ElseIf dr(1) = "Receive" Then
                        ReceiveRadio.Checked = True
                    Else
                        SendReceiveRadio.Checked = True
                    End If

                    intType = dr("ScheduleType")

                    Select Case dr("ScheduleType")
                        Case 0
                            ' Reverses the save step by adding the stored day count to 1970-01-01,
                            ' so 10 gives 1970-01-11.
                            DatePicker.Value = DateAdd(DateInterval.Day, dr("dtDate"), New DateTime(1970, 1, 1))
                            TimePicker.Text = Format(dr("TimeOfSchedule"), "Short Time")
                        Case 1
                            TimePicker.Text = Format(dr("TimeOfSchedule"), "Short Time")
                        Case 2
                            ' Column 12 holds the comma list of weekday numbers. Val turns any
                            ' piece that is not a number into 0, which matches no case and is
                            ' ignored.
                            Dim strarr() As String = Split(dr(12).ToString, ",", , CompareMethod.Binary)
                            Dim x1 As Long
                            For x1 = 0 To UBound(strarr)
                                Select Case Val(strarr(x1))
                                    Case 1
                                        MondayCheck.Checked = True
                                    Case 2
                                        TuesdayCheck.Checked = True
                                    Case 3
                                        WednesdayCheck.Checked = True
                                    Case 4
                                        ThursdayCheck.Checked = True
                                    Case 5
                                        FridayCheck.Checked = True
                                    Case 6
                                        SaturdayCheck.Checked = True
                                    Case 7
                                        SundayCheck.Checked = True
                                End Select
                            Next
                            TimePicker.Text = Format(dr("TimeOfSchedule"), "Short Time")
                        Case 3
                            ' Subtracts one to turn the stored day 1 to 31 into the combo index.
                            MonthDayCombo.SelectedIndex = dr("SchedulerMonthDay") - 1

                            TimePicker.Text = Format(dr("TimeOfSchedule"), "Short Time")
                    End Select
                    strMode = dr("QueryLeft")
                End While
                dr.Close()
            End If
            ' A loaded entry with a QueryLeft value switches the form to restricted mode, even if
            ' the caller asked for full mode.
            If strMode.Length <> 0 Then mblnFullMode = False
            TypeCombo.Items.Add(AppHelper.Resources2.GetString("msg120"))
            If mblnFullMode = True Then
                TypeCombo.Items.Add(AppHelper.Resources2.GetString("msg4"))
                TypeCombo.Items.Add(AppHelper.Resources2.GetString("msg19"))
                TypeCombo.Items.Add(AppHelper.Resources2.GetString("msg136"))
            End If
            ' Setting the index raises SelectedIndexChanged, which shows the panel for the loaded
            ' type.
            TypeCombo.SelectedIndex = intType
            ReceiveRadio.Enabled = mblnFullMode
            SendReceiveRadio.Enabled = mblnFullMode
        Catch ex As Exception
            ' Errors are reported, and the form still opens with whatever controls were filled.
            AppHelper.ReportError(AppHelper.Resources2.GetString("msg1") & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Public Property PForm() As System.Windows.Forms.Form
        Get
            Return mfrmParent
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            mfrmParent = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a record without an ID for a new entry. It only keeps the record through
    ''' SetPendingEntry, and nothing is written to the store here.
    ''' </summary>
    Private Sub SaveSchedule(ByVal strType As String, ByVal _
    lngMode As Long, ByVal dtTimeOfSchedule As Date, ByVal dblDay _
    As Double, ByVal strWeekDay As String, ByVal lngMonthDay _
    As Long)

        Dim obc As New ScheduleRecord
        With obc

            .SetScheduleMode(strType)
            .SetScheduleType(CInt(lngMode))
            .SetScheduleTime(dtTimeOfSchedule)
            ' The day count arrives as a Double from DateDiff and is narrowed with CInt, which
            ' throws if the value is outside the Integer range.
            .SetScheduleDay(CInt(dblDay))
            .SetWeekDays(strWeekDay)
            .SetMonthDay(CInt(lngMonthDay))
        End With
        SetPendingEntry(obc)

    End Sub

    Friend Function GetPendingEntry() As ScheduleRecord
        Return mobjSchedule
    End Function

    Friend Sub SetPendingEntry(ByVal value As ScheduleRecord)
        mobjSchedule = value
    End Sub

    ''' <summary>
    ''' Does the same as SaveSchedule but also stamps the record with mintID, so the caller can tell
    ''' an edit from a new entry.
    ''' </summary>
    Private Sub SaveScheduleNew(ByVal strType As String, ByVal _
    lngMode As Long, ByVal dtTimeOfSchedule As Date, ByVal dblDay _
    As Double, ByVal strWeekDay As String, ByVal lngMonthDay _
    As Long)
        Try

            Dim obc As New ScheduleRecord
            With obc
                .SetId(mintID)
                .SetScheduleMode(strType)
                .SetScheduleType(CInt(lngMode))
                .SetScheduleTime(dtTimeOfSchedule)
                .SetScheduleDay(CInt(dblDay))
                .SetWeekDays(strWeekDay)
                .SetMonthDay(CInt(lngMonthDay))
            End With

            SetPendingEntry(obc)
        Catch ex As Exception
            AppHelper.ReportError(AppHelper.Resources2.GetString("msg1") & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Shows one options panel per type. OnLabel is hidden only for the daily type, which has no
    ''' date, weekday or month day to show.
    ''' </summary>
    Private Sub TypeCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TypeCombo.SelectedIndexChanged
        Select Case TypeCombo.SelectedIndex
            Case 0
                ' Date
                DatePanel.Visible = True
                WeekPanel.Visible = False
                MonthPanel.Visible = False
                OnLabel.Visible = True
            Case 1
                ' Day
                DatePanel.Visible = False
                WeekPanel.Visible = False
                MonthPanel.Visible = False
                OnLabel.Visible = False
            Case 2
                ' Weekday
                DatePanel.Visible = False
                WeekPanel.Visible = True
                MonthPanel.Visible = False
                OnLabel.Visible = True
            Case 3
                ' Monthly
                DatePanel.Visible = False
                WeekPanel.Visible = False
                MonthPanel.Visible = True
                OnLabel.Visible = True
        End Select
    End Sub

#Region "Properties"

    ''' <summary>
    ''' This is a read and write property for the entry ID, despite its name. It must be set before
    ''' the form loads for the existing entry to be read.
    ''' </summary>
    Public Property SetID() As Integer
        Get
            Return mintID
        End Get
        Set(ByVal Value As Integer)
            mintID = Value
        End Set
    End Property

    ''' <summary>
    ''' Only takes effect if set before Load, because Load builds TypeCombo and enables the radios
    ''' from it once.
    ''' </summary>
    Public Property FullMode() As Boolean
        Get
            Return mblnFullMode
        End Get
        Set(ByVal Value As Boolean)
            mblnFullMode = Value
        End Set
    End Property

    Public Property QueryLeft() As String
        Get
            Return mstrQueryLeft
        End Get
        Set(ByVal Value As String)
            mstrQueryLeft = Value
        End Set
    End Property

    Public Property QueryRight() As String
        Get
            Return mstrQueryRight
        End Get
        Set(ByVal Value As String)
            mstrQueryRight = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the picker date and time combined. It is meaningful only after OK with the date type
    ''' chosen.
    ''' </summary>
    Public Property ScheduleDate() As Date
        Get
            Return mdtScheduleDate
        End Get
        Set(ByVal value As Date)
            mdtScheduleDate = value
        End Set
    End Property
#End Region
End Class
