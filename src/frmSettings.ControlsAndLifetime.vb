' Holds the settings form's controls and two lifetime handlers. The controls cover modem name and
' port saving, PIN, SMSC, timeout, expiry options, a modem log, missed-call polling, terminal and
' USSD encoding, and SMS reading. Because every control field is declared WithEvents, other parts
' of this partial class can attach handlers to them with Handles clauses. The first activation
' with AutoDetect set triggers a device scan. Closing the form disposes the _modem instance, which
' ties that object's lifetime to the form.
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are WithEvents fields, so they must be assigned before any Handles-bound events fire.
    ''' Replacing one at runtime moves its handlers to the new control.
    ''' </summary>
    Friend WithEvents flowControlColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents modemNameColumnHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents savePortLabel As System.Windows.Forms.Label
    Friend WithEvents savePortButton As System.Windows.Forms.Button
    Friend WithEvents modemNameLabel As System.Windows.Forms.Label
    Friend WithEvents modemNameTextBox As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pinTextBox As System.Windows.Forms.TextBox
    Public WithEvents txtTimeout As System.Windows.Forms.TextBox
    Public WithEvents txtSMSC As System.Windows.Forms.TextBox
    Public WithEvents lblTimeoutRange As System.Windows.Forms.Label
    Public WithEvents lblTimeout As System.Windows.Forms.Label
    Public WithEvents lblSMSC As System.Windows.Forms.Label
    Public WithEvents lblPIN As System.Windows.Forms.Label
    Friend WithEvents getModemNameLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents modemNameHintLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' The group boxes and layout panels use the custom RightToLeft container types instead of the
    ''' standard WinForms ones.
    ''' </summary>
    Friend WithEvents wpSettingsGroup As RightToLeftGroupBox
    Public WithEvents cboWPExpiry As System.Windows.Forms.ComboBox
    Public WithEvents txtWPExpiry As System.Windows.Forms.TextBox
    Friend WithEvents wpCreatedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents miscTab As System.Windows.Forms.TabPage
    Friend WithEvents modemLogGroup As RightToLeftGroupBox
    Friend WithEvents modemLogButton As System.Windows.Forms.Button
    Friend WithEvents modemLogTextBox As System.Windows.Forms.TextBox
    Friend WithEvents modemLogCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents wpExpiresOnCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents missCallsTab As System.Windows.Forms.TabPage
    Friend WithEvents missCallsLabel As System.Windows.Forms.Label
    Friend WithEvents pollMissCallsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents pollMissCallsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents readMissCallsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents missCallsModemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents terminalUssdPanel As RightToLeftLayoutPanel
    Friend WithEvents ussdPromptLabel As System.Windows.Forms.Label
    Friend WithEvents ussdOutputEncodingLabel As System.Windows.Forms.Label
    Friend WithEvents ussdInputEncodingLabel As System.Windows.Forms.Label
    Friend WithEvents ussdOutputEncodeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ussdInputEncodeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents terminalModemLabel As System.Windows.Forms.Label
    Friend WithEvents terminalModemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents terminalInputLabel As System.Windows.Forms.Label
    Friend WithEvents terminalOutputLabel As System.Windows.Forms.Label
    Friend WithEvents ussdInputLabel As System.Windows.Forms.Label
    Friend WithEvents ussdOutputLabel As System.Windows.Forms.Label
    Friend WithEvents ussdResponseTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ussdTextBox As System.Windows.Forms.TextBox
    Public WithEvents txtTerminal As System.Windows.Forms.TextBox
    Friend WithEvents ussdButton As System.Windows.Forms.Button
    Friend WithEvents terminalCommandLabel As System.Windows.Forms.Label
    Friend WithEvents readHintLabel As System.Windows.Forms.Label
    Friend WithEvents readPanel As RightToLeftLayoutPanel
    Friend WithEvents pollLabel As System.Windows.Forms.Label
    Friend WithEvents pollTextBox As System.Windows.Forms.TextBox
    Friend WithEvents pollCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents readSmsModemLabel As System.Windows.Forms.Label
    Friend WithEvents readSmsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents readModemComboBox As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Activated fires each time the form regains focus, not only on first display. The AutoDetect
    ''' check keeps a scan from running on every focus change.
    ''' </summary>
    Private Sub AutoDetectOnActivated(sender As Object, e As EventArgs) Handles Me.Activated
        If CBool(AutoDetect) Then
            ' The flag is cleared before ScanDevices runs. If the scan makes the form lose and
            ' regain focus, the re-raised Activated event then finds AutoDetect false and does not
            ' start a nested second scan.
            AutoDetect = False
            ScanDevices()
        End If
    End Sub

    ''' <summary>
    ''' This method overloads the base OnFormClosed by signature and does not override it, so it
    ''' runs only through the Handles clause. The base method still raises the event. After this
    ''' runs, _modem is disposed, so no later code on this form should use it.
    ''' </summary>
    Private Overloads Sub OnFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        _modem.Dispose()
    End Sub

End Class
