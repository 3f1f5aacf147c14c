Imports System.Resources
Imports LannoRel

''' <summary>
''' The data jobs through the program's own classes, each test on a new database that the program
''' makes from its schema.
''' </summary>
<TestFixture>
Public Class DataTests

    ''' <summary>
    ''' A new database, made from the schema, for each test.
    ''' </summary>
    <SetUp>
    Public Sub NewDatabase()
        DataFolderSetUp.ResetDatabase()
    End Sub

    ' As frmScheduler fills it: mode text, type code, time, day number, weekday list, month day.
    Private Shared Function Schedule(ByVal mode As String, ByVal type As Integer, ByVal time As Date, ByVal day As Integer, ByVal weekDays As String, ByVal monthDay As Integer) As ScheduleRecord
        Dim entry As New ScheduleRecord
        entry.SetScheduleMode(mode)
        entry.SetScheduleType(type)
        entry.SetScheduleTime(time)
        entry.SetScheduleDay(day)
        entry.SetWeekDays(weekDays)
        entry.SetMonthDay(monthDay)
        Return entry
    End Function

    ' As frmMain.EditSchedule saves a new entry.
    Private Shared Sub SaveNew(ByVal entry As ScheduleRecord)
        Dim store As New ScheduleService
        entry.SetQueryLeft(String.Empty)
        entry.SetStatus(0)
        store.SetMode(0)
        store.SaveEntry(entry)
    End Sub

    <Test>
    Public Sub ScheduleIsReadBackAsSavedAndEdited()
        Dim entry As ScheduleRecord = Schedule("Receive", 2, #10:30:00 AM#, 0, "1,3,7", 0)
        SaveNew(entry)
        Dim store As New ScheduleService
        Using dr = store.LoadEntryById(entry.GetId())
            Assert.That(dr.Read(), [Is].True)
            Assert.That(dr(1), [Is].EqualTo("Receive"))
            Assert.That(dr("ScheduleType"), [Is].EqualTo(2))
            Assert.That(dr("TimeOfSchedule"), [Is].EqualTo(#10:30:00 AM#))
            Assert.That(dr(12), [Is].EqualTo("1,3,7"))
            Assert.That(dr("QueryLeft"), [Is].EqualTo(String.Empty))
        End Using

        ' frmScheduler's edit carries the id; frmMain saves it with mode 1.
        Dim edited As ScheduleRecord = Schedule("Send", 0, #8:15:00 PM#, 20000, String.Empty, 0)
        edited.SetId(entry.GetId())
        store.SetMode(1)
        store.SaveEntry(edited)
        Using dr = store.LoadEntryById(entry.GetId())
            Assert.That(dr.Read(), [Is].True)
            Assert.That(dr(1), [Is].EqualTo("Send"))
            Assert.That(dr("ScheduleType"), [Is].EqualTo(0))
            Assert.That(dr("dtDate"), [Is].EqualTo(20000))
            Assert.That(dr("TimeOfSchedule"), [Is].EqualTo(#8:15:00 PM#))
            Assert.That(dr("QueryLeft"), [Is].EqualTo(String.Empty))
        End Using
    End Sub

    <Test>
    Public Sub DailySummaryListsTodaysSchedulesByTime()
        Dim dayNumber As Integer = CInt(DateDiff(DateInterval.Day, New DateTime(1970, 1, 1), Today))
        Dim thisWeekDay As Integer = Weekday(Today, FirstDayOfWeek.Monday)
        Dim otherWeekDay As Integer = thisWeekDay Mod 7 + 1
        Dim otherMonthDay As Integer = Today.Day Mod 28 + 1
        SaveNew(Schedule("on this date", 0, #11:00:00 AM#, dayNumber, String.Empty, 0))
        SaveNew(Schedule("on another date", 0, #6:00:00 AM#, dayNumber + 1, String.Empty, 0))
        SaveNew(Schedule("daily", 1, #9:00:00 AM#, 0, String.Empty, 0))
        SaveNew(Schedule("on this weekday", 2, #10:30:00 AM#, 0, otherWeekDay & "," & thisWeekDay, 0))
        SaveNew(Schedule("on another weekday", 2, #6:00:00 AM#, 0, CStr(otherWeekDay), 0))
        SaveNew(Schedule("on this month day", 3, #7:00:00 AM#, 0, String.Empty, Today.Day))
        SaveNew(Schedule("on another month day", 3, #6:00:00 AM#, 0, String.Empty, otherMonthDay))

        Dim listed As New List(Of String)
        Using dr = New ScheduleService().LoadDailySummary()
            While dr.Read()
                listed.Add(CStr(dr(1)))
            End While
        End Using
        Assert.That(listed, [Is].EqualTo({"on this month day", "daily", "on this weekday", "on this date"}))
    End Sub

    <Test>
    Public Sub AMessageSentToAContactIsCounted()
        Dim ann As ContactRecord = AddContact("Ann", "+4912345", String.Empty)
        ' frmMain counts each message sent to the number (AddSent) in the list's columns 5 and 6.
        Dim book As New ContactService
        book.AddSent("+4912345")
        Using dr = New ContactQuery().GetContacts(String.Empty, 0)
            Assert.That(dr.Read(), [Is].True)
            Assert.That({dr(0), dr(1), dr(2), dr(3), dr(5)}, [Is].EqualTo({ann.Id, "+4912345", "Ann", "Ann@example.org", 1}))
            Assert.That(dr(6), [Is].InstanceOf(Of Date))
            Assert.That(dr.Read(), [Is].False)
        End Using
    End Sub

    <Test>
    Public Sub GroupMembersAreCounted()
        Dim ann As ContactRecord = AddContact("Ann", "+491", "Friends")
        AddContact("Bob", "+492", "Friends")
        AddContact("Cid", "+493", String.Empty)

        Dim groups As New GroupService
        Dim groupId As Integer
        Using dr = groups.ReadGroups()
            Assert.That(dr.Read(), [Is].True)
            Assert.That(dr(1), [Is].EqualTo("Friends"))
            groupId = CInt(dr(0))
            Assert.That(dr.Read(), [Is].False)
        End Using
        Assert.That(groups.CountMembers(groupId), [Is].EqualTo(2))
        Assert.That(New InboxQuery().GetGroupCount(), [Is].EqualTo(1))
        Using dr = New MessageRepository().GetGroupsForID(ann.Id)
            Assert.That(dr.Read(), [Is].True)
            Assert.That(dr(0), [Is].EqualTo("Friends"))
        End Using
    End Sub

    ' As frmSettings.SaveSettings writes the two rules, then as the read workers read them.
    <Test>
    Public Sub RegistrationRulesSavedBySettingsAreReadByTheModemFilters()
        Dim service As New RegistrationService
        Dim registration As New Registration
        registration.SetIsActive(True)
        registration.SetIsSubscribed(True)
        registration.SetIsVerified(False)
        registration.SetNotes("SM")
        registration.SetPriority(1)
        registration.SetReference("Read modem")
        service.SetSaveMode(1)
        service.PurgeRegistrations()
        service.SaveRegistrationWithId(registration, 0)
        registration.SetReference("Missed-call modem")
        service.SaveRegistrationWithId(registration, 1)

        Using dr = New RegistrationService().ListRegistrationsFiltered(True, False)
            Assert.That(dr.Read(), [Is].True)
            Assert.That(dr("cnfName"), [Is].EqualTo("Read modem"))
            Assert.That(dr.Read(), [Is].False)
        End Using
        Using dr = New RegistrationService().ListRegistrationsFiltered(True, True)
            Assert.That(dr.Read(), [Is].True)
            Assert.That(CStr(dr.Item("cnfName")), [Is].EqualTo("Missed-call modem"))
        End Using

        ' Saved again with the second rule unticked: the purge leaves none.
        service.SetSaveMode(1)
        service.PurgeRegistrations()
        service.SaveRegistrationWithId(registration, 0)
        Using dr = New RegistrationService().ListRegistrationsFiltered(True, True)
            Assert.That(dr.HasRows, [Is].False)
        End Using
    End Sub

End Class
