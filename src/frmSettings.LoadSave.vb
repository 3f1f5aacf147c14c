Imports System.Data.OleDb

Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form Load Event
    ''' </summary>
    ''' <param name="pSender">Object</param>
    ''' <param name="pE">EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub LoadSettings(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles MyBase.Load

        Dim oReader As OleDbDataReader = Nothing
        Try
            ''Remove the second tab page
            TabControl1.TabPages.Remove(tabMissCalls)
            Dim oGateway As New ProfileGateway
            ''General tab
            oReader = oGateway.LoadAll()
            If oReader.HasRows Then
                oReader.Read()
                ''Options           
                chkConcatenate.Checked = CBool(oReader(StringResolver.ResolveString(1411198721)))
                chkAlert.Checked = CBool(oReader(StringResolver.ResolveString(1411193419)))
                chkDeliveryReport.Checked = CBool(oReader(StringResolver.ResolveString(1411193443)))

                ''Character Set
                Me.cboCharacter.Items.Clear()
                With Me.cboCharacter
                    .Items.Add(StringResolver.ResolveString(1411205802))
                    .Items.Add(StringResolver.ResolveString(1411205837))
                    .Items.Add(StringResolver.ResolveString(1411205852))
                End With
                Dim intCharacterSet As Long = CLng(oReader(StringResolver.ResolveString(1411193498)))
                ' Stored values 7, 8 and 16 map to indexes 0 to 2. Any other value leaves no
                ' selection, and SaveSettings then skips SetCount.
                Select Case intCharacterSet
                    Case 7
                        Me.cboCharacter.SelectedIndex = 0
                    Case 8
                        Me.cboCharacter.SelectedIndex = 1
                    Case 16
                        Me.cboCharacter.SelectedIndex = 2
                End Select

                ''Message Validity Period
                Me.cboValidity.Items.Clear()
                With Me.cboValidity
                    .Items.Add(StringResolver.ResolveString(1411205857))
                    .Items.Add(StringResolver.ResolveString(1411205883))
                    .Items.Add(StringResolver.ResolveString(1411205900))
                    .Items.Add(StringResolver.ResolveString(1411205894))
                End With
                Dim strValidityPeriod As String = CStr(oReader(StringResolver.ResolveString(1411193527)))
                ' The last character is the unit suffix and the rest is the number. An empty
                ' stored value makes Substring(0, -1) throw, and the load stops in the Catch with
                ' the later controls left unfilled.
                Me.txtValidityPeriod.Text = strValidityPeriod.Substring(0, strValidityPeriod.Length - 1)
                Select Case strValidityPeriod.Substring(strValidityPeriod.Length - 1)
                    Case StringResolver.ResolveString(1411193256)
                        Me.cboValidity.SelectedIndex = 0
                    Case StringResolver.ResolveString(1411205915)
                        Me.cboValidity.SelectedIndex = 1
                    Case StringResolver.ResolveString(1411205907)
                        Me.cboValidity.SelectedIndex = 2
                    Case StringResolver.ResolveString(1411205931)
                        Me.cboValidity.SelectedIndex = 3
                End Select

                ''Other options
                Me.txtSMSDelay.Text = CStr(oReader(StringResolver.ResolveString(1411193359)))
                Me.txtSMSRetry.Text = CStr(oReader(StringResolver.ResolveString(1411193385)))

                chkWPExpiresOn.Checked = CBool(oReader(StringResolver.ResolveString(1411193734)))

                ''Waiting Period of an Incomplete Message
                Me.cboWPExpiry.Items.Clear()
                With Me.cboWPExpiry
                    .Items.Add(StringResolver.ResolveString(1411205883))
                    .Items.Add(StringResolver.ResolveString(1411205900))
                    .Items.Add(StringResolver.ResolveString(1411205894))
                    .Items.Add(StringResolver.ResolveString(1411205923))
                    .SelectedIndex = 0
                End With
                ' ToString turns DBNull into an empty string, so reading the value itself never
                ' throws.
                Dim strWPExpiryPeriod As String = oReader(StringResolver.ResolveString(1411193766)).ToString
                If chkWPExpiresOn.Checked = True Then
                    Me.txtWPExpiry.Text = strWPExpiryPeriod.Substring(0, strWPExpiryPeriod.Length - 1)
                    Select Case strWPExpiryPeriod.Substring(strWPExpiryPeriod.Length - 1)
                        Case StringResolver.ResolveString(1411205915)
                            Me.cboWPExpiry.SelectedIndex = 0
                        Case StringResolver.ResolveString(1411205907)
                            Me.cboWPExpiry.SelectedIndex = 1
                        Case StringResolver.ResolveString(1411205931)
                            Me.cboWPExpiry.SelectedIndex = 2
                        Case StringResolver.ResolveString(1411193256)
                            Me.cboWPExpiry.SelectedIndex = 3
                    End Select
                End If

                chkWPCreated.Checked = CBool(oReader(StringResolver.ResolveString(1411193703)))

                chkPoll.Checked = CBool(oReader(StringResolver.ResolveString(1411193559)))

                txtPoll.Text = CStr(oReader(StringResolver.ResolveString(1411193586)))

                chkModemLog.Checked = System.Convert.ToBoolean(oReader(StringResolver.ResolveString(1411193646)))
                txtModemLog.Text = System.Convert.ToString(oReader(StringResolver.ResolveString(1411193675)))
            End If
            oReader.Close()

            With cboMessageMemory
                .Items.Add(StringResolver.ResolveString(1411205943))
                .Items.Add(StringResolver.ResolveString(1411205958))
            End With

            With cboReadType
                .Items.Add(StringResolver.ResolveString(1411205971))
                .Items.Add(StringResolver.ResolveString(1411205989))
                .Items.Add(StringResolver.ResolveString(1411210369))
            End With

            Dim oService As New RegistrationService
            oReader = oService.ListRegistrationsFiltered(True, False)
            If oReader.HasRows Then
                oReader.Read()
                chkReadSMS.Checked = True
                PopulateSettingsList()
                With cboMessageMemory
                    ' Index 0 is chosen only for this exact string. Any other stored value falls
                    ' to index 1, and SaveSettings writes index 1 back as a different string.
                    If oReader(StringResolver.ResolveString(1411195445)) = StringResolver.ResolveString(1411206008) Then
                        .SelectedIndex = 0
                    Else
                        .SelectedIndex = 1
                    End If
                End With
                With cboReadType
                    ' The inverse of the mapping in SaveSettings: 0 goes to index 1, 1 to index 2,
                    ' and anything else to index 0, which is saved back as 4.
                    If oReader(StringResolver.ResolveString(1411195474)) = 0 Then
                        .SelectedIndex = 1
                    ElseIf oReader(StringResolver.ResolveString(1411195474)) = 1 Then
                        .SelectedIndex = 2
                    Else
                        .SelectedIndex = 0
                    End If
                End With
                chkInboxConcatenate.Checked = CBool(oReader(StringResolver.ResolveString(1411195395)))
                chkDeleteInboxMsg.Checked = CBool(oReader(StringResolver.ResolveString(1411195369)))
            End If
            oReader.Close()

            oReader = oService.ListRegistrationsFiltered(True, True)
            If oReader.HasRows Then
                oReader.Read()
                chkReadMissCalls.Checked = True
            End If
            oReader.Close()

            Dim oWriter As New FlaggedWriter
            oReader = oWriter.ReadRecords()
            ' This reader is not closed here. The Finally block disposes it, since oReader still
            ' refers to it.
            If oReader.HasRows = True Then
                oReader.Read()
                chkAutoReply.Checked = CBool(oReader(StringResolver.ResolveString(1411199908)))
                chkAutoreplyKeywordStart.Checked = CBool(oReader(StringResolver.ResolveString(1411199936)))
                chkAutoreplyLog.Checked = CBool(oReader(StringResolver.ResolveString(1411199996)))
                txtAutoreplyLogFile.Text = oReader(StringResolver.ResolveString(1411197977)).ToString
                chkAutoreplyAddressBook.Checked = CBool(oReader(StringResolver.ResolveString(1411198003)))
                chkAutoreplyBlacklist.Checked = CBool(oReader(StringResolver.ResolveString(1411198059)))
                txtAutoreplyBlacklistFile.Text = oReader(StringResolver.ResolveString(1411198082)).ToString
                chkAutoreplyNational.Checked = CBool(oReader(StringResolver.ResolveString(1411198129)))
                txtAutoreplyNatonalCode.Text = oReader(StringResolver.ResolveString(1411198185)).ToString
            End If

            ' Both combos start with an extra leading item, so the three character-set entries sit
            ' one index later than in cboCharacter.
            cboUSSDInputEncode.Items.Clear()
            With cboUSSDInputEncode
                .Items.Add(StringResolver.ResolveString(1411211337))
                .Items.Add(StringResolver.ResolveString(1411205802))
                .Items.Add(StringResolver.ResolveString(1411205837))
                .Items.Add(StringResolver.ResolveString(1411205852))
                .SelectedIndex = 0
            End With
            cboUSSDOutputEncode.Items.Clear()
            With cboUSSDOutputEncode
                .Items.Add(StringResolver.ResolveString(1411211337))
                .Items.Add(StringResolver.ResolveString(1411205802))
                .Items.Add(StringResolver.ResolveString(1411205837))
                .Items.Add(StringResolver.ResolveString(1411205852))
                .SelectedIndex = 0
            End With

            Call PopulateLists()

        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        Finally
            ' Only the last reader assigned is disposed here. The earlier ones are closed
            ' explicitly after use.
            If Not IsNothing(oReader) = True Then
                oReader.Dispose()
            End If
            ' This is set even when loading failed partway.
            _isBusy = True
        End Try
    End Sub

    ''' <summary>
    ''' Process Cancel button click
    ''' </summary>
    ''' <param name="pSender">Object</param>
    ''' <param name="pE">EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnCancelClick(ByVal pSender As System.Object, ByVal pE As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save General Settings
    ''' </summary>
    ''' <param name="pSender">Object</param>
    ''' <param name="pE">EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub SaveSettings(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles btnApplySettings.Click
        Dim lngActionType As Long
        Dim strState As String

        Try
            strState = String.Empty

            Dim oGateway As New ProfileGateway
            Dim oProfile As New ProfileRecord

            ''Check if the SMS Delay is blank
            If Me.txtSMSDelay.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206003)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                TabControl1.SelectedTab = tabSend
                Me.txtSMSDelay.Focus()
                Exit Sub
            End If
            ''Check if the SMS Delay is valid
            If CLng(Me.txtSMSDelay.Text) < 0 Or CLng(Me.txtSMSDelay.Text) > 60 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206003)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                TabControl1.SelectedTab = tabSend
                Me.txtSMSDelay.Focus()
                Exit Sub
            End If
            ''Check if the SMS Retry is blank
            If Me.txtSMSRetry.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206022)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                TabControl1.SelectedTab = tabSend
                Me.txtSMSRetry.Focus()
                Exit Sub
            End If
            If CLng(Me.txtSMSRetry.Text) < 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206037)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                TabControl1.SelectedTab = tabSend
                Me.txtSMSRetry.Focus()
                Exit Sub
            End If
            ''Check if text is blank for the validity period
            If Me.txtValidityPeriod.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206056)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                TabControl1.SelectedTab = tabSend
                Me.txtValidityPeriod.Focus()
                Exit Sub
            End If
            ' Zero is rejected as well, so the stored period is at least 1 plus its unit letter.
            If CLng(Me.txtValidityPeriod.Text) <= 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206079)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                TabControl1.SelectedTab = tabSend
                Me.txtValidityPeriod.Focus()
                Exit Sub
            End If

            ''Check if the file path is not blank
            If chkAutoreplyLog.Checked = True And txtAutoreplyLogFile.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206066)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                TabControl1.SelectedTab = tabAutoReply
                btnBrowseAutoreplyLog.Focus()
                Exit Sub
            End If

            ''Check if the value is not blank
            If chkAutoreplyBlacklist.Checked = True And txtAutoreplyBlacklistFile.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206081)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                TabControl1.SelectedTab = tabAutoReply
                btnBrowseAutoreplyBlacklist.Focus()
                Exit Sub
            End If

            ''Check if the name is not blank
            If chkAutoreplyNational.Checked And txtAutoreplyNatonalCode.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206100)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                TabControl1.SelectedTab = tabAutoReply
                txtAutoreplyNatonalCode.Focus()
                Exit Sub
            End If

            ' Combo index to stored value: 0 is written as 4, 1 as 0, and 2 as 1. LoadSettings
            ' reverses this, sending every stored value other than 0 and 1 to index 0. With no
            ' selection, lngActionType keeps its default of 0.
            Select Case cboReadType.SelectedIndex
                Case 0
                    lngActionType = 4
                Case 1
                    lngActionType = 0
                Case 2
                    lngActionType = 1
            End Select

            If cboMessageMemory.SelectedIndex = 0 Then
                strState = StringResolver.ResolveString(1411206008)
            Else
                strState = StringResolver.ResolveString(1411206123)
            End If

            ''General Options
            With oProfile
                .SetKey(System.Convert.ToInt32(Me.txtSMSDelay.Text.Trim))
                .SetLevel(System.Convert.ToInt32(Me.txtSMSRetry.Text.Trim))
                .SetAlert(chkAlert.Checked)
                .SetDeliveryReport(chkDeliveryReport.Checked)
                .SetConcatenate(chkConcatenate.Checked)
                ''Character Set
                Select Case Me.cboCharacter.SelectedIndex
                    Case 0
                        .SetCount(7)
                    Case 1
                        .SetCount(8)
                    Case 2
                        .SetCount(16)
                End Select
                ' The stored code is the trimmed number followed by the first character of the
                ' chosen unit item. A period of 12 becomes "12" plus that letter. LoadSettings
                ' splits it back on the last character, so the first letters of the cboValidity
                ' items must match the cases tested there. Substring throws if the combo text is
                ' empty.
                .SetCode(Me.txtValidityPeriod.Text.Trim & Me.cboValidity.Text.Trim.Substring(0, 1))
                .SetActive(chkPoll.Checked)
                ' Val reads only the leading numeric part: "12abc" gives 12 and an empty box gives
                ' 0. This cannot throw the way CLng does.
                .SetRank(CInt(Val(txtPoll.Text)))
                .SetEnabled(chkModemLog.Checked)
                .SetDescription(txtModemLog.Text)
                .SetLocked(chkWPCreated.Checked)
                .SetVisible(chkWPExpiresOn.Checked)
                ' Same number-plus-first-letter format as the validity code. cboWPExpiry lists its
                ' units in a different order from cboValidity, so its index mapping in
                ' LoadSettings is different too.
                .SetOwner(Me.txtWPExpiry.Text.Trim & Me.cboWPExpiry.Text.Trim.Substring(0, 1))
                .SetArchived(chkPollMissCalls.Checked)
                .SetVersion(CInt(Val(txtPollMissCalls.Text)))
            End With
            oGateway.SetMode(1)
            ' Each store is written on its own. An exception after this line leaves the profile
            ' saved while the registrations or log settings are not.
            oGateway.SaveProfile(oProfile)

            ''Remove all registrations and save them again
            Dim oService As New RegistrationService
            ' All registrations are purged before any are re-added. If both check boxes are off,
            ' no registration rows remain. If a later save throws, the purge has already happened.
            oService.SetSaveMode(1)
            oService.PurgeRegistrations()
            Dim oRegistration As New Registration
            If chkReadSMS.Checked Then
                oService.SetSaveMode(1)
                With oRegistration
                    .SetIsActive(True)
                    .SetIsSubscribed(chkInboxConcatenate.Checked)
                    .SetIsVerified(chkDeleteInboxMsg.Checked)
                    .SetNotes(strState)
                    .SetPriority(CInt(lngActionType))
                    .SetReference(CStr(cboReadModem.SelectedItem))
                End With
                oService.SaveRegistrationWithId(oRegistration, 0)
            End If

            ' This reuses the Registration built for the first rule and replaces only its
            ' reference. The row saved with id 1 therefore carries the first rule's flags, notes
            ' and priority when that rule is enabled, and default values otherwise.
            ' SelectedItem.ToString throws if nothing is selected.
            If chkReadMissCalls.Checked = True Then
                oService.SetSaveMode(1)
                oRegistration.SetReference(cboMissCallsModem.SelectedItem.ToString)
                oService.SaveRegistrationWithId(oRegistration, 1)
            End If

            Dim oWriter As New FlaggedWriter
            Dim oRecord As New SettingsRecord
            With oRecord
                .SetIsActive(chkAutoReply.Checked)
                .SetIsVisible(chkAutoreplyKeywordStart.Checked)
                .SetIsLocked(chkAutoreplyLog.Checked)
                .SetTitle(txtAutoreplyLogFile.Text)
                .SetIsPinned(chkAutoreplyAddressBook.Checked)
                .SetIsArchived(chkAutoreplyBlacklist.Checked)
                .SetNotes(txtAutoreplyBlacklistFile.Text)
                .SetIsDefault(chkAutoreplyNational.Checked)
                .SetCode(txtAutoreplyNatonalCode.Text)
            End With
            oWriter.SetEnabledFlag(1)
            oWriter.WriteRecord(oRecord)

            ' DialogResult OK is set only after every store is written. Cancel and validation
            ' failures close or return without it.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the key code if it is a digit, backspace, cut, copy, paste, undo or plus,
    ''' otherwise returns 0
    ''' </summary>
    ''' <param name="pKeyAscii">Integer</param>
    ''' <returns>Integer</returns>
    ''' <remarks>None</remarks>
    Private Function FilterKeyCode(ByVal pKeyAscii As Integer) As Integer
        Select Case pKeyAscii
            ' Besides digits, this passes backspace (8), Ctrl+C (3), Ctrl+X (24), Ctrl+V (22),
            ' Ctrl+Z (26) and '+' (43). Paste can still bring in any text, so SaveSettings must
            ' convert defensively.
            Case Asc("0") To Asc("9"), 8, 24, 3, 22, 26, 43
                FilterKeyCode = pKeyAscii
            Case Else
                ' Rejected keys are replaced by character 0 rather than marked as Handled.
                FilterKeyCode = 0
        End Select
    End Function

    ''' <summary>
    ''' Validation on the txtTimeout to allow only numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnTimeoutKeyPress(ByVal pSender As Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtTimeout.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' SMSC validation for numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnSmscKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtSMSC.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' SMS Delay validation for numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnDelayKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtSMSDelay.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' SMS Retry validation for numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnRetryKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtSMSRetry.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' Validity period validation for numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnValidityKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtValidityPeriod.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' Process all key presses, but mark as unavailable (readonly causes issues with tab)
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnTerminalKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtTerminal.KeyPress
        Dim strPartialCommand, strFullCommand As String
        Dim arrCommand() As String
        ' The box is disabled while the command is sent, so keys typed meanwhile are not added to
        ' the text being split.
        Me.txtTerminal.Enabled = False
        ''Carriage return or ctrl z
        If pE.KeyChar = ControlChars.Cr Or pE.KeyChar = ChrW(26) Then
            ''split the command 
            arrCommand = Split(Me.txtTerminal.Text, StringResolver.ResolveString(1411211461))
            ''take the last part of the command
            strPartialCommand = arrCommand(UBound(arrCommand))
            ' The terminating key, either carriage return or Ctrl+Z, is sent with the command.
            strFullCommand = _modem.SendCommand(strPartialCommand & pE.KeyChar)
            If _modem.GetResults() = 0 Then
                ' Len is used as a Boolean here, so an empty response appends nothing.
                If Len(strFullCommand) Then
                    Me.txtTerminal.Text = Me.txtTerminal.Text & StringResolver.ResolveString(1411211461) & strFullCommand
                End If
            Else
                MessageBox.Show(_modem.GetLastError(), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            End If
        End If
        Me.txtTerminal.Enabled = True
        Me.txtTerminal.Focus()
        ' The caret moves to the end so the next command is typed after the last separator, where
        ' the split will find it.
        Me.txtTerminal.SelectionStart = Len(Me.txtTerminal.Text)
    End Sub

    ''' <summary>
    ''' Enable or Disable the dependent textbox
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub UpdatePollEnabled(ByVal pSender As System.Object, ByVal pE As System.EventArgs) Handles chkPoll.CheckedChanged

        If chkPoll.Checked = True Then
            txtPoll.Enabled = True
        Else
            txtPoll.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Validation to allow only numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnNumericKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtWPExpiry.KeyPress, txtPoll.KeyPress, txtPollMissCalls.KeyPress, txtPin.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' Sets the default value if the entered value matches the reset value
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub ResetDefaultText(ByVal pSender As System.Object, ByVal pE As System.EventArgs) Handles txtPoll.Leave
        If Trim(txtPoll.Text) = StringResolver.ResolveString(1411193272) Then
            txtPoll.Text = StringResolver.ResolveString(1411206114)
        End If
    End Sub

    ''' <summary>
    ''' Scans the ports for connected devices
    ''' </summary>
    ''' <remarks>None</remarks>
    Private Sub ScanDevices() Handles btnAutoDetectModem.Click

        Dim blnPortFound As Boolean
        Dim oPort As New ConfigLoader
        blnPortFound = False

        Try
            Dim strPortDetected As String
            Dim arrPorts() As String
            strPortDetected = String.Empty

            ''Temporary set visible to true
            pnlModemDetect.Visible = True

            ''Set the settings in PORT detection
            oPort.SetBaudRate(CInt(cboBaudRate.SelectedItem.ToString))
            oPort.SetDataBits(CInt(cboDataBits.SelectedItem.ToString))
            oPort.SetParity(cboParity.SelectedItem.ToString.Substring(0, 1))
            oPort.SetStopBits(cboStopBits.SelectedItem.ToString)
            Dim strFlowControl As String = cboFlowControl.SelectedItem.ToString
            Select Case strFlowControl
                Case StringResolver.ResolveString(1411206133)
                    oPort.SetFlowControl(0)
                Case StringResolver.ResolveString(1411204110)
                    oPort.SetFlowControl(1)
                Case StringResolver.ResolveString(1411204127)
                    oPort.SetFlowControl(2)
            End Select

            ''Get the list of ports
            arrPorts = oPort.GetPortNames()

            ''Set lower bound, upper bound and current value
            With pgModemDetect
                .Minimum = 0
                .Maximum = arrPorts.GetUpperBound(0)
                .Value = 0
            End With

            ''Check if port detected
            Dim intCount As Integer
            ' Element 0 of the port list is never probed. With five entries (0 to 4), Maximum is 4
            ' and the loop runs 1 to 4. That makes four increments, so Value ends exactly at
            ' Maximum.
            For intCount = 1 To arrPorts.GetUpperBound(0)
                ''Display the current port number checked
                lblDetectModem.Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411204142)).Replace(StringResolver.ResolveString(1411190879), arrPorts(intCount))
                ' This lets the status label repaint while each port is probed in turn on the UI
                ' thread.
                Application.DoEvents()
                strPortDetected = oPort.DetectModem(arrPorts(intCount), 500)
                If strPortDetected <> String.Empty Then
                    blnPortFound = True

                    Dim matchItem As ListViewItem = lvPorts.FindItemWithText(arrPorts(intCount), True, 0, False)

                    ''Only items that are not checked yet, so that the ports do not repeat when checked again.
                    If Not matchItem Is Nothing AndAlso Not matchItem.Checked Then
                        matchItem.Checked = True
                        ' The detection text has the port name removed and is trimmed before
                        ' SaveItem reads it from the text box.
                        txtModemName.Text = Replace(strPortDetected, arrPorts(intCount), String.Empty).Trim
                        Call SaveItem()
                    End If
                End If

                ''Update the progress bar
                pgModemDetect.Value = pgModemDetect.Value + 1
            Next intCount
            ' The panel is hidden only on the success path. After an exception it stays visible.
            pnlModemDetect.Visible = False
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        Finally
            oPort.Dispose()
            ' This runs after an exception too, so a scan that failed before finding a port still
            ' shows the not-found message.
            If blnPortFound = False Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411204156)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Determines if auto detect is enabled
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <returns>Boolean</returns>
    ''' <remarks>None</remarks>
    Public Property AutoDetect() As Object
        Get
            AutoDetect = Me._autoDetect
        End Get
        Set(ByVal Value As Object)
            ' CBool throws for values that cannot convert, such as "abc". The getter returns the
            ' Boolean boxed as Object.
            Me._autoDetect = CBool(Value)
        End Set
    End Property

    ''' <summary>
    ''' Browse Click - Save file
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub BrowseSaveFile(ByVal pSender As System.Object, ByVal pE As System.EventArgs) Handles btnBrowseAutoreplyLog.Click

        With SaveFileDialog1
            .DefaultExt = StringResolver.ResolveString(1411212134)
            .AddExtension = True
            .Filter = StringResolver.ResolveString(1411210995)
            .FilterIndex = 1
            ' The suggested name ends with the current time, so each browse proposes a new file
            ' name. OverwritePrompt still guards any existing file the user picks.
            .FileName = StringResolver.ResolveString(1411204147) & Format(Now, StringResolver.ResolveString(1411188402))
            .Title = StringResolver.ResolveString(1411204178)
            .OverwritePrompt = True
            ''Browse
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
        End With
        txtAutoreplyLogFile.Text = SaveFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Enable or Disable the dependent controls
    ''' </summary>
    ''' <param name="pSender">Object</param>
    ''' <param name="pE">EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub ToggleAutoFields(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles chkAutoReply.CheckedChanged
        If chkAutoReply.Checked Then
            grpAutoreplySettings.Enabled = True
            grpAutoreplyRestrictions.Enabled = True
        Else
            grpAutoreplySettings.Enabled = False
            grpAutoreplyRestrictions.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Browse Click - Open file
    ''' </summary>
    ''' <param name="pSender">Object</param>
    ''' <param name="pE">EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub BrowseOpenFile(ByVal pSender As Object, ByVal pE As System.EventArgs) Handles btnBrowseAutoreplyBlacklist.Click

        With OpenFileDialog1
            .DefaultExt = StringResolver.ResolveString(1411212134)
            .Filter = StringResolver.ResolveString(1411210995)
            .FilterIndex = 1
            ' The name is cleared so an earlier choice is not shown again. Cancel leaves the value
            ' text box unchanged.
            .FileName = String.Empty
            .Title = StringResolver.ResolveString(1411204230)
            ''Browse
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
        End With

        txtAutoreplyBlacklistFile.Text = OpenFileDialog1.FileName

    End Sub

End Class
