Imports System.Reflection
Imports LannoRel

''' <summary>
''' The settings dialog, shown under Xvfb on a new database. Its load stops at the first hidden SQL
''' statement (frmSettings.LoadSave.vb, LoadSettings), so its lists stay empty.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SettingsTests

    Private m_pForm As frmSettings

    <SetUp>
    Public Sub ShowDialog()
        DataFolderSetUp.ResetDatabase()
        m_pForm = New frmSettings()
        m_pForm.Show()
        Settle()
        CloseOthers()
    End Sub

    <TearDown>
    Public Sub CloseDialog()
        CloseOthers()
        m_pForm.Close()
        m_pForm.Dispose()
    End Sub

    Private Shared Sub Settle()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ' The error reports the failed load opened.
    Private Sub CloseOthers()
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If open IsNot m_pForm Then open.Close()
        Next
    End Sub

    Private Shared Function Typed(ByVal box As TextBox, ByVal key As Char) As Char
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {e})
        Return e.KeyChar
    End Function

    <Test>
    Public Sub SaveStopsAtTheFieldToMendOnItsTab()
        m_pForm.txtSMSDelay.Text = "61"
        Assert.That(ClosingMessageBoxes(AddressOf m_pForm.btnApplySettings.PerformClick).Count, [Is].EqualTo(1))
        Assert.That(m_pForm.TabControl1.SelectedTab, [Is].SameAs(m_pForm.tabSend))
        Assert.That(m_pForm.ActiveControl, [Is].SameAs(m_pForm.txtSMSDelay))

        m_pForm.txtSMSDelay.Text = "5"
        m_pForm.txtSMSRetry.Text = "1"
        m_pForm.txtValidityPeriod.Text = "2"
        m_pForm.chkAutoReply.Checked = True
        m_pForm.chkAutoreplyNational.Checked = True
        m_pForm.TabControl1.SelectedTab = m_pForm.tabPort
        Assert.That(ClosingMessageBoxes(AddressOf m_pForm.btnApplySettings.PerformClick).Count, [Is].EqualTo(1))
        Assert.That(m_pForm.TabControl1.SelectedTab, [Is].SameAs(m_pForm.tabAutoReply))
        Assert.That(m_pForm.ActiveControl, [Is].SameAs(m_pForm.txtAutoreplyNatonalCode))
        Assert.That(m_pForm.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub NumericBoxesTakeDigitsAndPlusOnly()
        Assert.That(Typed(m_pForm.txtSMSDelay, "7"c), [Is].EqualTo("7"c))
        Assert.That(Typed(m_pForm.txtSMSC, "+"c), [Is].EqualTo("+"c))
        Assert.That(Typed(m_pForm.txtSMSRetry, "x"c), [Is].EqualTo(ChrW(0)))
        Assert.That(Typed(m_pForm.txtPoll, "-"c), [Is].EqualTo(ChrW(0)))
    End Sub

    <Test>
    Public Sub AutoReplyAndPollCheckBoxesEnableTheirFields()
        m_pForm.chkAutoReply.Checked = True
        Assert.That(m_pForm.grpAutoreplySettings.Enabled And m_pForm.grpAutoreplyRestrictions.Enabled, [Is].True)
        m_pForm.chkAutoReply.Checked = False
        Assert.That(m_pForm.grpAutoreplySettings.Enabled Or m_pForm.grpAutoreplyRestrictions.Enabled, [Is].False)
        m_pForm.chkPoll.Checked = True
        Assert.That(m_pForm.txtPoll.Enabled, [Is].True)
        m_pForm.chkPoll.Checked = False
        Assert.That(m_pForm.txtPoll.Enabled, [Is].False)
    End Sub

End Class
