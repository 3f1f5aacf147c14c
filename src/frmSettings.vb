' Builds the settings dialog for serial-port modems and their message options, grouped into port,
' send, read, auto-reply, terminal/USSD, missed-call and miscellaneous tabs. The constructor first
' sets the thread's UI culture from AppHelper.DefaultCulture and only then runs
' InitializeComponent, so the controls are built under that culture. If the culture reads right to
' left, it mirrors the form and the listed containers and stores right-to-left message box options
' in AppHelper for other code to use. The private fields hold the form's auto-detect flag, a
' ConfigLoader, the selected number and a busy flag.
Imports System.Threading
Imports System.Globalization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region "Form"

    Private _autoDetect As Boolean
    ''' <summary>
    ''' Created together with the form, so each frmSettings instance has its own ConfigLoader.
    ''' </summary>
    Private _modem As New ConfigLoader
    ''' <summary>
    ''' Starts as String.Empty rather than Nothing, so string members can be called on it before any
    ''' number is chosen.
    ''' </summary>
    Private _selectedNumber As String = String.Empty
    ''' <summary>
    ''' Starts False, so a new form begins in the not-busy state.
    ''' </summary>
    Private _isBusy As Boolean = False

    ''' <summary>
    ''' The culture is set before InitializeComponent and the layout is mirrored after it; that
    ''' order is required because the containers mirrored below exist only once InitializeComponent
    ''' has run.
    ''' </summary>
    Public Sub New()
        ' This changes the UI culture of the whole calling thread, not just this form, so anything
        ' built on this thread later also uses it. New CultureInfo throws if DefaultCulture is not
        ' a recognised culture name, and then the form is never built.
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)
        InitializeComponent()

        ' The check reads the culture that was just set, so whether the form is mirrored follows
        ' only from AppHelper.DefaultCulture.
        If Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft Then
            ' The two flags are combined with Or so that message boxes elsewhere both read right
            ' to left and align text to the right. The value is kept in AppHelper rather than on
            ' the form.
            AppHelper.MessageOptions = MessageBoxOptions.RtlReading Or MessageBoxOptions.RightAlign
            ' Child controls whose RightToLeft is left at Inherit take this value from the form.
            Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            ' Only the nine containers called here get SetRightToLeftLayout. A new
            ' RightToLeftGroupBox or RightToLeftLayoutPanel needs its own call in this block to be
            ' treated the same way.
            grpAutoreplyRestrictions.SetRightToLeftLayout(True)
            grpAutoreplySettings.SetRightToLeftLayout(True)
            grpPortModem.SetRightToLeftLayout(True)
            grpReadSMSSettings.SetRightToLeftLayout(True)
            grpWPSettings.SetRightToLeftLayout(True)
            gbMessageSettings.SetRightToLeftLayout(True)
            grpModemLog.SetRightToLeftLayout(True)
            pnlTerminalUSSD.SetRightToLeftLayout(True)
            pnlRead.SetRightToLeftLayout(True)
        Else
            ' 0 is MessageBoxOptions with no flags set. Setting it explicitly clears a
            ' right-to-left value that an earlier form may have stored in AppHelper.
            AppHelper.MessageOptions = 0
        End If

    End Sub

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose runs even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' such as the components container are left untouched.
            If disposing Then
                ' components stays Nothing when no component was added to the container, so it is
                ' checked before use.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are declared WithEvents so that handlers can bind to their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents btnApplySettings As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tabAutoReply As System.Windows.Forms.TabPage
    ''' <summary>
    ''' These group boxes and the two layout panels use custom container types, and those types are
    ''' what receive SetRightToLeftLayout in the constructor.
    ''' </summary>
    Friend WithEvents grpAutoreplyRestrictions As RightToLeftGroupBox
    Friend WithEvents txtAutoreplyNatonalCode As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoreplyNational As System.Windows.Forms.CheckBox
    Friend WithEvents btnBrowseAutoreplyBlacklist As System.Windows.Forms.Button
    Friend WithEvents txtAutoreplyBlacklistFile As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoreplyBlacklist As System.Windows.Forms.CheckBox
    Friend WithEvents grpAutoreplySettings As RightToLeftGroupBox
    Friend WithEvents btnBrowseAutoreplyLog As System.Windows.Forms.Button
    Friend WithEvents txtAutoreplyLogFile As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoreplyLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoreplyKeywordStart As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoReply As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoreplyAddressBook As System.Windows.Forms.CheckBox
    Friend WithEvents tabTerm As System.Windows.Forms.TabPage
    Friend WithEvents tabRead As System.Windows.Forms.TabPage
    Friend WithEvents grpReadSMSSettings As RightToLeftGroupBox
    Friend WithEvents chkDeleteInboxMsg As System.Windows.Forms.CheckBox
    Friend WithEvents chkInboxConcatenate As System.Windows.Forms.CheckBox
    Friend WithEvents cboReadType As System.Windows.Forms.ComboBox
    Friend WithEvents cboMessageMemory As System.Windows.Forms.ComboBox
    Friend WithEvents tabSend As System.Windows.Forms.TabPage
    Friend WithEvents grpMsgSending As RightToLeftGroupBox
    Friend WithEvents gbMessageSettings As RightToLeftGroupBox
    Friend WithEvents chkConcatenate As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeliveryReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlert As System.Windows.Forms.CheckBox
    Friend WithEvents tabPort As System.Windows.Forms.TabPage
    Friend WithEvents pnlModemDetect As System.Windows.Forms.Panel
    Friend WithEvents lblDetectModem As System.Windows.Forms.Label
    Friend WithEvents pgModemDetect As System.Windows.Forms.ProgressBar
    Friend WithEvents grpPortModem As RightToLeftGroupBox
    Friend WithEvents lblFlowControl As System.Windows.Forms.Label
    Friend WithEvents lblStopBits As System.Windows.Forms.Label
    Friend WithEvents cboFlowControl As System.Windows.Forms.ComboBox
    Friend WithEvents cboStopBits As System.Windows.Forms.ComboBox
    Friend WithEvents lblParity As System.Windows.Forms.Label
    Friend WithEvents lblDatabits As System.Windows.Forms.Label
    Friend WithEvents lblBaudRate As System.Windows.Forms.Label
    Friend WithEvents cboParity As System.Windows.Forms.ComboBox
    Friend WithEvents cboDataBits As System.Windows.Forms.ComboBox
    Friend WithEvents cboBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents btnAutoDetectModem As System.Windows.Forms.Button
    ''' <summary>
    ''' Columns clPort through clModemName give each listed port its name, serial settings and modem
    ''' name.
    ''' </summary>
    Friend WithEvents lvPorts As System.Windows.Forms.ListView
    Friend WithEvents clPort As System.Windows.Forms.ColumnHeader
    Friend WithEvents clBaudRate As System.Windows.Forms.ColumnHeader
    Friend WithEvents clDataBits As System.Windows.Forms.ColumnHeader
    Friend WithEvents clParity As System.Windows.Forms.ColumnHeader
    Friend WithEvents clStopBits As System.Windows.Forms.ColumnHeader
    Friend WithEvents clFlowControl As System.Windows.Forms.ColumnHeader
    Friend WithEvents clModemName As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Hosts the port, send, read, auto-reply, terminal, missed-call and miscellaneous tab pages
    ''' declared in this class.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnSavePort As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtModemName As System.Windows.Forms.TextBox
    Friend WithEvents txtPin As System.Windows.Forms.TextBox
    Friend WithEvents lnkGetModemName As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents grpWPSettings As RightToLeftGroupBox
    Friend WithEvents chkWPCreated As System.Windows.Forms.CheckBox
    Friend WithEvents tabMisc As System.Windows.Forms.TabPage
    Friend WithEvents grpModemLog As RightToLeftGroupBox
    Friend WithEvents btnModemLog As System.Windows.Forms.Button
    Friend WithEvents txtModemLog As System.Windows.Forms.TextBox
    Friend WithEvents chkModemLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkWPExpiresOn As System.Windows.Forms.CheckBox
    Friend WithEvents tabMissCalls As System.Windows.Forms.TabPage
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPollMissCalls As System.Windows.Forms.TextBox
    Friend WithEvents chkPollMissCalls As System.Windows.Forms.CheckBox
    Friend WithEvents chkReadMissCalls As System.Windows.Forms.CheckBox
    Friend WithEvents cboMissCallsModem As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the terminal modem selector, the USSD input and output encodings, the request box and
    ''' the response box, and is mirrored together with the group boxes.
    ''' </summary>
    Friend WithEvents pnlTerminalUSSD As RightToLeftLayoutPanel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboUSSDOutputEncode As System.Windows.Forms.ComboBox
    Friend WithEvents cboUSSDInputEncode As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboTerminalModem As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUSSDResponse As System.Windows.Forms.TextBox
    Friend WithEvents txtUSSD As System.Windows.Forms.TextBox
    Friend WithEvents btnUSSD As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the read-modem selector and the polling controls, and is mirrored in the constructor
    ''' together with pnlTerminalUSSD.
    ''' </summary>
    Friend WithEvents pnlRead As RightToLeftLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPoll As System.Windows.Forms.TextBox
    Friend WithEvents chkPoll As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkReadSMS As System.Windows.Forms.CheckBox
    Friend WithEvents cboReadModem As System.Windows.Forms.ComboBox
#End Region

#End Region

End Class
