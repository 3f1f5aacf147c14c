' Fills the port-settings boxes with fixed choices and adds one row to lvPorts for each port that
' ConfigLoader reports. It then reads the registrations that ListRegistrationsByFlag(False)
' returns, adds the modem names to the combo boxes and copies each saved port's settings into its
' row. Selecting a row copies the row's settings and name into the boxes. SaveItem writes the
' boxes back as a new registration and puts the new ID in the row's Tag. Subitem 6 holds the modem
' name, which links rows to cboTerminalModem. Errors go to AppHelper.ReportError and are not
' rethrown.
Imports System.Data.OleDb
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refills cboReadModem from every registration row, including rows without a port. When
    ''' several rows have is_default true, the last one read becomes the selection.
    ''' </summary>
    Private Sub PopulateSettingsList()
        Try
            cboReadModem.Items.Clear()
            Dim db As New RegistrationService
            Using dt As OleDbDataReader = db.ListRegistrationsByFlag(False)
                If dt.HasRows() Then
                    While dt.Read
                        cboReadModem.Items.Add(dt("site_name").ToString())
                        If CBool(dt("is_default")) Then cboReadModem.SelectedItem = dt("site_name").ToString()
                    End While
                End If
            End Using
        Catch e As Exception
            AppHelper.ReportError("Error Initializing Sites: " + e.Message + System.Environment.NewLine + System.Environment.NewLine + e.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the choices of the port settings, lists the ports the modem component finds with the
    ''' settings saved for them, and offers the saved modems.
    ''' </summary>
    Private Sub PopulateLists()
        ' Disposed in Finally, so the port scanner is released even when a later step throws.
        Dim oPort As New ConfigLoader
        Try
            ' These are strings. SaveItem converts them with CInt, and OnPortSelected selects them
            ' by their text, so row subitems must match these strings exactly.
            cboBaudRate.Items.AddRange(New Object() {"110", "300", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
            cboDataBits.Items.AddRange(New Object() {"5", "6", "7", "8"})
            ' Enum.GetNames orders names by value, so index 0 is "None", which is the default
            ' selected below.
            cboParity.Items.AddRange([Enum].GetNames(GetType(System.IO.Ports.Parity)))
            cboStopBits.Items.AddRange(New Object() {"1", "1.5", "2"})
            ' The names ScanDevices turns into the flow-control code 0, 1 or 2.
            cboFlowControl.Items.AddRange(New Object() {StringResolver.ResolveString(1411206133), StringResolver.ResolveString(1411204110), StringResolver.ResolveString(1411204127)})
            ' These defaults stay in place unless a saved row is selected.
            cboBaudRate.SelectedItem = "9600"
            cboDataBits.SelectedItem = "8"
            cboParity.SelectedIndex = 0
            cboStopBits.SelectedIndex = 0
            cboFlowControl.SelectedIndex = 0

            ' Element 0 of the port list is not a port.
            Dim arrPorts() As String = oPort.GetPortNames()
            ' Starting at 1 skips element 0. For an array of three elements, two rows are added.
            ' An array of one element, or an empty one (upper bound -1), adds no rows.
            For intCount As Integer = 1 To arrPorts.GetUpperBound(0)
                ' Seven columns: the port name, then blanks for baud rate, data bits, parity, stop
                ' bits, flow control and modem name.
                lvPorts.Items.Add(New ListViewItem(New String() {arrPorts(intCount), String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty}))
            Next

            PopulateSettingsList()
            Dim oService As New RegistrationService
            Using oReader As OleDbDataReader = oService.ListRegistrationsByFlag(False)
                While oReader.Read
                    ' Rows without a port are the rules SaveSettings writes, not modems.
                    If Not IsDBNull(oReader("City")) Then
                        cboMissCallsModem.Items.Add(oReader("site_name").ToString)
                        cboTerminalModem.Items.Add(oReader("site_name").ToString)
                        ' Matches the whole port name in the first column, not a prefix. A saved
                        ' port that is no longer found gets no row update.
                        Dim oItem As ListViewItem = lvPorts.FindItemWithText(oReader("City").ToString, False, 0, False)
                        If oItem IsNot Nothing Then
                            ' Tag keeps the registration ID so that SaveItem can delete it before
                            ' saving the replacement.
                            oItem.Tag = oReader("ID")
                            oItem.SubItems(1).Text = oReader("Score").ToString
                            oItem.SubItems(2).Text = oReader("Level").ToString
                            oItem.SubItems(3).Text = oReader("Street").ToString
                            oItem.SubItems(4).Text = oReader("Phone").ToString
                            ' HouseNumber holds the flow-control index that SaveItem stores. A
                            ' value outside 0–2 throws, which ends the loop and goes to the
                            ' handler below.
                            oItem.SubItems(5).Text = CStr(cboFlowControl.Items(CInt(oReader("HouseNumber"))))
                            oItem.SubItems(6).Text = oReader("site_name").ToString
                            ' Setting Checked can raise ItemChecked, which OnPortChecked turns
                            ' into a selection.
                            oItem.Checked = True
                        End If
                    End If
                End While
            End Using
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        Finally
            oPort.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the settings of the selected port with the modem name in place of those saved for it
    ''' before, and shows them in its row.
    ''' </summary>
    Private Sub SaveItem() Handles btnSavePort.Click
        If lvPorts.SelectedItems.Count = 0 Then Exit Sub
        Try
            Dim oService As New RegistrationService
            Dim oModem As New Registration
            With oModem
                .SetName(txtModemName.Text.Trim)
                .SetCity(lvPorts.SelectedItems(0).Text)
                .SetScore(CInt(cboBaudRate.SelectedItem))
                .SetLevel(CInt(cboDataBits.SelectedItem))
                .SetStreet(CStr(cboParity.SelectedItem))
                .SetPhone(CStr(cboStopBits.SelectedItem))
                .SetHouseNumber(cboFlowControl.SelectedIndex)
            End With
            oService.SetSaveMode(1)
            With lvPorts.SelectedItems(0)
                ' Deleting the old registration first keeps one registration per port.
                If .Tag IsNot Nothing Then oService.DeleteRegistration(CInt(.Tag))
                oService.SaveRegistration(oModem)
                ' The new ID replaces the old one, so the next save of this port deletes this
                ' registration.
                .Tag = oModem.GetId()
                .SubItems(1).Text = CStr(cboBaudRate.SelectedItem)
                .SubItems(2).Text = CStr(cboDataBits.SelectedItem)
                .SubItems(3).Text = CStr(cboParity.SelectedItem)
                .SubItems(4).Text = CStr(cboStopBits.SelectedItem)
                ' This text matches what PopulateLists derives from the stored index, so both
                ' paths show the same name.
                .SubItems(5).Text = CStr(cboFlowControl.SelectedItem)
                .SubItems(6).Text = oModem.GetName()
                .Checked = True
            End With
            ' All three lists receive each name together, so checking one list is enough to keep
            ' names from repeating.
            If Not cboTerminalModem.Items.Contains(oModem.GetName()) Then
                cboReadModem.Items.Add(oModem.GetName())
                cboMissCallsModem.Items.Add(oModem.GetName())
                cboTerminalModem.Items.Add(oModem.GetName())
            End If
        Catch ex As Exception
            AppHelper.ReportError(StringResolver.ResolveString(1411188288) & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' A port checked in the list is the one the port settings show and SaveItem saves.
    ''' </summary>
    Private Sub OnPortChecked(ByVal pSender As Object, ByVal pE As ItemCheckedEventArgs) Handles lvPorts.ItemChecked
        ' Unchecking a row changes nothing.
        If pE.Item.Checked Then pE.Item.Selected = True
    End Sub

    Private Sub OnPortSelected(ByVal pSender As Object, ByVal pE As EventArgs) Handles lvPorts.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared, which leaves no item to
        ' read.
        If lvPorts.SelectedItems.Count = 0 Then Exit Sub
        With lvPorts.SelectedItems(0)
            ' A port never saved keeps the settings shown.
            If .SubItems(1).Text.Length > 0 Then
                cboBaudRate.SelectedItem = .SubItems(1).Text
                cboDataBits.SelectedItem = .SubItems(2).Text
                cboParity.SelectedItem = .SubItems(3).Text
                cboStopBits.SelectedItem = .SubItems(4).Text
                cboFlowControl.SelectedItem = .SubItems(5).Text
            End If
            ' Always copied, so an unsaved port clears the name box.
            txtModemName.Text = .SubItems(6).Text
        End With
    End Sub

    ''' <summary>
    ''' The terminal talks to the modem chosen here, on the port the list shows for it.
    ''' </summary>
    Private Sub OnTerminalModemChanged(ByVal pSender As Object, ByVal pE As EventArgs) Handles cboTerminalModem.SelectedIndexChanged
        ' Every row whose name matches reconnects in turn, so the last matching port wins. With no
        ' match, _modem is left unchanged.
        For Each oItem As ListViewItem In lvPorts.Items
            If oItem.SubItems(6).Text = CStr(cboTerminalModem.SelectedItem) Then
                _modem.SetDeviceName(oItem.Text)
                _modem.AutoConnect()
            End If
        Next
    End Sub

End Class
