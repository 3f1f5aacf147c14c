Imports System.IO

''' <summary>
''' The small forms, opened as the program opens them and driven through their own controls.
''' </summary>
<TestFixture>
Public Class FormsTests

    <Test>
    Public Sub SearchHandsItsListenerTheEscapedTextAndEmptyOnClear()
        Dim heard As New List(Of String)
        Using search As New LannoRel.frmSearch
            AddHandler search.TextChange, Sub(text) heard.Add(text)
            search.Show()
            search.txtSearch.Text = "50%_a""b[c]^'"
            search.btnClear.PerformClick()
            Assert.That(heard, [Is].EqualTo({"50/%/_ab/[c/]/^/'", ""}))
        End Using
    End Sub

    <Test>
    Public Sub SearchLogsAListenerThatFails()
        Dim failure = "listener failed " & Guid.NewGuid().ToString()
        Using search As New LannoRel.frmSearch
            AddHandler search.TextChange, Sub(text) Throw New InvalidOperationException(failure)
            search.txtSearch.Text = "x"
        End Using
        Dim log = File.ReadAllText(AppHelper.DataFolder() & "LannoRel.log")
        Assert.That(log, Does.Contain(AppHelper.ADMIN_LOG_DESCRIPTION & failure))
    End Sub

    <Test>
    Public Sub AboutShowsTheProductAndItsVersion()
        Using about As New LannoRel.frmAbout
            about.Show()
            Assert.That(about.ProductNameLabel.Text, [Is].EqualTo(LCGSMSUI.cInfo.cProduct))
            Assert.That(about.VersionLabel.Text, [Is].EqualTo(AppHelper.Resources2.GetString("frmAbout_lblVersion").Replace("%1", about.ProductVersion)))
        End Using
    End Sub

    <Test>
    Public Sub UnlockRefusesAnEmptyNameAnEmptyKeyAndAWrongKey()
        Dim log = AppHelper.DataFolder() & "LannoRel.log"
        Dim logged = If(File.Exists(log), New FileInfo(log).Length, 0)
        Using unlock As New LannoRel.frmUnlock
            unlock.Show()
            Assert.That(unlock.LicTypeCombo.Items.Count, [Is].EqualTo(6))
            Dim shown = FormsSupport.ClosingMessageBoxes(
                Sub()
                    unlock.ActivateButton.PerformClick()
                    unlock.LicNameBox.Text = "A. User"
                    unlock.ActivateButton.PerformClick()
                    unlock.LicKeyBox.Text = "ABCD-1234"
                    unlock.ActivateButton.PerformClick()
                End Sub)
            Assert.That(shown, [Is].EqualTo({AppHelper.Resources2.GetString("strRegNameRequired"), AppHelper.Resources2.GetString("strRegKeyRequired"), AppHelper.Resources2.GetString("strInvalidLicKey")}))
            Assert.That(unlock.DialogResult, [Is].EqualTo(DialogResult.None))
            Assert.That(unlock.Visible, [Is].True)
        End Using
        ' A refused key goes no further: nothing is stored, so no failure is logged either.
        Assert.That(If(File.Exists(log), New FileInfo(log).Length, 0), [Is].EqualTo(logged))
    End Sub

    <Test>
    Public Sub ErrorReportShowsTheReportedText()
        Dim message = "Sending failed" & Environment.NewLine & "at line 3"
        AppHelper.ReportError(message)
        Using report = FormsSupport.OpenForm(Of LannoRel.frmErrorReport)()
            Assert.That(report, [Is].Not.Null)
            Assert.That(report.txtMessage.Text, [Is].EqualTo(message))
        End Using
    End Sub

End Class
