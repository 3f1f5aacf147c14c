Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.btnApplySettings = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkAutoReply = New System.Windows.Forms.CheckBox()
        Me.chkAutoreplyAddressBook = New System.Windows.Forms.CheckBox()
        Me.btnAutoDetectModem = New System.Windows.Forms.Button()
        Me.tabAutoReply = New System.Windows.Forms.TabPage()
        Me.tabTerm = New System.Windows.Forms.TabPage()
        Me.tabRead = New System.Windows.Forms.TabPage()
        Me.tabSend = New System.Windows.Forms.TabPage()
        Me.tabPort = New System.Windows.Forms.TabPage()
        Me.pnlModemDetect = New System.Windows.Forms.Panel()
        Me.lblDetectModem = New System.Windows.Forms.Label()
        Me.pgModemDetect = New System.Windows.Forms.ProgressBar()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lvPorts = New System.Windows.Forms.ListView()
        Me.clPort = New System.Windows.Forms.ColumnHeader()
        Me.clBaudRate = New System.Windows.Forms.ColumnHeader()
        Me.clDataBits = New System.Windows.Forms.ColumnHeader()
        Me.clParity = New System.Windows.Forms.ColumnHeader()
        Me.clStopBits = New System.Windows.Forms.ColumnHeader()
        Me.clFlowControl = New System.Windows.Forms.ColumnHeader()
        Me.clModemName = New System.Windows.Forms.ColumnHeader()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabMisc = New System.Windows.Forms.TabPage()
        Me.tabMissCalls = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtPollMissCalls = New System.Windows.Forms.TextBox()
        Me.chkPollMissCalls = New System.Windows.Forms.CheckBox()
        Me.chkReadMissCalls = New System.Windows.Forms.CheckBox()
        Me.cboMissCallsModem = New System.Windows.Forms.ComboBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.grpPortModem = New LannoRel.RightToLeftGroupBox()
        Me.lnkGetModemName = New System.Windows.Forms.LinkLabel()
        Me.btnSavePort = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtModemName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPin = New System.Windows.Forms.TextBox()
        Me.txtTimeout = New System.Windows.Forms.TextBox()
        Me.txtSMSC = New System.Windows.Forms.TextBox()
        Me.lblTimeoutRange = New System.Windows.Forms.Label()
        Me.lblTimeout = New System.Windows.Forms.Label()
        Me.lblSMSC = New System.Windows.Forms.Label()
        Me.lblPIN = New System.Windows.Forms.Label()
        Me.lblFlowControl = New System.Windows.Forms.Label()
        Me.lblStopBits = New System.Windows.Forms.Label()
        Me.cboFlowControl = New System.Windows.Forms.ComboBox()
        Me.cboStopBits = New System.Windows.Forms.ComboBox()
        Me.lblParity = New System.Windows.Forms.Label()
        Me.lblDatabits = New System.Windows.Forms.Label()
        Me.lblBaudRate = New System.Windows.Forms.Label()
        Me.cboParity = New System.Windows.Forms.ComboBox()
        Me.cboDataBits = New System.Windows.Forms.ComboBox()
        Me.cboBaudRate = New System.Windows.Forms.ComboBox()
        Me.grpWPSettings = New LannoRel.RightToLeftGroupBox()
        Me.chkWPExpiresOn = New System.Windows.Forms.CheckBox()
        Me.cboWPExpiry = New System.Windows.Forms.ComboBox()
        Me.txtWPExpiry = New System.Windows.Forms.TextBox()
        Me.chkWPCreated = New System.Windows.Forms.CheckBox()
        Me.grpMsgSending = New LannoRel.RightToLeftGroupBox()
        Me.txtSMSRetry = New System.Windows.Forms.TextBox()
        Me.txtSMSDelay = New System.Windows.Forms.TextBox()
        Me.lblIntervalRange = New System.Windows.Forms.Label()
        Me.lblSMSRetry = New System.Windows.Forms.Label()
        Me.lblSMSInterval = New System.Windows.Forms.Label()
        Me.gbMessageSettings = New LannoRel.RightToLeftGroupBox()
        Me.cboValidity = New System.Windows.Forms.ComboBox()
        Me.txtValidityPeriod = New System.Windows.Forms.TextBox()
        Me.lblEncoding = New System.Windows.Forms.Label()
        Me.cboCharacter = New System.Windows.Forms.ComboBox()
        Me.lblValidity = New System.Windows.Forms.Label()
        Me.chkConcatenate = New System.Windows.Forms.CheckBox()
        Me.chkDeliveryReport = New System.Windows.Forms.CheckBox()
        Me.chkAlert = New System.Windows.Forms.CheckBox()
        Me.pnlRead = New LannoRel.RightToLeftLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPoll = New System.Windows.Forms.TextBox()
        Me.chkPoll = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chkReadSMS = New System.Windows.Forms.CheckBox()
        Me.cboReadModem = New System.Windows.Forms.ComboBox()
        Me.grpReadSMSSettings = New LannoRel.RightToLeftGroupBox()
        Me.chkDeleteInboxMsg = New System.Windows.Forms.CheckBox()
        Me.chkInboxConcatenate = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboReadType = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboMessageMemory = New System.Windows.Forms.ComboBox()
        Me.pnlTerminalUSSD = New LannoRel.RightToLeftLayoutPanel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cboUSSDOutputEncode = New System.Windows.Forms.ComboBox()
        Me.cboUSSDInputEncode = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboTerminalModem = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtUSSDResponse = New System.Windows.Forms.TextBox()
        Me.txtUSSD = New System.Windows.Forms.TextBox()
        Me.txtTerminal = New System.Windows.Forms.TextBox()
        Me.btnUSSD = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grpAutoreplyRestrictions = New LannoRel.RightToLeftGroupBox()
        Me.txtAutoreplyNatonalCode = New System.Windows.Forms.TextBox()
        Me.chkAutoreplyNational = New System.Windows.Forms.CheckBox()
        Me.btnBrowseAutoreplyBlacklist = New System.Windows.Forms.Button()
        Me.txtAutoreplyBlacklistFile = New System.Windows.Forms.TextBox()
        Me.chkAutoreplyBlacklist = New System.Windows.Forms.CheckBox()
        Me.grpAutoreplySettings = New LannoRel.RightToLeftGroupBox()
        Me.btnBrowseAutoreplyLog = New System.Windows.Forms.Button()
        Me.txtAutoreplyLogFile = New System.Windows.Forms.TextBox()
        Me.chkAutoreplyLog = New System.Windows.Forms.CheckBox()
        Me.chkAutoreplyKeywordStart = New System.Windows.Forms.CheckBox()
        Me.grpModemLog = New LannoRel.RightToLeftGroupBox()
        Me.btnModemLog = New System.Windows.Forms.Button()
        Me.txtModemLog = New System.Windows.Forms.TextBox()
        Me.chkModemLog = New System.Windows.Forms.CheckBox()
        Me.tabAutoReply.SuspendLayout()
        Me.tabTerm.SuspendLayout()
        Me.tabRead.SuspendLayout()
        Me.tabSend.SuspendLayout()
        Me.tabPort.SuspendLayout()
        Me.pnlModemDetect.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabMisc.SuspendLayout()
        Me.tabMissCalls.SuspendLayout()
        Me.grpPortModem.SuspendLayout()
        Me.grpWPSettings.SuspendLayout()
        Me.grpMsgSending.SuspendLayout()
        Me.gbMessageSettings.SuspendLayout()
        Me.pnlRead.SuspendLayout()
        Me.grpReadSMSSettings.SuspendLayout()
        Me.pnlTerminalUSSD.SuspendLayout()
        Me.grpAutoreplyRestrictions.SuspendLayout()
        Me.grpAutoreplySettings.SuspendLayout()
        Me.grpModemLog.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnApplySettings
        '
        resources.ApplyResources(Me.btnApplySettings, StringResolver.ResolveString(1411209065))
        Me.btnApplySettings.Name = StringResolver.ResolveString(1411209065)
        Me.btnApplySettings.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.btnCancel, StringResolver.ResolveString(1411187836))
        Me.btnCancel.Name = StringResolver.ResolveString(1411187836)
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'chkAutoReply
        '
        resources.ApplyResources(Me.chkAutoReply, StringResolver.ResolveString(1411209078))
        Me.chkAutoReply.Name = StringResolver.ResolveString(1411209078)
        Me.ToolTip1.SetToolTip(Me.chkAutoReply, resources.GetString(StringResolver.ResolveString(1411209091)))
        Me.chkAutoReply.UseVisualStyleBackColor = True
        '
        'chkAutoreplyAddressBook
        '
        resources.ApplyResources(Me.chkAutoreplyAddressBook, StringResolver.ResolveString(1411209124))
        Me.chkAutoreplyAddressBook.Name = StringResolver.ResolveString(1411209124)
        Me.chkAutoreplyAddressBook.UseVisualStyleBackColor = True
        '
        'btnAutoDetectModem
        '
        resources.ApplyResources(Me.btnAutoDetectModem, StringResolver.ResolveString(1411209162))
        Me.btnAutoDetectModem.Name = StringResolver.ResolveString(1411209162)
        Me.btnAutoDetectModem.UseVisualStyleBackColor = True
        '
        'tabAutoReply
        '
        Me.tabAutoReply.Controls.Add(Me.grpAutoreplyRestrictions)
        Me.tabAutoReply.Controls.Add(Me.grpAutoreplySettings)
        Me.tabAutoReply.Controls.Add(Me.chkAutoReply)
        Me.tabAutoReply.Controls.Add(Me.chkAutoreplyAddressBook)
        resources.ApplyResources(Me.tabAutoReply, StringResolver.ResolveString(1411209197))
        Me.tabAutoReply.Name = StringResolver.ResolveString(1411209197)
        Me.tabAutoReply.UseVisualStyleBackColor = True
        '
        'tabTerm
        '
        Me.tabTerm.Controls.Add(Me.pnlTerminalUSSD)
        resources.ApplyResources(Me.tabTerm, StringResolver.ResolveString(1411209214))
        Me.tabTerm.Name = StringResolver.ResolveString(1411209214)
        Me.tabTerm.UseVisualStyleBackColor = True
        '
        'tabRead
        '
        Me.tabRead.Controls.Add(Me.pnlRead)
        Me.tabRead.Controls.Add(Me.grpReadSMSSettings)
        resources.ApplyResources(Me.tabRead, StringResolver.ResolveString(1411207180))
        Me.tabRead.Name = StringResolver.ResolveString(1411207180)
        Me.tabRead.UseVisualStyleBackColor = True
        '
        'tabSend
        '
        Me.tabSend.Controls.Add(Me.grpWPSettings)
        Me.tabSend.Controls.Add(Me.grpMsgSending)
        Me.tabSend.Controls.Add(Me.gbMessageSettings)
        resources.ApplyResources(Me.tabSend, StringResolver.ResolveString(1411207170))
        Me.tabSend.Name = StringResolver.ResolveString(1411207170)
        Me.tabSend.UseVisualStyleBackColor = True
        '
        'tabPort
        '
        Me.tabPort.Controls.Add(Me.pnlModemDetect)
        Me.tabPort.Controls.Add(Me.Label15)
        Me.tabPort.Controls.Add(Me.Label12)
        Me.tabPort.Controls.Add(Me.grpPortModem)
        Me.tabPort.Controls.Add(Me.btnAutoDetectModem)
        Me.tabPort.Controls.Add(Me.lvPorts)
        resources.ApplyResources(Me.tabPort, StringResolver.ResolveString(1411207184))
        Me.tabPort.Name = StringResolver.ResolveString(1411207184)
        Me.tabPort.UseVisualStyleBackColor = True
        '
        'pnlModemDetect
        '
        Me.pnlModemDetect.BackColor = System.Drawing.Color.Transparent
        Me.pnlModemDetect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlModemDetect.Controls.Add(Me.lblDetectModem)
        Me.pnlModemDetect.Controls.Add(Me.pgModemDetect)
        resources.ApplyResources(Me.pnlModemDetect, StringResolver.ResolveString(1411207206))
        Me.pnlModemDetect.Name = StringResolver.ResolveString(1411207206)
        '
        'lblDetectModem
        '
        Me.lblDetectModem.AutoEllipsis = True
        Me.lblDetectModem.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.lblDetectModem, StringResolver.ResolveString(1411207245))
        Me.lblDetectModem.Name = StringResolver.ResolveString(1411207245)
        '
        'pgModemDetect
        '
        resources.ApplyResources(Me.pgModemDetect, StringResolver.ResolveString(1411207256))
        Me.pgModemDetect.Name = StringResolver.ResolveString(1411207256)
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.Label15, StringResolver.ResolveString(1411207268))
        Me.Label15.Name = StringResolver.ResolveString(1411207268)
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, StringResolver.ResolveString(1411218016))
        Me.Label12.Name = StringResolver.ResolveString(1411218016)
        '
        'lvPorts
        '
        Me.lvPorts.CheckBoxes = True
        Me.lvPorts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clPort, Me.clBaudRate, Me.clDataBits, Me.clParity, Me.clStopBits, Me.clFlowControl, Me.clModemName})
        Me.lvPorts.FullRowSelect = True
        resources.ApplyResources(Me.lvPorts, StringResolver.ResolveString(1411207290))
        Me.lvPorts.MultiSelect = False
        Me.lvPorts.Name = StringResolver.ResolveString(1411207290)
        Me.lvPorts.UseCompatibleStateImageBehavior = False
        Me.lvPorts.View = System.Windows.Forms.View.Details
        '
        'clPort
        '
        resources.ApplyResources(Me.clPort, StringResolver.ResolveString(1411207304))
        '
        'clBaudRate
        '
        resources.ApplyResources(Me.clBaudRate, StringResolver.ResolveString(1411207327))
        '
        'clDataBits
        '
        resources.ApplyResources(Me.clDataBits, StringResolver.ResolveString(1411207342))
        '
        'clParity
        '
        resources.ApplyResources(Me.clParity, StringResolver.ResolveString(1411207353))
        '
        'clStopBits
        '
        resources.ApplyResources(Me.clStopBits, StringResolver.ResolveString(1411207374))
        '
        'clFlowControl
        '
        resources.ApplyResources(Me.clFlowControl, StringResolver.ResolveString(1411207385))
        '
        'clModemName
        '
        resources.ApplyResources(Me.clModemName, StringResolver.ResolveString(1411207397))
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabPort)
        Me.TabControl1.Controls.Add(Me.tabSend)
        Me.TabControl1.Controls.Add(Me.tabRead)
        Me.TabControl1.Controls.Add(Me.tabTerm)
        Me.TabControl1.Controls.Add(Me.tabAutoReply)
        Me.TabControl1.Controls.Add(Me.tabMisc)
        Me.TabControl1.Controls.Add(Me.tabMissCalls)
        resources.ApplyResources(Me.TabControl1, StringResolver.ResolveString(1411207415))
        Me.TabControl1.Name = StringResolver.ResolveString(1411207415)
        Me.TabControl1.SelectedIndex = 0
        '
        'tabMisc
        '
        Me.tabMisc.Controls.Add(Me.grpModemLog)
        resources.ApplyResources(Me.tabMisc, StringResolver.ResolveString(1411207425))
        Me.tabMisc.Name = StringResolver.ResolveString(1411207425)
        Me.tabMisc.UseVisualStyleBackColor = True
        '
        'tabMissCalls
        '
        Me.tabMissCalls.Controls.Add(Me.Label19)
        Me.tabMissCalls.Controls.Add(Me.txtPollMissCalls)
        Me.tabMissCalls.Controls.Add(Me.chkPollMissCalls)
        Me.tabMissCalls.Controls.Add(Me.chkReadMissCalls)
        Me.tabMissCalls.Controls.Add(Me.cboMissCallsModem)
        resources.ApplyResources(Me.tabMissCalls, StringResolver.ResolveString(1411207447))
        Me.tabMissCalls.Name = StringResolver.ResolveString(1411207447)
        Me.tabMissCalls.UseVisualStyleBackColor = True
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, StringResolver.ResolveString(1411217998))
        Me.Label19.Name = StringResolver.ResolveString(1411217998)
        '
        'txtPollMissCalls
        '
        resources.ApplyResources(Me.txtPollMissCalls, StringResolver.ResolveString(1411207456))
        Me.txtPollMissCalls.Name = StringResolver.ResolveString(1411207456)
        '
        'chkPollMissCalls
        '
        resources.ApplyResources(Me.chkPollMissCalls, StringResolver.ResolveString(1411207497))
        Me.chkPollMissCalls.Name = StringResolver.ResolveString(1411207497)
        Me.chkPollMissCalls.UseVisualStyleBackColor = True
        '
        'chkReadMissCalls
        '
        resources.ApplyResources(Me.chkReadMissCalls, StringResolver.ResolveString(1411207510))
        Me.chkReadMissCalls.Name = StringResolver.ResolveString(1411207510)
        Me.chkReadMissCalls.UseVisualStyleBackColor = True
        '
        'cboMissCallsModem
        '
        Me.cboMissCallsModem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboMissCallsModem, StringResolver.ResolveString(1411207551))
        Me.cboMissCallsModem.FormattingEnabled = True
        Me.cboMissCallsModem.Name = StringResolver.ResolveString(1411207551)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = StringResolver.ResolveString(1411191141)
        '
        'grpPortModem
        '
        Me.grpPortModem.Controls.Add(Me.lnkGetModemName)
        Me.grpPortModem.Controls.Add(Me.btnSavePort)
        Me.grpPortModem.Controls.Add(Me.Label14)
        Me.grpPortModem.Controls.Add(Me.txtModemName)
        Me.grpPortModem.Controls.Add(Me.Label1)
        Me.grpPortModem.Controls.Add(Me.txtPin)
        Me.grpPortModem.Controls.Add(Me.txtTimeout)
        Me.grpPortModem.Controls.Add(Me.txtSMSC)
        Me.grpPortModem.Controls.Add(Me.lblTimeoutRange)
        Me.grpPortModem.Controls.Add(Me.lblTimeout)
        Me.grpPortModem.Controls.Add(Me.lblSMSC)
        Me.grpPortModem.Controls.Add(Me.lblPIN)
        Me.grpPortModem.Controls.Add(Me.lblFlowControl)
        Me.grpPortModem.Controls.Add(Me.lblStopBits)
        Me.grpPortModem.Controls.Add(Me.cboFlowControl)
        Me.grpPortModem.Controls.Add(Me.cboStopBits)
        Me.grpPortModem.Controls.Add(Me.lblParity)
        Me.grpPortModem.Controls.Add(Me.lblDatabits)
        Me.grpPortModem.Controls.Add(Me.lblBaudRate)
        Me.grpPortModem.Controls.Add(Me.cboParity)
        Me.grpPortModem.Controls.Add(Me.cboDataBits)
        Me.grpPortModem.Controls.Add(Me.cboBaudRate)
        resources.ApplyResources(Me.grpPortModem, StringResolver.ResolveString(1411207559))
        Me.grpPortModem.SetRightToLeftLayout(False)
        Me.grpPortModem.Name = StringResolver.ResolveString(1411207559)
        Me.grpPortModem.TabStop = False
        '
        'lnkGetModemName
        '
        resources.ApplyResources(Me.lnkGetModemName, StringResolver.ResolveString(1411207568))
        Me.lnkGetModemName.Name = StringResolver.ResolveString(1411207568)
        Me.lnkGetModemName.TabStop = True
        '
        'btnSavePort
        '
        resources.ApplyResources(Me.btnSavePort, StringResolver.ResolveString(1411207614))
        Me.btnSavePort.Name = StringResolver.ResolveString(1411207614)
        Me.btnSavePort.UseVisualStyleBackColor = True
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, StringResolver.ResolveString(1411218038))
        Me.Label14.Name = StringResolver.ResolveString(1411218038)
        '
        'txtModemName
        '
        resources.ApplyResources(Me.txtModemName, StringResolver.ResolveString(1411207624))
        Me.txtModemName.Name = StringResolver.ResolveString(1411207624)
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, StringResolver.ResolveString(1411191155))
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = StringResolver.ResolveString(1411191155)
        '
        'txtPin
        '
        resources.ApplyResources(Me.txtPin, StringResolver.ResolveString(1411207637))
        Me.txtPin.Name = StringResolver.ResolveString(1411207637)
        Me.ToolTip1.SetToolTip(Me.txtPin, resources.GetString(StringResolver.ResolveString(1411207656)))
        '
        'txtTimeout
        '
        Me.txtTimeout.AcceptsReturn = True
        Me.txtTimeout.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeout.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtTimeout, StringResolver.ResolveString(1411207671))
        Me.txtTimeout.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeout.Name = StringResolver.ResolveString(1411207671)
        Me.ToolTip1.SetToolTip(Me.txtTimeout, resources.GetString(StringResolver.ResolveString(1411207686)))
        '
        'txtSMSC
        '
        Me.txtSMSC.AcceptsReturn = True
        Me.txtSMSC.BackColor = System.Drawing.SystemColors.Window
        Me.txtSMSC.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtSMSC, StringResolver.ResolveString(1411207721))
        Me.txtSMSC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSMSC.Name = StringResolver.ResolveString(1411207721)
        Me.ToolTip1.SetToolTip(Me.txtSMSC, resources.GetString(StringResolver.ResolveString(1411207743)))
        '
        'lblTimeoutRange
        '
        resources.ApplyResources(Me.lblTimeoutRange, StringResolver.ResolveString(1411207749))
        Me.lblTimeoutRange.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeoutRange.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeoutRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeoutRange.Name = StringResolver.ResolveString(1411207749)
        '
        'lblTimeout
        '
        Me.lblTimeout.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeout.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblTimeout, StringResolver.ResolveString(1411207763))
        Me.lblTimeout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeout.Name = StringResolver.ResolveString(1411207763)
        '
        'lblSMSC
        '
        Me.lblSMSC.BackColor = System.Drawing.Color.Transparent
        Me.lblSMSC.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblSMSC, StringResolver.ResolveString(1411207778))
        Me.lblSMSC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSMSC.Name = StringResolver.ResolveString(1411207778)
        '
        'lblPIN
        '
        Me.lblPIN.BackColor = System.Drawing.Color.Transparent
        Me.lblPIN.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblPIN, StringResolver.ResolveString(1411207792))
        Me.lblPIN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPIN.Name = StringResolver.ResolveString(1411207792)
        '
        'lblFlowControl
        '
        resources.ApplyResources(Me.lblFlowControl, StringResolver.ResolveString(1411207815))
        Me.lblFlowControl.Name = StringResolver.ResolveString(1411207815)
        '
        'lblStopBits
        '
        resources.ApplyResources(Me.lblStopBits, StringResolver.ResolveString(1411207826))
        Me.lblStopBits.Name = StringResolver.ResolveString(1411207826)
        '
        'cboFlowControl
        '
        Me.cboFlowControl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboFlowControl, StringResolver.ResolveString(1411207868))
        Me.cboFlowControl.FormattingEnabled = True
        Me.cboFlowControl.Name = StringResolver.ResolveString(1411207868)
        '
        'cboStopBits
        '
        Me.cboStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboStopBits, StringResolver.ResolveString(1411207883))
        Me.cboStopBits.FormattingEnabled = True
        Me.cboStopBits.Name = StringResolver.ResolveString(1411207883)
        '
        'lblParity
        '
        resources.ApplyResources(Me.lblParity, StringResolver.ResolveString(1411207893))
        Me.lblParity.Name = StringResolver.ResolveString(1411207893)
        '
        'lblDatabits
        '
        resources.ApplyResources(Me.lblDatabits, StringResolver.ResolveString(1411207909))
        Me.lblDatabits.Name = StringResolver.ResolveString(1411207909)
        '
        'lblBaudRate
        '
        resources.ApplyResources(Me.lblBaudRate, StringResolver.ResolveString(1411207927))
        Me.lblBaudRate.Name = StringResolver.ResolveString(1411207927)
        '
        'cboParity
        '
        Me.cboParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboParity, StringResolver.ResolveString(1411207937))
        Me.cboParity.FormattingEnabled = True
        Me.cboParity.Name = StringResolver.ResolveString(1411207937)
        '
        'cboDataBits
        '
        Me.cboDataBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboDataBits, StringResolver.ResolveString(1411207953))
        Me.cboDataBits.FormattingEnabled = True
        Me.cboDataBits.Name = StringResolver.ResolveString(1411207953)
        '
        'cboBaudRate
        '
        Me.cboBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboBaudRate, StringResolver.ResolveString(1411207971))
        Me.cboBaudRate.FormattingEnabled = True
        Me.cboBaudRate.Name = StringResolver.ResolveString(1411207971)
        '
        'grpWPSettings
        '
        Me.grpWPSettings.Controls.Add(Me.chkWPExpiresOn)
        Me.grpWPSettings.Controls.Add(Me.cboWPExpiry)
        Me.grpWPSettings.Controls.Add(Me.txtWPExpiry)
        Me.grpWPSettings.Controls.Add(Me.chkWPCreated)
        resources.ApplyResources(Me.grpWPSettings, StringResolver.ResolveString(1411208013))
        Me.grpWPSettings.SetRightToLeftLayout(False)
        Me.grpWPSettings.Name = StringResolver.ResolveString(1411208013)
        Me.grpWPSettings.TabStop = False
        '
        'chkWPExpiresOn
        '
        resources.ApplyResources(Me.chkWPExpiresOn, StringResolver.ResolveString(1411208025))
        Me.chkWPExpiresOn.Name = StringResolver.ResolveString(1411208025)
        Me.ToolTip1.SetToolTip(Me.chkWPExpiresOn, resources.GetString(StringResolver.ResolveString(1411208036)))
        Me.chkWPExpiresOn.UseVisualStyleBackColor = True
        '
        'cboWPExpiry
        '
        Me.cboWPExpiry.BackColor = System.Drawing.SystemColors.Window
        Me.cboWPExpiry.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboWPExpiry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboWPExpiry, StringResolver.ResolveString(1411208075))
        Me.cboWPExpiry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboWPExpiry.Name = StringResolver.ResolveString(1411208075)
        '
        'txtWPExpiry
        '
        Me.txtWPExpiry.AcceptsReturn = True
        Me.txtWPExpiry.BackColor = System.Drawing.SystemColors.Window
        Me.txtWPExpiry.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtWPExpiry, StringResolver.ResolveString(1411208085))
        Me.txtWPExpiry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWPExpiry.Name = StringResolver.ResolveString(1411208085)
        '
        'chkWPCreated
        '
        resources.ApplyResources(Me.chkWPCreated, StringResolver.ResolveString(1411208103))
        Me.chkWPCreated.Name = StringResolver.ResolveString(1411208103)
        Me.ToolTip1.SetToolTip(Me.chkWPCreated, resources.GetString(StringResolver.ResolveString(1411208112)))
        Me.chkWPCreated.UseVisualStyleBackColor = True
        '
        'grpMsgSending
        '
        Me.grpMsgSending.Controls.Add(Me.txtSMSRetry)
        Me.grpMsgSending.Controls.Add(Me.txtSMSDelay)
        Me.grpMsgSending.Controls.Add(Me.lblIntervalRange)
        Me.grpMsgSending.Controls.Add(Me.lblSMSRetry)
        Me.grpMsgSending.Controls.Add(Me.lblSMSInterval)
        resources.ApplyResources(Me.grpMsgSending, StringResolver.ResolveString(1411208149))
        Me.grpMsgSending.SetRightToLeftLayout(False)
        Me.grpMsgSending.Name = StringResolver.ResolveString(1411208149)
        Me.grpMsgSending.TabStop = False
        '
        'txtSMSRetry
        '
        Me.txtSMSRetry.AcceptsReturn = True
        Me.txtSMSRetry.BackColor = System.Drawing.SystemColors.Window
        Me.txtSMSRetry.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtSMSRetry, StringResolver.ResolveString(1411208161))
        Me.txtSMSRetry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSMSRetry.Name = StringResolver.ResolveString(1411208161)
        Me.ToolTip1.SetToolTip(Me.txtSMSRetry, resources.GetString(StringResolver.ResolveString(1411208179)))
        '
        'txtSMSDelay
        '
        Me.txtSMSDelay.AcceptsReturn = True
        Me.txtSMSDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtSMSDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtSMSDelay, StringResolver.ResolveString(1411206165))
        Me.txtSMSDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSMSDelay.Name = StringResolver.ResolveString(1411206165)
        Me.ToolTip1.SetToolTip(Me.txtSMSDelay, resources.GetString(StringResolver.ResolveString(1411206183)))
        '
        'lblIntervalRange
        '
        Me.lblIntervalRange.BackColor = System.Drawing.Color.Transparent
        Me.lblIntervalRange.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblIntervalRange, StringResolver.ResolveString(1411206217))
        Me.lblIntervalRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIntervalRange.Name = StringResolver.ResolveString(1411206217)
        '
        'lblSMSRetry
        '
        Me.lblSMSRetry.BackColor = System.Drawing.Color.Transparent
        Me.lblSMSRetry.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblSMSRetry, StringResolver.ResolveString(1411206230))
        Me.lblSMSRetry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSMSRetry.Name = StringResolver.ResolveString(1411206230)
        '
        'lblSMSInterval
        '
        Me.lblSMSInterval.BackColor = System.Drawing.Color.Transparent
        Me.lblSMSInterval.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblSMSInterval, StringResolver.ResolveString(1411206240))
        Me.lblSMSInterval.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSMSInterval.Name = StringResolver.ResolveString(1411206240)
        '
        'gbMessageSettings
        '
        Me.gbMessageSettings.Controls.Add(Me.cboValidity)
        Me.gbMessageSettings.Controls.Add(Me.txtValidityPeriod)
        Me.gbMessageSettings.Controls.Add(Me.lblEncoding)
        Me.gbMessageSettings.Controls.Add(Me.cboCharacter)
        Me.gbMessageSettings.Controls.Add(Me.lblValidity)
        Me.gbMessageSettings.Controls.Add(Me.chkConcatenate)
        Me.gbMessageSettings.Controls.Add(Me.chkDeliveryReport)
        Me.gbMessageSettings.Controls.Add(Me.chkAlert)
        resources.ApplyResources(Me.gbMessageSettings, StringResolver.ResolveString(1411206287))
        Me.gbMessageSettings.SetRightToLeftLayout(False)
        Me.gbMessageSettings.Name = StringResolver.ResolveString(1411206287)
        Me.gbMessageSettings.TabStop = False
        '
        'cboValidity
        '
        Me.cboValidity.BackColor = System.Drawing.SystemColors.Window
        Me.cboValidity.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboValidity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboValidity, StringResolver.ResolveString(1411206295))
        Me.cboValidity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboValidity.Name = StringResolver.ResolveString(1411206295)
        '
        'txtValidityPeriod
        '
        Me.txtValidityPeriod.AcceptsReturn = True
        Me.txtValidityPeriod.BackColor = System.Drawing.SystemColors.Window
        Me.txtValidityPeriod.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtValidityPeriod, StringResolver.ResolveString(1411206305))
        Me.txtValidityPeriod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtValidityPeriod.Name = StringResolver.ResolveString(1411206305)
        Me.ToolTip1.SetToolTip(Me.txtValidityPeriod, resources.GetString(StringResolver.ResolveString(1411206345)))
        '
        'lblEncoding
        '
        resources.ApplyResources(Me.lblEncoding, StringResolver.ResolveString(1411216466))
        Me.lblEncoding.BackColor = System.Drawing.Color.Transparent
        Me.lblEncoding.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEncoding.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEncoding.Name = StringResolver.ResolveString(1411216466)
        '
        'cboCharacter
        '
        Me.cboCharacter.BackColor = System.Drawing.SystemColors.Window
        Me.cboCharacter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCharacter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboCharacter, StringResolver.ResolveString(1411216563))
        Me.cboCharacter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboCharacter.Name = StringResolver.ResolveString(1411216563)
        Me.ToolTip1.SetToolTip(Me.cboCharacter, resources.GetString(StringResolver.ResolveString(1411206377)))
        '
        'lblValidity
        '
        Me.lblValidity.BackColor = System.Drawing.Color.Transparent
        Me.lblValidity.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblValidity, StringResolver.ResolveString(1411206386))
        Me.lblValidity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValidity.Name = StringResolver.ResolveString(1411206386)
        '
        'chkConcatenate
        '
        resources.ApplyResources(Me.chkConcatenate, StringResolver.ResolveString(1411206428))
        Me.chkConcatenate.Name = StringResolver.ResolveString(1411206428)
        Me.ToolTip1.SetToolTip(Me.chkConcatenate, resources.GetString(StringResolver.ResolveString(1411206443)))
        Me.chkConcatenate.UseVisualStyleBackColor = True
        '
        'chkDeliveryReport
        '
        resources.ApplyResources(Me.chkDeliveryReport, StringResolver.ResolveString(1411206478))
        Me.chkDeliveryReport.Name = StringResolver.ResolveString(1411206478)
        Me.ToolTip1.SetToolTip(Me.chkDeliveryReport, resources.GetString(StringResolver.ResolveString(1411206486)))
        Me.chkDeliveryReport.UseVisualStyleBackColor = True
        '
        'chkAlert
        '
        resources.ApplyResources(Me.chkAlert, StringResolver.ResolveString(1411206518))
        Me.chkAlert.Name = StringResolver.ResolveString(1411206518)
        Me.ToolTip1.SetToolTip(Me.chkAlert, resources.GetString(StringResolver.ResolveString(1411206535)))
        Me.chkAlert.UseVisualStyleBackColor = True
        '
        'pnlRead
        '
        Me.pnlRead.Controls.Add(Me.Label5)
        Me.pnlRead.Controls.Add(Me.txtPoll)
        Me.pnlRead.Controls.Add(Me.chkPoll)
        Me.pnlRead.Controls.Add(Me.Label13)
        Me.pnlRead.Controls.Add(Me.chkReadSMS)
        Me.pnlRead.Controls.Add(Me.cboReadModem)
        resources.ApplyResources(Me.pnlRead, StringResolver.ResolveString(1411206572))
        Me.pnlRead.SetRightToLeftLayout(False)
        Me.pnlRead.Name = StringResolver.ResolveString(1411206572)
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, StringResolver.ResolveString(1411191079))
        Me.Label5.Name = StringResolver.ResolveString(1411191079)
        '
        'txtPoll
        '
        resources.ApplyResources(Me.txtPoll, StringResolver.ResolveString(1411206562))
        Me.txtPoll.Name = StringResolver.ResolveString(1411206562)
        '
        'chkPoll
        '
        resources.ApplyResources(Me.chkPoll, StringResolver.ResolveString(1411206576))
        Me.chkPoll.Name = StringResolver.ResolveString(1411206576)
        Me.chkPoll.UseVisualStyleBackColor = True
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, StringResolver.ResolveString(1411206598))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Name = StringResolver.ResolveString(1411206598)
        '
        'chkReadSMS
        '
        resources.ApplyResources(Me.chkReadSMS, StringResolver.ResolveString(1411206612))
        Me.chkReadSMS.Name = StringResolver.ResolveString(1411206612)
        Me.chkReadSMS.UseVisualStyleBackColor = True
        '
        'cboReadModem
        '
        Me.cboReadModem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboReadModem, StringResolver.ResolveString(1411206631))
        Me.cboReadModem.FormattingEnabled = True
        Me.cboReadModem.Name = StringResolver.ResolveString(1411206631)
        '
        'grpReadSMSSettings
        '
        Me.grpReadSMSSettings.Controls.Add(Me.chkDeleteInboxMsg)
        Me.grpReadSMSSettings.Controls.Add(Me.chkInboxConcatenate)
        Me.grpReadSMSSettings.Controls.Add(Me.Label3)
        Me.grpReadSMSSettings.Controls.Add(Me.cboReadType)
        Me.grpReadSMSSettings.Controls.Add(Me.Label2)
        Me.grpReadSMSSettings.Controls.Add(Me.cboMessageMemory)
        resources.ApplyResources(Me.grpReadSMSSettings, StringResolver.ResolveString(1411206640))
        Me.grpReadSMSSettings.SetRightToLeftLayout(False)
        Me.grpReadSMSSettings.Name = StringResolver.ResolveString(1411206640)
        Me.grpReadSMSSettings.TabStop = False
        '
        'chkDeleteInboxMsg
        '
        resources.ApplyResources(Me.chkDeleteInboxMsg, StringResolver.ResolveString(1411206683))
        Me.chkDeleteInboxMsg.Name = StringResolver.ResolveString(1411206683)
        Me.ToolTip1.SetToolTip(Me.chkDeleteInboxMsg, resources.GetString(StringResolver.ResolveString(1411206691)))
        Me.chkDeleteInboxMsg.UseVisualStyleBackColor = True
        '
        'chkInboxConcatenate
        '
        resources.ApplyResources(Me.chkInboxConcatenate, StringResolver.ResolveString(1411206723))
        Me.chkInboxConcatenate.Name = StringResolver.ResolveString(1411206723)
        Me.ToolTip1.SetToolTip(Me.chkInboxConcatenate, resources.GetString(StringResolver.ResolveString(1411206757)))
        Me.chkInboxConcatenate.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, StringResolver.ResolveString(1411187873))
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = StringResolver.ResolveString(1411187873)
        '
        'cboReadType
        '
        Me.cboReadType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReadType.FormattingEnabled = True
        resources.ApplyResources(Me.cboReadType, StringResolver.ResolveString(1411206791))
        Me.cboReadType.Name = StringResolver.ResolveString(1411206791)
        Me.ToolTip1.SetToolTip(Me.cboReadType, resources.GetString(StringResolver.ResolveString(1411206801)))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, StringResolver.ResolveString(1411187744))
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = StringResolver.ResolveString(1411187744)
        '
        'cboMessageMemory
        '
        Me.cboMessageMemory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMessageMemory.FormattingEnabled = True
        resources.ApplyResources(Me.cboMessageMemory, StringResolver.ResolveString(1411206843))
        Me.cboMessageMemory.Name = StringResolver.ResolveString(1411206843)
        Me.ToolTip1.SetToolTip(Me.cboMessageMemory, resources.GetString(StringResolver.ResolveString(1411206848)))
        '
        'pnlTerminalUSSD
        '
        Me.pnlTerminalUSSD.Controls.Add(Me.Label18)
        Me.pnlTerminalUSSD.Controls.Add(Me.Label17)
        Me.pnlTerminalUSSD.Controls.Add(Me.Label16)
        Me.pnlTerminalUSSD.Controls.Add(Me.cboUSSDOutputEncode)
        Me.pnlTerminalUSSD.Controls.Add(Me.cboUSSDInputEncode)
        Me.pnlTerminalUSSD.Controls.Add(Me.Label11)
        Me.pnlTerminalUSSD.Controls.Add(Me.cboTerminalModem)
        Me.pnlTerminalUSSD.Controls.Add(Me.Label10)
        Me.pnlTerminalUSSD.Controls.Add(Me.Label9)
        Me.pnlTerminalUSSD.Controls.Add(Me.Label8)
        Me.pnlTerminalUSSD.Controls.Add(Me.Label7)
        Me.pnlTerminalUSSD.Controls.Add(Me.txtUSSDResponse)
        Me.pnlTerminalUSSD.Controls.Add(Me.txtUSSD)
        Me.pnlTerminalUSSD.Controls.Add(Me.txtTerminal)
        Me.pnlTerminalUSSD.Controls.Add(Me.btnUSSD)
        Me.pnlTerminalUSSD.Controls.Add(Me.Label6)
        Me.pnlTerminalUSSD.Controls.Add(Me.Label4)
        resources.ApplyResources(Me.pnlTerminalUSSD, StringResolver.ResolveString(1411206881))
        Me.pnlTerminalUSSD.SetRightToLeftLayout(False)
        Me.pnlTerminalUSSD.Name = StringResolver.ResolveString(1411206881)
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, StringResolver.ResolveString(1411217976))
        Me.Label18.Name = StringResolver.ResolveString(1411217976)
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, StringResolver.ResolveString(1411218002))
        Me.Label17.Name = StringResolver.ResolveString(1411218002)
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, StringResolver.ResolveString(1411218012))
        Me.Label16.Name = StringResolver.ResolveString(1411218012)
        '
        'cboUSSDOutputEncode
        '
        Me.cboUSSDOutputEncode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUSSDOutputEncode.FormattingEnabled = True
        resources.ApplyResources(Me.cboUSSDOutputEncode, StringResolver.ResolveString(1411206927))
        Me.cboUSSDOutputEncode.Name = StringResolver.ResolveString(1411206927)
        '
        'cboUSSDInputEncode
        '
        Me.cboUSSDInputEncode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUSSDInputEncode.FormattingEnabled = True
        resources.ApplyResources(Me.cboUSSDInputEncode, StringResolver.ResolveString(1411206929))
        Me.cboUSSDInputEncode.Name = StringResolver.ResolveString(1411206929)
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, StringResolver.ResolveString(1411188544))
        Me.Label11.Name = StringResolver.ResolveString(1411188544)
        '
        'cboTerminalModem
        '
        Me.cboTerminalModem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cboTerminalModem, StringResolver.ResolveString(1411187258))
        Me.cboTerminalModem.FormattingEnabled = True
        Me.cboTerminalModem.Name = StringResolver.ResolveString(1411187258)
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, StringResolver.ResolveString(1411188583))
        Me.Label10.Name = StringResolver.ResolveString(1411188583)
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, StringResolver.ResolveString(1411188618))
        Me.Label9.Name = StringResolver.ResolveString(1411188618)
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, StringResolver.ResolveString(1411188649))
        Me.Label8.Name = StringResolver.ResolveString(1411188649)
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.Label7, StringResolver.ResolveString(1411187976))
        Me.Label7.Name = StringResolver.ResolveString(1411187976)
        '
        'txtUSSDResponse
        '
        resources.ApplyResources(Me.txtUSSDResponse, StringResolver.ResolveString(1411206968))
        Me.txtUSSDResponse.Name = StringResolver.ResolveString(1411206968)
        '
        'txtUSSD
        '
        resources.ApplyResources(Me.txtUSSD, StringResolver.ResolveString(1411206982))
        Me.txtUSSD.Name = StringResolver.ResolveString(1411206982)
        '
        'txtTerminal
        '
        Me.txtTerminal.AcceptsReturn = True
        Me.txtTerminal.BackColor = System.Drawing.SystemColors.Window
        Me.txtTerminal.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtTerminal, StringResolver.ResolveString(1411206996))
        Me.txtTerminal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTerminal.Name = StringResolver.ResolveString(1411206996)
        '
        'btnUSSD
        '
        resources.ApplyResources(Me.btnUSSD, StringResolver.ResolveString(1411207014))
        Me.btnUSSD.Name = StringResolver.ResolveString(1411207014)
        Me.btnUSSD.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, StringResolver.ResolveString(1411188002))
        Me.Label6.Name = StringResolver.ResolveString(1411188002)
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, StringResolver.ResolveString(1411192816))
        Me.Label4.Name = StringResolver.ResolveString(1411192816)
        '
        'grpAutoreplyRestrictions
        '
        Me.grpAutoreplyRestrictions.Controls.Add(Me.txtAutoreplyNatonalCode)
        Me.grpAutoreplyRestrictions.Controls.Add(Me.chkAutoreplyNational)
        Me.grpAutoreplyRestrictions.Controls.Add(Me.btnBrowseAutoreplyBlacklist)
        Me.grpAutoreplyRestrictions.Controls.Add(Me.txtAutoreplyBlacklistFile)
        Me.grpAutoreplyRestrictions.Controls.Add(Me.chkAutoreplyBlacklist)
        resources.ApplyResources(Me.grpAutoreplyRestrictions, StringResolver.ResolveString(1411207028))
        Me.grpAutoreplyRestrictions.SetRightToLeftLayout(False)
        Me.grpAutoreplyRestrictions.Name = StringResolver.ResolveString(1411207028)
        Me.grpAutoreplyRestrictions.TabStop = False
        '
        'txtAutoreplyNatonalCode
        '
        resources.ApplyResources(Me.txtAutoreplyNatonalCode, StringResolver.ResolveString(1411207061))
        Me.txtAutoreplyNatonalCode.Name = StringResolver.ResolveString(1411207061)
        Me.ToolTip1.SetToolTip(Me.txtAutoreplyNatonalCode, resources.GetString(StringResolver.ResolveString(1411207099)))
        '
        'chkAutoreplyNational
        '
        resources.ApplyResources(Me.chkAutoreplyNational, StringResolver.ResolveString(1411207121))
        Me.chkAutoreplyNational.Name = StringResolver.ResolveString(1411207121)
        Me.ToolTip1.SetToolTip(Me.chkAutoreplyNational, resources.GetString(StringResolver.ResolveString(1411207162)))
        Me.chkAutoreplyNational.UseVisualStyleBackColor = True
        '
        'btnBrowseAutoreplyBlacklist
        '
        resources.ApplyResources(Me.btnBrowseAutoreplyBlacklist, StringResolver.ResolveString(1411205143))
        Me.btnBrowseAutoreplyBlacklist.Name = StringResolver.ResolveString(1411205143)
        Me.ToolTip1.SetToolTip(Me.btnBrowseAutoreplyBlacklist, resources.GetString(StringResolver.ResolveString(1411205169)))
        Me.btnBrowseAutoreplyBlacklist.UseVisualStyleBackColor = True
        '
        'txtAutoreplyBlacklistFile
        '
        resources.ApplyResources(Me.txtAutoreplyBlacklistFile, StringResolver.ResolveString(1411205227))
        Me.txtAutoreplyBlacklistFile.Name = StringResolver.ResolveString(1411205227)
        Me.ToolTip1.SetToolTip(Me.txtAutoreplyBlacklistFile, resources.GetString(StringResolver.ResolveString(1411205259)))
        '
        'chkAutoreplyBlacklist
        '
        resources.ApplyResources(Me.chkAutoreplyBlacklist, StringResolver.ResolveString(1411205283))
        Me.chkAutoreplyBlacklist.Name = StringResolver.ResolveString(1411205283)
        Me.ToolTip1.SetToolTip(Me.chkAutoreplyBlacklist, resources.GetString(StringResolver.ResolveString(1411205319)))
        Me.chkAutoreplyBlacklist.UseVisualStyleBackColor = True
        '
        'grpAutoreplySettings
        '
        Me.grpAutoreplySettings.Controls.Add(Me.btnBrowseAutoreplyLog)
        Me.grpAutoreplySettings.Controls.Add(Me.txtAutoreplyLogFile)
        Me.grpAutoreplySettings.Controls.Add(Me.chkAutoreplyLog)
        Me.grpAutoreplySettings.Controls.Add(Me.chkAutoreplyKeywordStart)
        resources.ApplyResources(Me.grpAutoreplySettings, StringResolver.ResolveString(1411205347))
        Me.grpAutoreplySettings.SetRightToLeftLayout(False)
        Me.grpAutoreplySettings.Name = StringResolver.ResolveString(1411205347)
        Me.grpAutoreplySettings.TabStop = False
        '
        'btnBrowseAutoreplyLog
        '
        resources.ApplyResources(Me.btnBrowseAutoreplyLog, StringResolver.ResolveString(1411205380))
        Me.btnBrowseAutoreplyLog.Name = StringResolver.ResolveString(1411205380)
        Me.ToolTip1.SetToolTip(Me.btnBrowseAutoreplyLog, resources.GetString(StringResolver.ResolveString(1411205416)))
        Me.btnBrowseAutoreplyLog.UseVisualStyleBackColor = True
        '
        'txtAutoreplyLogFile
        '
        resources.ApplyResources(Me.txtAutoreplyLogFile, StringResolver.ResolveString(1411205444))
        Me.txtAutoreplyLogFile.Name = StringResolver.ResolveString(1411205444)
        Me.ToolTip1.SetToolTip(Me.txtAutoreplyLogFile, resources.GetString(StringResolver.ResolveString(1411205486)))
        '
        'chkAutoreplyLog
        '
        resources.ApplyResources(Me.chkAutoreplyLog, StringResolver.ResolveString(1411205512))
        Me.chkAutoreplyLog.Name = StringResolver.ResolveString(1411205512)
        Me.ToolTip1.SetToolTip(Me.chkAutoreplyLog, resources.GetString(StringResolver.ResolveString(1411205526)))
        Me.chkAutoreplyLog.UseVisualStyleBackColor = True
        '
        'chkAutoreplyKeywordStart
        '
        resources.ApplyResources(Me.chkAutoreplyKeywordStart, StringResolver.ResolveString(1411205556))
        Me.chkAutoreplyKeywordStart.Name = StringResolver.ResolveString(1411205556)
        Me.ToolTip1.SetToolTip(Me.chkAutoreplyKeywordStart, resources.GetString(StringResolver.ResolveString(1411205589)))
        Me.chkAutoreplyKeywordStart.UseVisualStyleBackColor = True
        '
        'grpModemLog
        '
        Me.grpModemLog.Controls.Add(Me.btnModemLog)
        Me.grpModemLog.Controls.Add(Me.txtModemLog)
        Me.grpModemLog.Controls.Add(Me.chkModemLog)
        resources.ApplyResources(Me.grpModemLog, StringResolver.ResolveString(1411205618))
        Me.grpModemLog.SetRightToLeftLayout(False)
        Me.grpModemLog.Name = StringResolver.ResolveString(1411205618)
        Me.grpModemLog.TabStop = False
        '
        'btnModemLog
        '
        resources.ApplyResources(Me.btnModemLog, StringResolver.ResolveString(1411205660))
        Me.btnModemLog.Name = StringResolver.ResolveString(1411205660)
        Me.ToolTip1.SetToolTip(Me.btnModemLog, resources.GetString(StringResolver.ResolveString(1411205678)))
        Me.btnModemLog.UseVisualStyleBackColor = True
        '
        'txtModemLog
        '
        resources.ApplyResources(Me.txtModemLog, StringResolver.ResolveString(1411205680))
        Me.txtModemLog.Name = StringResolver.ResolveString(1411205680)
        Me.ToolTip1.SetToolTip(Me.txtModemLog, resources.GetString(StringResolver.ResolveString(1411205698)))
        '
        'chkModemLog
        '
        resources.ApplyResources(Me.chkModemLog, StringResolver.ResolveString(1411205732))
        Me.chkModemLog.Name = StringResolver.ResolveString(1411205732)
        Me.ToolTip1.SetToolTip(Me.chkModemLog, resources.GetString(StringResolver.ResolveString(1411205750)))
        Me.chkModemLog.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        resources.ApplyResources(Me, StringResolver.ResolveString(1411190791))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApplySettings)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringResolver.ResolveString(1411205784)
        Me.tabAutoReply.ResumeLayout(False)
        Me.tabAutoReply.PerformLayout()
        Me.tabTerm.ResumeLayout(False)
        Me.tabRead.ResumeLayout(False)
        Me.tabSend.ResumeLayout(False)
        Me.tabPort.ResumeLayout(False)
        Me.tabPort.PerformLayout()
        Me.pnlModemDetect.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabMisc.ResumeLayout(False)
        Me.tabMissCalls.ResumeLayout(False)
        Me.tabMissCalls.PerformLayout()
        Me.grpPortModem.ResumeLayout(False)
        Me.grpPortModem.PerformLayout()
        Me.grpWPSettings.ResumeLayout(False)
        Me.grpWPSettings.PerformLayout()
        Me.grpMsgSending.ResumeLayout(False)
        Me.grpMsgSending.PerformLayout()
        Me.gbMessageSettings.ResumeLayout(False)
        Me.gbMessageSettings.PerformLayout()
        Me.pnlRead.ResumeLayout(False)
        Me.pnlRead.PerformLayout()
        Me.grpReadSMSSettings.ResumeLayout(False)
        Me.grpReadSMSSettings.PerformLayout()
        Me.pnlTerminalUSSD.ResumeLayout(False)
        Me.pnlTerminalUSSD.PerformLayout()
        Me.grpAutoreplyRestrictions.ResumeLayout(False)
        Me.grpAutoreplyRestrictions.PerformLayout()
        Me.grpAutoreplySettings.ResumeLayout(False)
        Me.grpAutoreplySettings.PerformLayout()
        Me.grpModemLog.ResumeLayout(False)
        Me.grpModemLog.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
