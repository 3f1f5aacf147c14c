Imports System.IO

''' <summary>
''' The forms whose jobs go through the data classes: the scheduler, the message export and the
''' database conversion, each on a fresh database.
''' </summary>
<TestFixture>
Public Class FormsDataTests

    Private m_sFolder As String

    <SetUp>
    Public Sub FreshDatabase()
        DataFolderSetUp.ResetDatabase()
        m_sFolder = Path.Combine(Path.GetTempPath(), "LannoRel.Forms." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(m_sFolder)
    End Sub

    <TearDown>
    Public Sub RemoveFiles()
        Directory.Delete(m_sFolder, True)
    End Sub

    ''' <summary>
    ''' Opens the scheduler in full mode, chooses the type, lets the test fill in the rest and clicks
    ''' OK; returns the entry the form hands its caller, Nothing if it refused.
    ''' </summary>
    Private Shared Function Schedule(ByVal type As Integer, ByVal fill As Action(Of LannoRel.frmScheduler), ByRef shown As List(Of String), ByRef stayedOpen As Boolean) As LannoRel.ScheduleRecord
        Using scheduler As New LannoRel.frmScheduler
            scheduler.FullMode = True
            scheduler.Show()
            scheduler.TypeCombo.SelectedIndex = type
            scheduler.TimePicker.Value = New Date(2024, 5, 6, 14, 30, 0)
            fill(scheduler)
            shown = FormsSupport.ClosingMessageBoxes(Sub() scheduler.OkBtn.PerformClick())
            stayedOpen = scheduler.Visible
            Return scheduler.GetPendingEntry()
        End Using
    End Function

    <Test>
    Public Sub SchedulerOkBuildsTheEntryOfEachScheduleType()
        Dim shown As List(Of String) = Nothing
        Dim stayedOpen As Boolean
        Dim once = Schedule(0, Sub(s) s.DatePicker.Value = New Date(1970, 1, 11), shown, stayedOpen)
        Dim daily = Schedule(1, Sub(s) s.ReceiveRadio.Checked = True, shown, stayedOpen)
        Dim weekly = Schedule(2, Sub(s)
                                     s.SundayCheck.Checked = True
                                     s.MondayCheck.Checked = True
                                     s.WednesdayCheck.Checked = True
                                 End Sub, shown, stayedOpen)
        Dim monthly = Schedule(3, Sub(s) s.MonthDayCombo.SelectedIndex = 14, shown, stayedOpen)

        Assert.That(once.GetScheduleMode(), [Is].EqualTo("Send"))
        Assert.That(once.GetScheduleType(), [Is].EqualTo(0))
        Assert.That(once.GetScheduleDay(), [Is].EqualTo(10))
        Assert.That(once.GetScheduleTime().TimeOfDay, [Is].EqualTo(New TimeSpan(14, 30, 0)))
        Assert.That(daily.GetScheduleMode(), [Is].EqualTo("Receive"))
        Assert.That(daily.GetScheduleType(), [Is].EqualTo(1))
        Assert.That(weekly.GetScheduleType(), [Is].EqualTo(2))
        Assert.That(weekly.GetWeekDays(), [Is].EqualTo("1,3,7"))
        Assert.That(monthly.GetScheduleType(), [Is].EqualTo(3))
        Assert.That(monthly.GetMonthDay(), [Is].EqualTo(15))
        Assert.That(monthly.GetScheduleTime().TimeOfDay, [Is].EqualTo(New TimeSpan(14, 30, 0)))
    End Sub

    <Test>
    Public Sub SchedulerRefusesAWeeklyScheduleWithNoDay()
        Dim shown As List(Of String) = Nothing
        Dim stayedOpen As Boolean
        Dim weekly = Schedule(2, Sub(s)
                                 End Sub, shown, stayedOpen)
        Assert.That(weekly, [Is].Null)
        Assert.That(shown, [Is].EqualTo({AppHelper.Resources2.GetString("msg137")}))
        Assert.That(stayedOpen, [Is].True)
    End Sub

    <Test>
    Public Sub ConvertCopiesTheFileItShowsAfterABrowseWasCancelled()
        Dim chosen = Path.Combine(m_sFolder, "old.mdb")
        File.WriteAllText(chosen, "old database")
        Using convert As New LannoRel.frmConvert
            convert.Show()
            convert.txtFileName.Text = chosen
            ' What a cancelled Browse leaves: the dialog's file name cleared, the box unchanged.
            convert.OpenFileDialog1.FileName = String.Empty
            ' The copy's connection string is hidden (frmConvert.vb:62), so the conversion stops there.
            Assert.Catch(Sub() convert.btnConvert.PerformClick())
        End Using
        Assert.That(File.ReadAllText(Path.Combine(LannoRel.AppHelper.DataFolder(), "backup.mdb")), [Is].EqualTo("old database"))
    End Sub

    <Test>
    Public Sub ExportAsksForAFileThenCreatesTheChosenFile()
        Dim target = Path.Combine(m_sFolder, "inbox.txt")
        Using export As New LannoRel.frmExportSMS
            export.Show()
            export.NextButton.PerformClick()
            export.NextButton.PerformClick()
            Dim refused = FormsSupport.ClosingMessageBoxes(Sub() export.NextButton.PerformClick())
            Assert.That(refused, [Is].EqualTo({AppHelper.Resources2.GetString("CP_SelectFileName")}))

            export.FileNameBox.Text = target
            export.NextButton.PerformClick()
            Assert.That(export.ExportLabel.Text, [Is].EqualTo(AppHelper.Resources2.GetString("CP_AreYouWantExportTo") & target & "?"))
            Assert.That(export.ExportButton.Visible, [Is].True)
            FormsSupport.ClosingMessageBoxes(Sub() export.ExportButton.PerformClick())
            Assert.That(File.Exists(target), [Is].True)
            ' The inbox query is hidden (Access.vb:75), so the export stops there, is reported, and the
            ' form stays open.
            Assert.That(export.Visible, [Is].True)
            FormsSupport.CloseErrorReports()
        End Using
    End Sub

End Class
