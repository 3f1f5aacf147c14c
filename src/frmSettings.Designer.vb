Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.CancelDialogButton = New System.Windows.Forms.Button()
        Me.SettingsToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToggleCheckBox = New System.Windows.Forms.CheckBox()
        Me.LoggingCheckBox = New System.Windows.Forms.CheckBox()
        Me.TestButton = New System.Windows.Forms.Button()
        Me.GeneralTab = New System.Windows.Forms.TabPage()
        Me.ModemTab = New System.Windows.Forms.TabPage()
        Me.AdvancedTab = New System.Windows.Forms.TabPage()
        Me.CharsetTab = New System.Windows.Forms.TabPage()
        Me.ValidityTab = New System.Windows.Forms.TabPage()
        Me.ValidityPanel = New System.Windows.Forms.Panel()
        Me.ValidityLabel = New System.Windows.Forms.Label()
        Me.ProgressIndicator = New System.Windows.Forms.ProgressBar()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.RuleListView = New System.Windows.Forms.ListView()
        Me.RuleNameColumn = New System.Windows.Forms.ColumnHeader()
        Me.RuleValueColumn = New System.Windows.Forms.ColumnHeader()
        Me.RuleStatusColumn = New System.Windows.Forms.ColumnHeader()
        Me.RuleTimeColumn = New System.Windows.Forms.ColumnHeader()
        Me.RuleNoteColumn = New System.Windows.Forms.ColumnHeader()
        Me.FirstColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.SecondColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.SettingsTabControl = New System.Windows.Forms.TabControl()
        Me.SettingsTabPage = New System.Windows.Forms.TabPage()
        Me.SecondTabPage = New System.Windows.Forms.TabPage()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.FourthTextBox = New System.Windows.Forms.TextBox()
        Me.ThirdCheckBox = New System.Windows.Forms.CheckBox()
        Me.FifthCheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstComboBox = New System.Windows.Forms.ComboBox()
        Me.ImportDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ExportDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ProgressControl = New LannoRel.RightToLeftGroupBox()
        Me.ServiceLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.FirstButton = New System.Windows.Forms.Button()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.FirstTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SecondTextBox = New System.Windows.Forms.TextBox()
        Me.txtTimeout = New System.Windows.Forms.TextBox()
        Me.txtSMSC = New System.Windows.Forms.TextBox()
        Me.lblTimeoutRange = New System.Windows.Forms.Label()
        Me.lblTimeout = New System.Windows.Forms.Label()
        Me.lblSMSC = New System.Windows.Forms.Label()
        Me.lblPIN = New System.Windows.Forms.Label()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.ModeComboBox = New System.Windows.Forms.ComboBox()
        Me.SpeedComboBox = New System.Windows.Forms.ComboBox()
        Me.SpeedLabel = New System.Windows.Forms.Label()
        Me.ModeLabel = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.ProfileComboBox = New System.Windows.Forms.ComboBox()
        Me.ProtocolComboBox = New System.Windows.Forms.ComboBox()
        Me.EncodingComboBox = New System.Windows.Forms.ComboBox()
        Me.FirstExpiryOption = New LannoRel.RightToLeftGroupBox()
        Me.SecondCheckBox = New System.Windows.Forms.CheckBox()
        Me.cboWPExpiry = New System.Windows.Forms.ComboBox()
        Me.txtWPExpiry = New System.Windows.Forms.TextBox()
        Me.FourthCheckBox = New System.Windows.Forms.CheckBox()
        Me.CharsetControl = New LannoRel.RightToLeftGroupBox()
        Me.txtSMSRetry = New System.Windows.Forms.TextBox()
        Me.txtSMSDelay = New System.Windows.Forms.TextBox()
        Me.lblIntervalRange = New System.Windows.Forms.Label()
        Me.lblSMSRetry = New System.Windows.Forms.Label()
        Me.lblSMSInterval = New System.Windows.Forms.Label()
        Me.TimeoutControl = New LannoRel.RightToLeftGroupBox()
        Me.cboValidity = New System.Windows.Forms.ComboBox()
        Me.txtValidityPeriod = New System.Windows.Forms.TextBox()
        Me.lblEncoding = New System.Windows.Forms.Label()
        Me.cboCharacter = New System.Windows.Forms.ComboBox()
        Me.lblValidity = New System.Windows.Forms.Label()
        Me.StatusCheckBox = New System.Windows.Forms.CheckBox()
        Me.ReportCheckBox = New System.Windows.Forms.CheckBox()
        Me.ConfirmCheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondServiceOption = New LannoRel.RightToLeftLayoutPanel()
        Me.FifteenthLabel = New System.Windows.Forms.Label()
        Me.SeventhTextBox = New System.Windows.Forms.TextBox()
        Me.SixthCheckBox = New System.Windows.Forms.CheckBox()
        Me.SixteenthLabel = New System.Windows.Forms.Label()
        Me.SeventhCheckBox = New System.Windows.Forms.CheckBox()
        Me.FifthComboBox = New System.Windows.Forms.ComboBox()
        Me.AdvancedControl = New LannoRel.RightToLeftGroupBox()
        Me.RetryCheckBox = New System.Windows.Forms.CheckBox()
        Me.DeliveryCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PortComboBox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BaudComboBox = New System.Windows.Forms.ComboBox()
        Me.FirstServiceOption = New LannoRel.RightToLeftLayoutPanel()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.SixthLabel = New System.Windows.Forms.Label()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.SecondComboBox = New System.Windows.Forms.ComboBox()
        Me.ThirdComboBox = New System.Windows.Forms.ComboBox()
        Me.EighthLabel = New System.Windows.Forms.Label()
        Me.FourthComboBox = New System.Windows.Forms.ComboBox()
        Me.NinthLabel = New System.Windows.Forms.Label()
        Me.TenthLabel = New System.Windows.Forms.Label()
        Me.EleventhLabel = New System.Windows.Forms.Label()
        Me.TwelfthLabel = New System.Windows.Forms.Label()
        Me.FifthTextBox = New System.Windows.Forms.TextBox()
        Me.SixthTextBox = New System.Windows.Forms.TextBox()
        Me.txtTerminal = New System.Windows.Forms.TextBox()
        Me.ThirdButton = New System.Windows.Forms.Button()
        Me.ThirteenthLabel = New System.Windows.Forms.Label()
        Me.FourteenthLabel = New System.Windows.Forms.Label()
        Me.GeneralControl = New LannoRel.RightToLeftGroupBox()
        Me.NameTextBox = New System.Windows.Forms.TextBox()
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.ValueTextBox = New System.Windows.Forms.TextBox()
        Me.OptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondaryControl = New LannoRel.RightToLeftGroupBox()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.PathTextBox = New System.Windows.Forms.TextBox()
        Me.PathCheckBox = New System.Windows.Forms.CheckBox()
        Me.AutoStartCheckBox = New System.Windows.Forms.CheckBox()
        Me.SecondExpiryOption = New LannoRel.RightToLeftGroupBox()
        Me.SecondButton = New System.Windows.Forms.Button()
        Me.ThirdTextBox = New System.Windows.Forms.TextBox()
        Me.FirstCheckBox = New System.Windows.Forms.CheckBox()
        Me.GeneralTab.SuspendLayout()
        Me.ModemTab.SuspendLayout()
        Me.AdvancedTab.SuspendLayout()
        Me.CharsetTab.SuspendLayout()
        Me.ValidityTab.SuspendLayout()
        Me.ValidityPanel.SuspendLayout()
        Me.SettingsTabControl.SuspendLayout()
        Me.SettingsTabPage.SuspendLayout()
        Me.SecondTabPage.SuspendLayout()
        Me.ProgressControl.SuspendLayout()
        Me.FirstExpiryOption.SuspendLayout()
        Me.CharsetControl.SuspendLayout()
        Me.TimeoutControl.SuspendLayout()
        Me.SecondServiceOption.SuspendLayout()
        Me.AdvancedControl.SuspendLayout()
        Me.FirstServiceOption.SuspendLayout()
        Me.GeneralControl.SuspendLayout()
        Me.SecondaryControl.SuspendLayout()
        Me.SecondExpiryOption.SuspendLayout()
        Me.SuspendLayout()
        '
        'ConfirmButton
        '
        resources.ApplyResources(Me.ConfirmButton, StringResolver.ResolveString(1411209065))
        Me.ConfirmButton.Name = StringResolver.ResolveString(1411209065)
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.CancelDialogButton, StringResolver.ResolveString(1411187836))
        Me.CancelDialogButton.Name = StringResolver.ResolveString(1411187836)
        Me.CancelDialogButton.UseVisualStyleBackColor = True
        '
        'SettingsToolTip
        '
        Me.SettingsToolTip.ShowAlways = True
        '
        'ToggleCheckBox
        '
        resources.ApplyResources(Me.ToggleCheckBox, StringResolver.ResolveString(1411209078))
        Me.ToggleCheckBox.Name = StringResolver.ResolveString(1411209078)
        Me.SettingsToolTip.SetToolTip(Me.ToggleCheckBox, resources.GetString(StringResolver.ResolveString(1411209091)))
        Me.ToggleCheckBox.UseVisualStyleBackColor = True
        '
        'LoggingCheckBox
        '
        resources.ApplyResources(Me.LoggingCheckBox, StringResolver.ResolveString(1411209124))
        Me.LoggingCheckBox.Name = StringResolver.ResolveString(1411209124)
        Me.LoggingCheckBox.UseVisualStyleBackColor = True
        '
        'TestButton
        '
        resources.ApplyResources(Me.TestButton, StringResolver.ResolveString(1411209162))
        Me.TestButton.Name = StringResolver.ResolveString(1411209162)
        Me.TestButton.UseVisualStyleBackColor = True
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.GeneralControl)
        Me.GeneralTab.Controls.Add(Me.SecondaryControl)
        Me.GeneralTab.Controls.Add(Me.ToggleCheckBox)
        Me.GeneralTab.Controls.Add(Me.LoggingCheckBox)
        resources.ApplyResources(Me.GeneralTab, StringResolver.ResolveString(1411209197))
        Me.GeneralTab.Name = StringResolver.ResolveString(1411209197)
        Me.GeneralTab.UseVisualStyleBackColor = True
        '
        'ModemTab
        '
        Me.ModemTab.Controls.Add(Me.FirstServiceOption)
        resources.ApplyResources(Me.ModemTab, StringResolver.ResolveString(1411209214))
        Me.ModemTab.Name = StringResolver.ResolveString(1411209214)
        Me.ModemTab.UseVisualStyleBackColor = True
        '
        'AdvancedTab
        '
        Me.AdvancedTab.Controls.Add(Me.SecondServiceOption)
        Me.AdvancedTab.Controls.Add(Me.AdvancedControl)
        resources.ApplyResources(Me.AdvancedTab, StringResolver.ResolveString(1411207180))
        Me.AdvancedTab.Name = StringResolver.ResolveString(1411207180)
        Me.AdvancedTab.UseVisualStyleBackColor = True
        '
        'CharsetTab
        '
        Me.CharsetTab.Controls.Add(Me.FirstExpiryOption)
        Me.CharsetTab.Controls.Add(Me.CharsetControl)
        Me.CharsetTab.Controls.Add(Me.TimeoutControl)
        resources.ApplyResources(Me.CharsetTab, StringResolver.ResolveString(1411207170))
        Me.CharsetTab.Name = StringResolver.ResolveString(1411207170)
        Me.CharsetTab.UseVisualStyleBackColor = True
        '
        'ValidityTab
        '
        Me.ValidityTab.Controls.Add(Me.ValidityPanel)
        Me.ValidityTab.Controls.Add(Me.ThirdLabel)
        Me.ValidityTab.Controls.Add(Me.FirstLabel)
        Me.ValidityTab.Controls.Add(Me.ProgressControl)
        Me.ValidityTab.Controls.Add(Me.TestButton)
        Me.ValidityTab.Controls.Add(Me.RuleListView)
        resources.ApplyResources(Me.ValidityTab, StringResolver.ResolveString(1411207184))
        Me.ValidityTab.Name = StringResolver.ResolveString(1411207184)
        Me.ValidityTab.UseVisualStyleBackColor = True
        '
        'ValidityPanel
        '
        Me.ValidityPanel.BackColor = System.Drawing.Color.Transparent
        Me.ValidityPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ValidityPanel.Controls.Add(Me.ValidityLabel)
        Me.ValidityPanel.Controls.Add(Me.ProgressIndicator)
        resources.ApplyResources(Me.ValidityPanel, StringResolver.ResolveString(1411207206))
        Me.ValidityPanel.Name = StringResolver.ResolveString(1411207206)
        '
        'ValidityLabel
        '
        Me.ValidityLabel.AutoEllipsis = True
        Me.ValidityLabel.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.ValidityLabel, StringResolver.ResolveString(1411207245))
        Me.ValidityLabel.Name = StringResolver.ResolveString(1411207245)
        '
        'ProgressIndicator
        '
        resources.ApplyResources(Me.ProgressIndicator, StringResolver.ResolveString(1411207256))
        Me.ProgressIndicator.Name = StringResolver.ResolveString(1411207256)
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoEllipsis = True
        Me.ThirdLabel.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.ThirdLabel, StringResolver.ResolveString(1411207268))
        Me.ThirdLabel.Name = StringResolver.ResolveString(1411207268)
        '
        'FirstLabel
        '
        resources.ApplyResources(Me.FirstLabel, StringResolver.ResolveString(1411218016))
        Me.FirstLabel.Name = StringResolver.ResolveString(1411218016)
        '
        'RuleListView
        '
        Me.RuleListView.CheckBoxes = True
        Me.RuleListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.RuleNameColumn, Me.RuleValueColumn, Me.RuleStatusColumn, Me.RuleTimeColumn, Me.RuleNoteColumn, Me.FirstColumnHeader, Me.SecondColumnHeader})
        Me.RuleListView.FullRowSelect = True
        resources.ApplyResources(Me.RuleListView, StringResolver.ResolveString(1411207290))
        Me.RuleListView.MultiSelect = False
        Me.RuleListView.Name = StringResolver.ResolveString(1411207290)
        Me.RuleListView.UseCompatibleStateImageBehavior = False
        Me.RuleListView.View = System.Windows.Forms.View.Details
        '
        'RuleNameColumn
        '
        resources.ApplyResources(Me.RuleNameColumn, StringResolver.ResolveString(1411207304))
        '
        'RuleValueColumn
        '
        resources.ApplyResources(Me.RuleValueColumn, StringResolver.ResolveString(1411207327))
        '
        'RuleStatusColumn
        '
        resources.ApplyResources(Me.RuleStatusColumn, StringResolver.ResolveString(1411207342))
        '
        'RuleTimeColumn
        '
        resources.ApplyResources(Me.RuleTimeColumn, StringResolver.ResolveString(1411207353))
        '
        'RuleNoteColumn
        '
        resources.ApplyResources(Me.RuleNoteColumn, StringResolver.ResolveString(1411207374))
        '
        'FirstColumnHeader
        '
        resources.ApplyResources(Me.FirstColumnHeader, StringResolver.ResolveString(1411207385))
        '
        'SecondColumnHeader
        '
        resources.ApplyResources(Me.SecondColumnHeader, StringResolver.ResolveString(1411207397))
        '
        'SettingsTabControl
        '
        Me.SettingsTabControl.Controls.Add(Me.ValidityTab)
        Me.SettingsTabControl.Controls.Add(Me.CharsetTab)
        Me.SettingsTabControl.Controls.Add(Me.AdvancedTab)
        Me.SettingsTabControl.Controls.Add(Me.ModemTab)
        Me.SettingsTabControl.Controls.Add(Me.GeneralTab)
        Me.SettingsTabControl.Controls.Add(Me.SettingsTabPage)
        Me.SettingsTabControl.Controls.Add(Me.SecondTabPage)
        resources.ApplyResources(Me.SettingsTabControl, StringResolver.ResolveString(1411207415))
        Me.SettingsTabControl.Name = StringResolver.ResolveString(1411207415)
        Me.SettingsTabControl.SelectedIndex = 0
        '
        'SettingsTabPage
        '
        Me.SettingsTabPage.Controls.Add(Me.SecondExpiryOption)
        resources.ApplyResources(Me.SettingsTabPage, StringResolver.ResolveString(1411207425))
        Me.SettingsTabPage.Name = StringResolver.ResolveString(1411207425)
        Me.SettingsTabPage.UseVisualStyleBackColor = True
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.FourthLabel)
        Me.SecondTabPage.Controls.Add(Me.FourthTextBox)
        Me.SecondTabPage.Controls.Add(Me.ThirdCheckBox)
        Me.SecondTabPage.Controls.Add(Me.FifthCheckBox)
        Me.SecondTabPage.Controls.Add(Me.FirstComboBox)
        resources.ApplyResources(Me.SecondTabPage, StringResolver.ResolveString(1411207447))
        Me.SecondTabPage.Name = StringResolver.ResolveString(1411207447)
        Me.SecondTabPage.UseVisualStyleBackColor = True
        '
        'FourthLabel
        '
        resources.ApplyResources(Me.FourthLabel, StringResolver.ResolveString(1411217998))
        Me.FourthLabel.Name = StringResolver.ResolveString(1411217998)
        '
        'FourthTextBox
        '
        resources.ApplyResources(Me.FourthTextBox, StringResolver.ResolveString(1411207456))
        Me.FourthTextBox.Name = StringResolver.ResolveString(1411207456)
        '
        'ThirdCheckBox
        '
        resources.ApplyResources(Me.ThirdCheckBox, StringResolver.ResolveString(1411207497))
        Me.ThirdCheckBox.Name = StringResolver.ResolveString(1411207497)
        Me.ThirdCheckBox.UseVisualStyleBackColor = True
        '
        'FifthCheckBox
        '
        resources.ApplyResources(Me.FifthCheckBox, StringResolver.ResolveString(1411207510))
        Me.FifthCheckBox.Name = StringResolver.ResolveString(1411207510)
        Me.FifthCheckBox.UseVisualStyleBackColor = True
        '
        'FirstComboBox
        '
        Me.FirstComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FirstComboBox, StringResolver.ResolveString(1411207551))
        Me.FirstComboBox.FormattingEnabled = True
        Me.FirstComboBox.Name = StringResolver.ResolveString(1411207551)
        '
        'ImportDialog
        '
        Me.ImportDialog.FileName = StringResolver.ResolveString(1411191141)
        '
        'ProgressControl
        '
        Me.ProgressControl.Controls.Add(Me.ServiceLinkLabel)
        Me.ProgressControl.Controls.Add(Me.FirstButton)
        Me.ProgressControl.Controls.Add(Me.SecondLabel)
        Me.ProgressControl.Controls.Add(Me.FirstTextBox)
        Me.ProgressControl.Controls.Add(Me.Label1)
        Me.ProgressControl.Controls.Add(Me.SecondTextBox)
        Me.ProgressControl.Controls.Add(Me.txtTimeout)
        Me.ProgressControl.Controls.Add(Me.txtSMSC)
        Me.ProgressControl.Controls.Add(Me.lblTimeoutRange)
        Me.ProgressControl.Controls.Add(Me.lblTimeout)
        Me.ProgressControl.Controls.Add(Me.lblSMSC)
        Me.ProgressControl.Controls.Add(Me.lblPIN)
        Me.ProgressControl.Controls.Add(Me.StatusLabel)
        Me.ProgressControl.Controls.Add(Me.InfoLabel)
        Me.ProgressControl.Controls.Add(Me.ModeComboBox)
        Me.ProgressControl.Controls.Add(Me.SpeedComboBox)
        Me.ProgressControl.Controls.Add(Me.SpeedLabel)
        Me.ProgressControl.Controls.Add(Me.ModeLabel)
        Me.ProgressControl.Controls.Add(Me.DetailLabel)
        Me.ProgressControl.Controls.Add(Me.ProfileComboBox)
        Me.ProgressControl.Controls.Add(Me.ProtocolComboBox)
        Me.ProgressControl.Controls.Add(Me.EncodingComboBox)
        resources.ApplyResources(Me.ProgressControl, StringResolver.ResolveString(1411207559))
        Me.ProgressControl.SetRightToLeftLayout(False)
        Me.ProgressControl.Name = StringResolver.ResolveString(1411207559)
        Me.ProgressControl.TabStop = False
        '
        'ServiceLinkLabel
        '
        resources.ApplyResources(Me.ServiceLinkLabel, StringResolver.ResolveString(1411207568))
        Me.ServiceLinkLabel.Name = StringResolver.ResolveString(1411207568)
        Me.ServiceLinkLabel.TabStop = True
        '
        'FirstButton
        '
        resources.ApplyResources(Me.FirstButton, StringResolver.ResolveString(1411207614))
        Me.FirstButton.Name = StringResolver.ResolveString(1411207614)
        Me.FirstButton.UseVisualStyleBackColor = True
        '
        'SecondLabel
        '
        resources.ApplyResources(Me.SecondLabel, StringResolver.ResolveString(1411218038))
        Me.SecondLabel.Name = StringResolver.ResolveString(1411218038)
        '
        'FirstTextBox
        '
        resources.ApplyResources(Me.FirstTextBox, StringResolver.ResolveString(1411207624))
        Me.FirstTextBox.Name = StringResolver.ResolveString(1411207624)
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, StringResolver.ResolveString(1411191155))
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = StringResolver.ResolveString(1411191155)
        '
        'SecondTextBox
        '
        resources.ApplyResources(Me.SecondTextBox, StringResolver.ResolveString(1411207637))
        Me.SecondTextBox.Name = StringResolver.ResolveString(1411207637)
        Me.SettingsToolTip.SetToolTip(Me.SecondTextBox, resources.GetString(StringResolver.ResolveString(1411207656)))
        '
        'txtTimeout
        '
        Me.txtTimeout.AcceptsReturn = True
        Me.txtTimeout.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeout.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtTimeout, StringResolver.ResolveString(1411207671))
        Me.txtTimeout.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeout.Name = StringResolver.ResolveString(1411207671)
        Me.SettingsToolTip.SetToolTip(Me.txtTimeout, resources.GetString(StringResolver.ResolveString(1411207686)))
        '
        'txtSMSC
        '
        Me.txtSMSC.AcceptsReturn = True
        Me.txtSMSC.BackColor = System.Drawing.SystemColors.Window
        Me.txtSMSC.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtSMSC, StringResolver.ResolveString(1411207721))
        Me.txtSMSC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSMSC.Name = StringResolver.ResolveString(1411207721)
        Me.SettingsToolTip.SetToolTip(Me.txtSMSC, resources.GetString(StringResolver.ResolveString(1411207743)))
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
        'StatusLabel
        '
        resources.ApplyResources(Me.StatusLabel, StringResolver.ResolveString(1411207815))
        Me.StatusLabel.Name = StringResolver.ResolveString(1411207815)
        '
        'InfoLabel
        '
        resources.ApplyResources(Me.InfoLabel, StringResolver.ResolveString(1411207826))
        Me.InfoLabel.Name = StringResolver.ResolveString(1411207826)
        '
        'ModeComboBox
        '
        Me.ModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ModeComboBox, StringResolver.ResolveString(1411207868))
        Me.ModeComboBox.FormattingEnabled = True
        Me.ModeComboBox.Name = StringResolver.ResolveString(1411207868)
        '
        'SpeedComboBox
        '
        Me.SpeedComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.SpeedComboBox, StringResolver.ResolveString(1411207883))
        Me.SpeedComboBox.FormattingEnabled = True
        Me.SpeedComboBox.Name = StringResolver.ResolveString(1411207883)
        '
        'SpeedLabel
        '
        resources.ApplyResources(Me.SpeedLabel, StringResolver.ResolveString(1411207893))
        Me.SpeedLabel.Name = StringResolver.ResolveString(1411207893)
        '
        'ModeLabel
        '
        resources.ApplyResources(Me.ModeLabel, StringResolver.ResolveString(1411207909))
        Me.ModeLabel.Name = StringResolver.ResolveString(1411207909)
        '
        'DetailLabel
        '
        resources.ApplyResources(Me.DetailLabel, StringResolver.ResolveString(1411207927))
        Me.DetailLabel.Name = StringResolver.ResolveString(1411207927)
        '
        'ProfileComboBox
        '
        Me.ProfileComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ProfileComboBox, StringResolver.ResolveString(1411207937))
        Me.ProfileComboBox.FormattingEnabled = True
        Me.ProfileComboBox.Name = StringResolver.ResolveString(1411207937)
        '
        'ProtocolComboBox
        '
        Me.ProtocolComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ProtocolComboBox, StringResolver.ResolveString(1411207953))
        Me.ProtocolComboBox.FormattingEnabled = True
        Me.ProtocolComboBox.Name = StringResolver.ResolveString(1411207953)
        '
        'EncodingComboBox
        '
        Me.EncodingComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.EncodingComboBox, StringResolver.ResolveString(1411207971))
        Me.EncodingComboBox.FormattingEnabled = True
        Me.EncodingComboBox.Name = StringResolver.ResolveString(1411207971)
        '
        'FirstExpiryOption
        '
        Me.FirstExpiryOption.Controls.Add(Me.SecondCheckBox)
        Me.FirstExpiryOption.Controls.Add(Me.cboWPExpiry)
        Me.FirstExpiryOption.Controls.Add(Me.txtWPExpiry)
        Me.FirstExpiryOption.Controls.Add(Me.FourthCheckBox)
        resources.ApplyResources(Me.FirstExpiryOption, StringResolver.ResolveString(1411208013))
        Me.FirstExpiryOption.SetRightToLeftLayout(False)
        Me.FirstExpiryOption.Name = StringResolver.ResolveString(1411208013)
        Me.FirstExpiryOption.TabStop = False
        '
        'SecondCheckBox
        '
        resources.ApplyResources(Me.SecondCheckBox, StringResolver.ResolveString(1411208025))
        Me.SecondCheckBox.Name = StringResolver.ResolveString(1411208025)
        Me.SettingsToolTip.SetToolTip(Me.SecondCheckBox, resources.GetString(StringResolver.ResolveString(1411208036)))
        Me.SecondCheckBox.UseVisualStyleBackColor = True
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
        'FourthCheckBox
        '
        resources.ApplyResources(Me.FourthCheckBox, StringResolver.ResolveString(1411208103))
        Me.FourthCheckBox.Name = StringResolver.ResolveString(1411208103)
        Me.SettingsToolTip.SetToolTip(Me.FourthCheckBox, resources.GetString(StringResolver.ResolveString(1411208112)))
        Me.FourthCheckBox.UseVisualStyleBackColor = True
        '
        'CharsetControl
        '
        Me.CharsetControl.Controls.Add(Me.txtSMSRetry)
        Me.CharsetControl.Controls.Add(Me.txtSMSDelay)
        Me.CharsetControl.Controls.Add(Me.lblIntervalRange)
        Me.CharsetControl.Controls.Add(Me.lblSMSRetry)
        Me.CharsetControl.Controls.Add(Me.lblSMSInterval)
        resources.ApplyResources(Me.CharsetControl, StringResolver.ResolveString(1411208149))
        Me.CharsetControl.SetRightToLeftLayout(False)
        Me.CharsetControl.Name = StringResolver.ResolveString(1411208149)
        Me.CharsetControl.TabStop = False
        '
        'txtSMSRetry
        '
        Me.txtSMSRetry.AcceptsReturn = True
        Me.txtSMSRetry.BackColor = System.Drawing.SystemColors.Window
        Me.txtSMSRetry.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtSMSRetry, StringResolver.ResolveString(1411208161))
        Me.txtSMSRetry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSMSRetry.Name = StringResolver.ResolveString(1411208161)
        Me.SettingsToolTip.SetToolTip(Me.txtSMSRetry, resources.GetString(StringResolver.ResolveString(1411208179)))
        '
        'txtSMSDelay
        '
        Me.txtSMSDelay.AcceptsReturn = True
        Me.txtSMSDelay.BackColor = System.Drawing.SystemColors.Window
        Me.txtSMSDelay.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me.txtSMSDelay, StringResolver.ResolveString(1411206165))
        Me.txtSMSDelay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSMSDelay.Name = StringResolver.ResolveString(1411206165)
        Me.SettingsToolTip.SetToolTip(Me.txtSMSDelay, resources.GetString(StringResolver.ResolveString(1411206183)))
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
        'TimeoutControl
        '
        Me.TimeoutControl.Controls.Add(Me.cboValidity)
        Me.TimeoutControl.Controls.Add(Me.txtValidityPeriod)
        Me.TimeoutControl.Controls.Add(Me.lblEncoding)
        Me.TimeoutControl.Controls.Add(Me.cboCharacter)
        Me.TimeoutControl.Controls.Add(Me.lblValidity)
        Me.TimeoutControl.Controls.Add(Me.StatusCheckBox)
        Me.TimeoutControl.Controls.Add(Me.ReportCheckBox)
        Me.TimeoutControl.Controls.Add(Me.ConfirmCheckBox)
        resources.ApplyResources(Me.TimeoutControl, StringResolver.ResolveString(1411206287))
        Me.TimeoutControl.SetRightToLeftLayout(False)
        Me.TimeoutControl.Name = StringResolver.ResolveString(1411206287)
        Me.TimeoutControl.TabStop = False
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
        Me.SettingsToolTip.SetToolTip(Me.txtValidityPeriod, resources.GetString(StringResolver.ResolveString(1411206345)))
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
        Me.SettingsToolTip.SetToolTip(Me.cboCharacter, resources.GetString(StringResolver.ResolveString(1411206377)))
        '
        'lblValidity
        '
        Me.lblValidity.BackColor = System.Drawing.Color.Transparent
        Me.lblValidity.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.lblValidity, StringResolver.ResolveString(1411206386))
        Me.lblValidity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblValidity.Name = StringResolver.ResolveString(1411206386)
        '
        'StatusCheckBox
        '
        resources.ApplyResources(Me.StatusCheckBox, StringResolver.ResolveString(1411206428))
        Me.StatusCheckBox.Name = StringResolver.ResolveString(1411206428)
        Me.SettingsToolTip.SetToolTip(Me.StatusCheckBox, resources.GetString(StringResolver.ResolveString(1411206443)))
        Me.StatusCheckBox.UseVisualStyleBackColor = True
        '
        'ReportCheckBox
        '
        resources.ApplyResources(Me.ReportCheckBox, StringResolver.ResolveString(1411206478))
        Me.ReportCheckBox.Name = StringResolver.ResolveString(1411206478)
        Me.SettingsToolTip.SetToolTip(Me.ReportCheckBox, resources.GetString(StringResolver.ResolveString(1411206486)))
        Me.ReportCheckBox.UseVisualStyleBackColor = True
        '
        'ConfirmCheckBox
        '
        resources.ApplyResources(Me.ConfirmCheckBox, StringResolver.ResolveString(1411206518))
        Me.ConfirmCheckBox.Name = StringResolver.ResolveString(1411206518)
        Me.SettingsToolTip.SetToolTip(Me.ConfirmCheckBox, resources.GetString(StringResolver.ResolveString(1411206535)))
        Me.ConfirmCheckBox.UseVisualStyleBackColor = True
        '
        'SecondServiceOption
        '
        Me.SecondServiceOption.Controls.Add(Me.FifteenthLabel)
        Me.SecondServiceOption.Controls.Add(Me.SeventhTextBox)
        Me.SecondServiceOption.Controls.Add(Me.SixthCheckBox)
        Me.SecondServiceOption.Controls.Add(Me.SixteenthLabel)
        Me.SecondServiceOption.Controls.Add(Me.SeventhCheckBox)
        Me.SecondServiceOption.Controls.Add(Me.FifthComboBox)
        resources.ApplyResources(Me.SecondServiceOption, StringResolver.ResolveString(1411206572))
        Me.SecondServiceOption.SetRightToLeftLayout(False)
        Me.SecondServiceOption.Name = StringResolver.ResolveString(1411206572)
        '
        'FifteenthLabel
        '
        resources.ApplyResources(Me.FifteenthLabel, StringResolver.ResolveString(1411191079))
        Me.FifteenthLabel.Name = StringResolver.ResolveString(1411191079)
        '
        'SeventhTextBox
        '
        resources.ApplyResources(Me.SeventhTextBox, StringResolver.ResolveString(1411206562))
        Me.SeventhTextBox.Name = StringResolver.ResolveString(1411206562)
        '
        'SixthCheckBox
        '
        resources.ApplyResources(Me.SixthCheckBox, StringResolver.ResolveString(1411206576))
        Me.SixthCheckBox.Name = StringResolver.ResolveString(1411206576)
        Me.SixthCheckBox.UseVisualStyleBackColor = True
        '
        'SixteenthLabel
        '
        resources.ApplyResources(Me.SixteenthLabel, StringResolver.ResolveString(1411206598))
        Me.SixteenthLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SixteenthLabel.Name = StringResolver.ResolveString(1411206598)
        '
        'SeventhCheckBox
        '
        resources.ApplyResources(Me.SeventhCheckBox, StringResolver.ResolveString(1411206612))
        Me.SeventhCheckBox.Name = StringResolver.ResolveString(1411206612)
        Me.SeventhCheckBox.UseVisualStyleBackColor = True
        '
        'FifthComboBox
        '
        Me.FifthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FifthComboBox, StringResolver.ResolveString(1411206631))
        Me.FifthComboBox.FormattingEnabled = True
        Me.FifthComboBox.Name = StringResolver.ResolveString(1411206631)
        '
        'AdvancedControl
        '
        Me.AdvancedControl.Controls.Add(Me.RetryCheckBox)
        Me.AdvancedControl.Controls.Add(Me.DeliveryCheckBox)
        Me.AdvancedControl.Controls.Add(Me.Label3)
        Me.AdvancedControl.Controls.Add(Me.PortComboBox)
        Me.AdvancedControl.Controls.Add(Me.Label2)
        Me.AdvancedControl.Controls.Add(Me.BaudComboBox)
        resources.ApplyResources(Me.AdvancedControl, StringResolver.ResolveString(1411206640))
        Me.AdvancedControl.SetRightToLeftLayout(False)
        Me.AdvancedControl.Name = StringResolver.ResolveString(1411206640)
        Me.AdvancedControl.TabStop = False
        '
        'RetryCheckBox
        '
        resources.ApplyResources(Me.RetryCheckBox, StringResolver.ResolveString(1411206683))
        Me.RetryCheckBox.Name = StringResolver.ResolveString(1411206683)
        Me.SettingsToolTip.SetToolTip(Me.RetryCheckBox, resources.GetString(StringResolver.ResolveString(1411206691)))
        Me.RetryCheckBox.UseVisualStyleBackColor = True
        '
        'DeliveryCheckBox
        '
        resources.ApplyResources(Me.DeliveryCheckBox, StringResolver.ResolveString(1411206723))
        Me.DeliveryCheckBox.Name = StringResolver.ResolveString(1411206723)
        Me.SettingsToolTip.SetToolTip(Me.DeliveryCheckBox, resources.GetString(StringResolver.ResolveString(1411206757)))
        Me.DeliveryCheckBox.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, StringResolver.ResolveString(1411187873))
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = StringResolver.ResolveString(1411187873)
        '
        'PortComboBox
        '
        Me.PortComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.PortComboBox, StringResolver.ResolveString(1411206791))
        Me.PortComboBox.Name = StringResolver.ResolveString(1411206791)
        Me.SettingsToolTip.SetToolTip(Me.PortComboBox, resources.GetString(StringResolver.ResolveString(1411206801)))
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, StringResolver.ResolveString(1411187744))
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = StringResolver.ResolveString(1411187744)
        '
        'BaudComboBox
        '
        Me.BaudComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BaudComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.BaudComboBox, StringResolver.ResolveString(1411206843))
        Me.BaudComboBox.Name = StringResolver.ResolveString(1411206843)
        Me.SettingsToolTip.SetToolTip(Me.BaudComboBox, resources.GetString(StringResolver.ResolveString(1411206848)))
        '
        'FirstServiceOption
        '
        Me.FirstServiceOption.Controls.Add(Me.FifthLabel)
        Me.FirstServiceOption.Controls.Add(Me.SixthLabel)
        Me.FirstServiceOption.Controls.Add(Me.SeventhLabel)
        Me.FirstServiceOption.Controls.Add(Me.SecondComboBox)
        Me.FirstServiceOption.Controls.Add(Me.ThirdComboBox)
        Me.FirstServiceOption.Controls.Add(Me.EighthLabel)
        Me.FirstServiceOption.Controls.Add(Me.FourthComboBox)
        Me.FirstServiceOption.Controls.Add(Me.NinthLabel)
        Me.FirstServiceOption.Controls.Add(Me.TenthLabel)
        Me.FirstServiceOption.Controls.Add(Me.EleventhLabel)
        Me.FirstServiceOption.Controls.Add(Me.TwelfthLabel)
        Me.FirstServiceOption.Controls.Add(Me.FifthTextBox)
        Me.FirstServiceOption.Controls.Add(Me.SixthTextBox)
        Me.FirstServiceOption.Controls.Add(Me.txtTerminal)
        Me.FirstServiceOption.Controls.Add(Me.ThirdButton)
        Me.FirstServiceOption.Controls.Add(Me.ThirteenthLabel)
        Me.FirstServiceOption.Controls.Add(Me.FourteenthLabel)
        resources.ApplyResources(Me.FirstServiceOption, StringResolver.ResolveString(1411206881))
        Me.FirstServiceOption.SetRightToLeftLayout(False)
        Me.FirstServiceOption.Name = StringResolver.ResolveString(1411206881)
        '
        'FifthLabel
        '
        resources.ApplyResources(Me.FifthLabel, StringResolver.ResolveString(1411217976))
        Me.FifthLabel.Name = StringResolver.ResolveString(1411217976)
        '
        'SixthLabel
        '
        resources.ApplyResources(Me.SixthLabel, StringResolver.ResolveString(1411218002))
        Me.SixthLabel.Name = StringResolver.ResolveString(1411218002)
        '
        'SeventhLabel
        '
        resources.ApplyResources(Me.SeventhLabel, StringResolver.ResolveString(1411218012))
        Me.SeventhLabel.Name = StringResolver.ResolveString(1411218012)
        '
        'SecondComboBox
        '
        Me.SecondComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecondComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.SecondComboBox, StringResolver.ResolveString(1411206927))
        Me.SecondComboBox.Name = StringResolver.ResolveString(1411206927)
        '
        'ThirdComboBox
        '
        Me.ThirdComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ThirdComboBox.FormattingEnabled = True
        resources.ApplyResources(Me.ThirdComboBox, StringResolver.ResolveString(1411206929))
        Me.ThirdComboBox.Name = StringResolver.ResolveString(1411206929)
        '
        'EighthLabel
        '
        resources.ApplyResources(Me.EighthLabel, StringResolver.ResolveString(1411188544))
        Me.EighthLabel.Name = StringResolver.ResolveString(1411188544)
        '
        'FourthComboBox
        '
        Me.FourthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.FourthComboBox, StringResolver.ResolveString(1411187258))
        Me.FourthComboBox.FormattingEnabled = True
        Me.FourthComboBox.Name = StringResolver.ResolveString(1411187258)
        '
        'NinthLabel
        '
        resources.ApplyResources(Me.NinthLabel, StringResolver.ResolveString(1411188583))
        Me.NinthLabel.Name = StringResolver.ResolveString(1411188583)
        '
        'TenthLabel
        '
        resources.ApplyResources(Me.TenthLabel, StringResolver.ResolveString(1411188618))
        Me.TenthLabel.Name = StringResolver.ResolveString(1411188618)
        '
        'EleventhLabel
        '
        resources.ApplyResources(Me.EleventhLabel, StringResolver.ResolveString(1411188649))
        Me.EleventhLabel.Name = StringResolver.ResolveString(1411188649)
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.AutoEllipsis = True
        Me.TwelfthLabel.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.TwelfthLabel, StringResolver.ResolveString(1411187976))
        Me.TwelfthLabel.Name = StringResolver.ResolveString(1411187976)
        '
        'FifthTextBox
        '
        resources.ApplyResources(Me.FifthTextBox, StringResolver.ResolveString(1411206968))
        Me.FifthTextBox.Name = StringResolver.ResolveString(1411206968)
        '
        'SixthTextBox
        '
        resources.ApplyResources(Me.SixthTextBox, StringResolver.ResolveString(1411206982))
        Me.SixthTextBox.Name = StringResolver.ResolveString(1411206982)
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
        'ThirdButton
        '
        resources.ApplyResources(Me.ThirdButton, StringResolver.ResolveString(1411207014))
        Me.ThirdButton.Name = StringResolver.ResolveString(1411207014)
        Me.ThirdButton.UseVisualStyleBackColor = True
        '
        'ThirteenthLabel
        '
        resources.ApplyResources(Me.ThirteenthLabel, StringResolver.ResolveString(1411188002))
        Me.ThirteenthLabel.Name = StringResolver.ResolveString(1411188002)
        '
        'FourteenthLabel
        '
        resources.ApplyResources(Me.FourteenthLabel, StringResolver.ResolveString(1411192816))
        Me.FourteenthLabel.Name = StringResolver.ResolveString(1411192816)
        '
        'GeneralControl
        '
        Me.GeneralControl.Controls.Add(Me.NameTextBox)
        Me.GeneralControl.Controls.Add(Me.EnableCheckBox)
        Me.GeneralControl.Controls.Add(Me.ResetButton)
        Me.GeneralControl.Controls.Add(Me.ValueTextBox)
        Me.GeneralControl.Controls.Add(Me.OptionCheckBox)
        resources.ApplyResources(Me.GeneralControl, StringResolver.ResolveString(1411207028))
        Me.GeneralControl.SetRightToLeftLayout(False)
        Me.GeneralControl.Name = StringResolver.ResolveString(1411207028)
        Me.GeneralControl.TabStop = False
        '
        'NameTextBox
        '
        resources.ApplyResources(Me.NameTextBox, StringResolver.ResolveString(1411207061))
        Me.NameTextBox.Name = StringResolver.ResolveString(1411207061)
        Me.SettingsToolTip.SetToolTip(Me.NameTextBox, resources.GetString(StringResolver.ResolveString(1411207099)))
        '
        'EnableCheckBox
        '
        resources.ApplyResources(Me.EnableCheckBox, StringResolver.ResolveString(1411207121))
        Me.EnableCheckBox.Name = StringResolver.ResolveString(1411207121)
        Me.SettingsToolTip.SetToolTip(Me.EnableCheckBox, resources.GetString(StringResolver.ResolveString(1411207162)))
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        '
        'ResetButton
        '
        resources.ApplyResources(Me.ResetButton, StringResolver.ResolveString(1411205143))
        Me.ResetButton.Name = StringResolver.ResolveString(1411205143)
        Me.SettingsToolTip.SetToolTip(Me.ResetButton, resources.GetString(StringResolver.ResolveString(1411205169)))
        Me.ResetButton.UseVisualStyleBackColor = True
        '
        'ValueTextBox
        '
        resources.ApplyResources(Me.ValueTextBox, StringResolver.ResolveString(1411205227))
        Me.ValueTextBox.Name = StringResolver.ResolveString(1411205227)
        Me.SettingsToolTip.SetToolTip(Me.ValueTextBox, resources.GetString(StringResolver.ResolveString(1411205259)))
        '
        'OptionCheckBox
        '
        resources.ApplyResources(Me.OptionCheckBox, StringResolver.ResolveString(1411205283))
        Me.OptionCheckBox.Name = StringResolver.ResolveString(1411205283)
        Me.SettingsToolTip.SetToolTip(Me.OptionCheckBox, resources.GetString(StringResolver.ResolveString(1411205319)))
        Me.OptionCheckBox.UseVisualStyleBackColor = True
        '
        'SecondaryControl
        '
        Me.SecondaryControl.Controls.Add(Me.BrowseButton)
        Me.SecondaryControl.Controls.Add(Me.PathTextBox)
        Me.SecondaryControl.Controls.Add(Me.PathCheckBox)
        Me.SecondaryControl.Controls.Add(Me.AutoStartCheckBox)
        resources.ApplyResources(Me.SecondaryControl, StringResolver.ResolveString(1411205347))
        Me.SecondaryControl.SetRightToLeftLayout(False)
        Me.SecondaryControl.Name = StringResolver.ResolveString(1411205347)
        Me.SecondaryControl.TabStop = False
        '
        'BrowseButton
        '
        resources.ApplyResources(Me.BrowseButton, StringResolver.ResolveString(1411205380))
        Me.BrowseButton.Name = StringResolver.ResolveString(1411205380)
        Me.SettingsToolTip.SetToolTip(Me.BrowseButton, resources.GetString(StringResolver.ResolveString(1411205416)))
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'PathTextBox
        '
        resources.ApplyResources(Me.PathTextBox, StringResolver.ResolveString(1411205444))
        Me.PathTextBox.Name = StringResolver.ResolveString(1411205444)
        Me.SettingsToolTip.SetToolTip(Me.PathTextBox, resources.GetString(StringResolver.ResolveString(1411205486)))
        '
        'PathCheckBox
        '
        resources.ApplyResources(Me.PathCheckBox, StringResolver.ResolveString(1411205512))
        Me.PathCheckBox.Name = StringResolver.ResolveString(1411205512)
        Me.SettingsToolTip.SetToolTip(Me.PathCheckBox, resources.GetString(StringResolver.ResolveString(1411205526)))
        Me.PathCheckBox.UseVisualStyleBackColor = True
        '
        'AutoStartCheckBox
        '
        resources.ApplyResources(Me.AutoStartCheckBox, StringResolver.ResolveString(1411205556))
        Me.AutoStartCheckBox.Name = StringResolver.ResolveString(1411205556)
        Me.SettingsToolTip.SetToolTip(Me.AutoStartCheckBox, resources.GetString(StringResolver.ResolveString(1411205589)))
        Me.AutoStartCheckBox.UseVisualStyleBackColor = True
        '
        'SecondExpiryOption
        '
        Me.SecondExpiryOption.Controls.Add(Me.SecondButton)
        Me.SecondExpiryOption.Controls.Add(Me.ThirdTextBox)
        Me.SecondExpiryOption.Controls.Add(Me.FirstCheckBox)
        resources.ApplyResources(Me.SecondExpiryOption, StringResolver.ResolveString(1411205618))
        Me.SecondExpiryOption.SetRightToLeftLayout(False)
        Me.SecondExpiryOption.Name = StringResolver.ResolveString(1411205618)
        Me.SecondExpiryOption.TabStop = False
        '
        'SecondButton
        '
        resources.ApplyResources(Me.SecondButton, StringResolver.ResolveString(1411205660))
        Me.SecondButton.Name = StringResolver.ResolveString(1411205660)
        Me.SettingsToolTip.SetToolTip(Me.SecondButton, resources.GetString(StringResolver.ResolveString(1411205678)))
        Me.SecondButton.UseVisualStyleBackColor = True
        '
        'ThirdTextBox
        '
        resources.ApplyResources(Me.ThirdTextBox, StringResolver.ResolveString(1411205680))
        Me.ThirdTextBox.Name = StringResolver.ResolveString(1411205680)
        Me.SettingsToolTip.SetToolTip(Me.ThirdTextBox, resources.GetString(StringResolver.ResolveString(1411205698)))
        '
        'FirstCheckBox
        '
        resources.ApplyResources(Me.FirstCheckBox, StringResolver.ResolveString(1411205732))
        Me.FirstCheckBox.Name = StringResolver.ResolveString(1411205732)
        Me.SettingsToolTip.SetToolTip(Me.FirstCheckBox, resources.GetString(StringResolver.ResolveString(1411205750)))
        Me.FirstCheckBox.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        resources.ApplyResources(Me, StringResolver.ResolveString(1411190791))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelDialogButton
        Me.Controls.Add(Me.CancelDialogButton)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.SettingsTabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringResolver.ResolveString(1411205784)
        Me.GeneralTab.ResumeLayout(False)
        Me.GeneralTab.PerformLayout()
        Me.ModemTab.ResumeLayout(False)
        Me.AdvancedTab.ResumeLayout(False)
        Me.CharsetTab.ResumeLayout(False)
        Me.ValidityTab.ResumeLayout(False)
        Me.ValidityTab.PerformLayout()
        Me.ValidityPanel.ResumeLayout(False)
        Me.SettingsTabControl.ResumeLayout(False)
        Me.SettingsTabPage.ResumeLayout(False)
        Me.SecondTabPage.ResumeLayout(False)
        Me.SecondTabPage.PerformLayout()
        Me.ProgressControl.ResumeLayout(False)
        Me.ProgressControl.PerformLayout()
        Me.FirstExpiryOption.ResumeLayout(False)
        Me.FirstExpiryOption.PerformLayout()
        Me.CharsetControl.ResumeLayout(False)
        Me.CharsetControl.PerformLayout()
        Me.TimeoutControl.ResumeLayout(False)
        Me.TimeoutControl.PerformLayout()
        Me.SecondServiceOption.ResumeLayout(False)
        Me.SecondServiceOption.PerformLayout()
        Me.AdvancedControl.ResumeLayout(False)
        Me.AdvancedControl.PerformLayout()
        Me.FirstServiceOption.ResumeLayout(False)
        Me.FirstServiceOption.PerformLayout()
        Me.GeneralControl.ResumeLayout(False)
        Me.GeneralControl.PerformLayout()
        Me.SecondaryControl.ResumeLayout(False)
        Me.SecondaryControl.PerformLayout()
        Me.SecondExpiryOption.ResumeLayout(False)
        Me.SecondExpiryOption.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
