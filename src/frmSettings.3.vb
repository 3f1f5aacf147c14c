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
            GetSettingsTabControl().TabPages.Remove(GetSecondTabPage())
            Dim oGateway As New ProfileGateway
            ''General tab
            oReader = oGateway.LoadAll()
            If oReader.HasRows Then
                oReader.Read()
                ''Options           
                GetStatusCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411198721)))
                GetConfirmCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411193419)))
                GetReportCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411193443)))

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

                GetSecondCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411193734)))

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
                If GetSecondCheckBox().Checked = True Then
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

                GetFourthCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411193703)))

                GetSixthCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411193559)))

                GetSeventhTextBox().Text = CStr(oReader(StringResolver.ResolveString(1411193586)))

                GetFirstCheckBox().Checked = System.Convert.ToBoolean(oReader(StringResolver.ResolveString(1411193646)))
                GetThirdTextBox().Text = System.Convert.ToString(oReader(StringResolver.ResolveString(1411193675)))
            End If
            oReader.Close()

            With GetBaudComboBox()
                .Items.Add(StringResolver.ResolveString(1411205943))
                .Items.Add(StringResolver.ResolveString(1411205958))
            End With

            With GetPortComboBox()
                .Items.Add(StringResolver.ResolveString(1411205971))
                .Items.Add(StringResolver.ResolveString(1411205989))
                .Items.Add(StringResolver.ResolveString(1411210369))
            End With

            Dim oService As New RegistrationService
            oReader = oService.ListRegistrationsFiltered(True, False)
            If oReader.HasRows Then
                oReader.Read()
                GetRuleEnabledCheckBox().Checked = True
                PopulateSettingsList()
                With GetBaudComboBox()
                    ' Index 0 is chosen only for this exact string. Any other stored value falls
                    ' to index 1, and SaveSettings writes index 1 back as a different string.
                    If oReader(StringResolver.ResolveString(1411195445)) = StringResolver.ResolveString(1411206008) Then
                        .SelectedIndex = 0
                    Else
                        .SelectedIndex = 1
                    End If
                End With
                With GetPortComboBox()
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
                GetDeliveryCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411195395)))
                GetRetryCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411195369)))
            End If
            oReader.Close()

            oReader = oService.ListRegistrationsFiltered(True, True)
            If oReader.HasRows Then
                oReader.Read()
                GetFifthCheckBox().Checked = True
            End If
            oReader.Close()

            Dim oWriter As New FlaggedWriter
            oReader = oWriter.ReadRecords()
            ' This reader is not closed here. The Finally block disposes it, since oReader still
            ' refers to it.
            If oReader.HasRows = True Then
                oReader.Read()
                GetToggleCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411199908)))
                GetAutoStartCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411199936)))
                GetPathCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411199996)))
                GetPathTextBox().Text = oReader(StringResolver.ResolveString(1411197977)).ToString
                GetLoggingCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411198003)))
                GetOptionCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411198059)))
                GetValueTextBox().Text = oReader(StringResolver.ResolveString(1411198082)).ToString
                GetNameCheckBox().Checked = CBool(oReader(StringResolver.ResolveString(1411198129)))
                GetNameTextBox().Text = oReader(StringResolver.ResolveString(1411198185)).ToString
            End If

            ' Both combos start with an extra leading item, so the three character-set entries sit
            ' one index later than in cboCharacter.
            GetThirdComboBox().Items.Clear()
            With GetThirdComboBox()
                .Items.Add(StringResolver.ResolveString(1411211337))
                .Items.Add(StringResolver.ResolveString(1411205802))
                .Items.Add(StringResolver.ResolveString(1411205837))
                .Items.Add(StringResolver.ResolveString(1411205852))
                .SelectedIndex = 0
            End With
            GetSecondComboBox().Items.Clear()
            With GetSecondComboBox()
                .Items.Add(StringResolver.ResolveString(1411211337))
                .Items.Add(StringResolver.ResolveString(1411205802))
                .Items.Add(StringResolver.ResolveString(1411205837))
                .Items.Add(StringResolver.ResolveString(1411205852))
                .SelectedIndex = 0
            End With

            Call PopulateLists()

        Catch ex As Exception
            Dim strMessage As String = StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace
            AppHelper.ReportError(strMessage)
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
    Private Sub OnCancelClick(ByVal pSender As System.Object, ByVal pE As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save General Settings
    ''' </summary>
    ''' <param name="pSender">Object</param>
    ''' <param name="pE">EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub SaveSettings(ByVal pSender As Object, ByVal pE As System.EventArgs)
        Dim lngActionType As Long
        Dim strState, strMessage As String

        Try
            strState = String.Empty : strMessage = String.Empty

            Dim oGateway As New ProfileGateway
            Dim oProfile As New ProfileRecord

            ''Check if the SMS Delay is blank
            If Me.txtSMSDelay.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206003)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                GetSettingsTabControl().SelectedIndex = 2
                Me.txtSMSDelay.Focus()
                Exit Sub
            End If
            ''Check if the SMS Delay is valid
            If CLng(Me.txtSMSDelay.Text) < 0 Or CLng(Me.txtSMSDelay.Text) > 60 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206003)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                GetSettingsTabControl().SelectedIndex = 2
                Me.txtSMSDelay.Focus()
                Exit Sub
            End If
            ''Check if the SMS Retry is blank
            If Me.txtSMSRetry.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206022)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                GetSettingsTabControl().SelectedIndex = 2
                Me.txtSMSRetry.Focus()
                Exit Sub
            End If
            If CLng(Me.txtSMSRetry.Text) < 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206037)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                GetSettingsTabControl().SelectedIndex = 2
                Me.txtSMSRetry.Focus()
                Exit Sub
            End If
            ''Check if text is blank for the validity period
            If Me.txtValidityPeriod.Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206056)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                GetSettingsTabControl().SelectedIndex = 2
                Me.txtValidityPeriod.Focus()
                Exit Sub
            End If
            ' Zero is rejected as well, so the stored period is at least 1 plus its unit letter.
            If CLng(Me.txtValidityPeriod.Text) <= 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206079)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                GetSettingsTabControl().SelectedIndex = 2
                Me.txtValidityPeriod.Focus()
                Exit Sub
            End If

            ''Check if the file path is not blank
            If GetPathCheckBox().Checked = True And GetPathTextBox().Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206066)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                GetSettingsTabControl().SelectedIndex = 6
                GetBrowseButton().Focus()
                Exit Sub
            End If

            ''Check if the value is not blank
            If GetOptionCheckBox().Checked = True And GetValueTextBox().Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206081)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                GetSettingsTabControl().SelectedIndex = 6
                GetResetButton().Focus()
                Exit Sub
            End If

            ''Check if the name is not blank
            If GetNameCheckBox().Checked And GetNameTextBox().Text.Trim.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString(StringResolver.ResolveString(1411206100)), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                GetSettingsTabControl().SelectedIndex = 6
                GetNameTextBox().Focus()
                Exit Sub
            End If

            ' Combo index to stored value: 0 is written as 4, 1 as 0, and 2 as 1. LoadSettings
            ' reverses this, sending every stored value other than 0 and 1 to index 0. With no
            ' selection, lngActionType keeps its default of 0.
            Select Case GetPortComboBox().SelectedIndex
                Case 0
                    lngActionType = 4
                Case 1
                    lngActionType = 0
                Case 2
                    lngActionType = 1
            End Select

            If GetBaudComboBox().SelectedIndex = 0 Then
                strState = StringResolver.ResolveString(1411206008)
            Else
                strState = StringResolver.ResolveString(1411206123)
            End If

            ''General Options
            With oProfile
                .SetKey(System.Convert.ToInt32(Me.txtSMSDelay.Text.Trim))
                .SetLevel(System.Convert.ToInt32(Me.txtSMSRetry.Text.Trim))
                .SetFlagOne(GetConfirmCheckBox().Checked)
                .SetFlagTwo(GetReportCheckBox().Checked)
                .SetFlagThree(GetStatusCheckBox().Checked)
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
                .SetActive(GetSixthCheckBox().Checked)
                ' Val reads only the leading numeric part: "12abc" gives 12 and an empty box gives
                ' 0. This cannot throw the way CLng does.
                .SetRank(CInt(Val(GetSeventhTextBox().Text)))
                .SetEnabled(GetFirstCheckBox().Checked)
                .SetDescription(GetThirdTextBox().Text)
                .SetLocked(GetFourthCheckBox().Checked)
                .SetVisible(GetSecondCheckBox().Checked)
                ' Same number-plus-first-letter format as the validity code. cboWPExpiry lists its
                ' units in a different order from cboValidity, so its index mapping in
                ' LoadSettings is different too.
                .SetOwner(Me.txtWPExpiry.Text.Trim & Me.cboWPExpiry.Text.Trim.Substring(0, 1))
                .SetArchived(GetThirdCheckBox().Checked)
                .SetVersion(CInt(Val(GetFourthTextBox().Text)))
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
            If GetRuleEnabledCheckBox().Checked Then
                oService.SetSaveMode(1)
                With oRegistration
                    .SetIsActive(True)
                    .SetIsSubscribed(GetDeliveryCheckBox().Checked)
                    .SetIsVerified(GetRetryCheckBox().Checked)
                    .SetNotes(strState)
                    .SetPriority(CInt(lngActionType))
                    .SetReference(CStr(GetFifthComboBox().SelectedItem))
                End With
                oService.SaveRegistrationWithId(oRegistration, 0)
            End If

            ' This reuses the Registration built for the first rule and replaces only its
            ' reference. The row saved with id 1 therefore carries the first rule's flags, notes
            ' and priority when that rule is enabled, and default values otherwise.
            ' SelectedItem.ToString throws if nothing is selected.
            If GetFifthCheckBox().Checked = True Then
                oService.SetSaveMode(1)
                oRegistration.SetReference(GetFirstComboBox().SelectedItem.ToString)
                oService.SaveRegistrationWithId(oRegistration, 1)
            End If

            Dim oWriter As New FlaggedWriter
            Dim oRecord As New SettingsRecord
            With oRecord
                .SetIsActive(GetToggleCheckBox().Checked)
                .SetIsVisible(GetAutoStartCheckBox().Checked)
                .SetIsLocked(GetPathCheckBox().Checked)
                .SetTitle(GetPathTextBox().Text)
                .SetIsPinned(GetLoggingCheckBox().Checked)
                .SetIsArchived(GetOptionCheckBox().Checked)
                .SetNotes(GetValueTextBox().Text)
                .SetIsDefault(GetNameCheckBox().Checked)
                .SetCode(GetNameTextBox().Text)
            End With
            oWriter.SetEnabledFlag(1)
            oWriter.WriteRecord(oRecord)

            ' DialogResult OK is set only after every store is written. Cancel and validation
            ' failures close or return without it.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Dim strError As String = StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace
            AppHelper.ReportError(strError)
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
    Private Sub OnNumericKeyPress(ByVal pSender As Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtTimeout.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' SMSC validation for numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnDelayKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtSMSC.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' SMS Delay validation for numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnRetryKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtSMSDelay.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' SMS Retry validation for numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnValidityKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtSMSRetry.KeyPress
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' Validity period validation for numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnCountKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs) Handles txtValidityPeriod.KeyPress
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
            strFullCommand = _modem.cfz(strPartialCommand & pE.KeyChar)
            If _modem.oz() = 0 Then
                ' Len is used as a Boolean here, so an empty response appends nothing.
                If Len(strFullCommand) Then
                    Me.txtTerminal.Text = Me.txtTerminal.Text & StringResolver.ResolveString(1411211461) & strFullCommand
                End If
            Else
                MessageBox.Show(_modem.cgi(), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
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
    Private Sub UpdateDelayEnabled(ByVal pSender As System.Object, ByVal pE As System.EventArgs)

        If GetSixthCheckBox().Checked = True Then
            GetSeventhTextBox().Enabled = True
        Else
            GetSeventhTextBox().Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Validation to allow only numbers
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.Windows.Forms.KeyPressEventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub OnPortKeyPress(ByVal pSender As System.Object, ByVal pE As System.Windows.Forms.KeyPressEventArgs)
        pE.KeyChar = Chr(FilterKeyCode(Asc(pE.KeyChar)))
    End Sub

    ''' <summary>
    ''' Sets the default value if the entered value matches the reset value
    ''' </summary>
    ''' <param name="pSender">System.Object</param>
    ''' <param name="pE">System.EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub ResetDefaultText(ByVal pSender As System.Object, ByVal pE As System.EventArgs)
        If Trim(GetSeventhTextBox().Text) = StringResolver.ResolveString(1411193272) Then
            GetSeventhTextBox().Text = StringResolver.ResolveString(1411206114)
        End If
    End Sub

    ''' <summary>
    ''' Scans the ports for connected devices
    ''' </summary>
    ''' <remarks>None</remarks>
    Private Sub ScanDevices()

        Dim blnPortFound As Boolean
        Dim oPort As New ConfigLoader
        blnPortFound = False

        Try
            Dim strPortDetected As String
            Dim arrPorts() As String
            strPortDetected = String.Empty

            ''Temporary set visible to true
            GetValidityPanel().Visible = True

            ''Set the settings in PORT detection
            oPort.os(CInt(GetEncodingComboBox().SelectedItem.ToString))
            oPort.ou(CInt(GetProtocolComboBox().SelectedItem.ToString))
            oPort.os(GetProfileComboBox().SelectedItem.ToString.Substring(0, 1))
            oPort.ot(GetSpeedComboBox().SelectedItem.ToString)
            Dim strFlowControl As String = GetModeComboBox().SelectedItem.ToString
            Select Case strFlowControl
                Case StringResolver.ResolveString(1411206133)
                    oPort.oy(0)
                Case StringResolver.ResolveString(1411204110)
                    oPort.oy(1)
                Case StringResolver.ResolveString(1411204127)
                    oPort.oy(2)
            End Select

            ''Get the list of ports
            arrPorts = oPort.cfh()

            ''Set lower bound, upper bound and current value
            With GetProgressIndicator()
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
                GetPortStatusLabel().Text = AppHelper.Resources2.GetString(StringResolver.ResolveString(1411204142)).Replace(StringResolver.ResolveString(1411190879), arrPorts(intCount))
                ' This lets the status label repaint while each port is probed in turn on the UI
                ' thread.
                Application.DoEvents()
                strPortDetected = oPort.os(arrPorts(intCount), 500)
                If strPortDetected <> String.Empty Then
                    blnPortFound = True

                    Dim matchItem As ListViewItem = GetRuleListView().FindItemWithText(arrPorts(intCount), True, 0, False)

                    ''Only items that are not checked yet, so that the ports do not repeat when checked again.
                    If Not matchItem Is Nothing AndAlso Not matchItem.Checked Then
                        matchItem.Checked = True
                        ' The detection text has the port name removed and is trimmed before
                        ' SaveItem reads it from the text box.
                        GetFirstTextBox().Text = Replace(strPortDetected, arrPorts(intCount), String.Empty).Trim
                        Call SaveItem()
                    End If
                End If

                ''Update the progress bar
                GetProgressIndicator().Value = GetProgressIndicator().Value + 1
            Next intCount
            ' The panel is hidden only on the success path. After an exception it stays visible.
            GetValidityPanel().Visible = False
        Catch ex As Exception
            Dim strMessage As String = StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace
            AppHelper.ReportError(strMessage)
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
    Private Sub BrowseSaveFile(ByVal pSender As System.Object, ByVal pE As System.EventArgs)

        With GetExportDialog()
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
        GetPathTextBox().Text = GetExportDialog().FileName
    End Sub

    ''' <summary>
    ''' Enable or Disable the dependent controls
    ''' </summary>
    ''' <param name="pSender">Object</param>
    ''' <param name="pE">EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub ToggleAutoFields(ByVal pSender As Object, ByVal pE As System.EventArgs)
        If GetToggleCheckBox().Checked Then
            GetSecondaryControl().Enabled = True
            GetGeneralControl().Enabled = True
        Else
            GetSecondaryControl().Enabled = False
            GetGeneralControl().Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Browse Click - Open file
    ''' </summary>
    ''' <param name="pSender">Object</param>
    ''' <param name="pE">EventArgs</param>
    ''' <remarks>None</remarks>
    Private Sub BrowseOpenFile(ByVal pSender As Object, ByVal pE As System.EventArgs)

        With GetImportDialog()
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

        GetValueTextBox().Text = GetImportDialog().FileName

    End Sub

End Class
