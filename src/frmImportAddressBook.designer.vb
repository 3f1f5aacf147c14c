<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportAddressBook
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportAddressBook))
        Me.NextButton = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.BackButton = New System.Windows.Forms.Button
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog
        Me.ImportButton = New System.Windows.Forms.Button
        Me.Page2Panel = New RightToLeftLayoutPanel
        Me.MapColumnsGroup = New RightToLeftGroupBox
        Me.GroupCombo = New System.Windows.Forms.ComboBox
        Me.GroupLabel = New System.Windows.Forms.Label
        Me.ExtraCombo = New System.Windows.Forms.ComboBox
        Me.ExtraLabel = New System.Windows.Forms.Label
        Me.EmailCombo = New System.Windows.Forms.ComboBox
        Me.EmailLabel = New System.Windows.Forms.Label
        Me.MobileCombo = New System.Windows.Forms.ComboBox
        Me.MobileLabel = New System.Windows.Forms.Label
        Me.NameCombo = New System.Windows.Forms.ComboBox
        Me.NameLabel = New System.Windows.Forms.Label
        Me.FieldSeparatorGroup = New RightToLeftGroupBox
        Me.SpaceRadio = New System.Windows.Forms.RadioButton
        Me.TabRadio = New System.Windows.Forms.RadioButton
        Me.SemiColonRadio = New System.Windows.Forms.RadioButton
        Me.CommaRadio = New System.Windows.Forms.RadioButton
        Me.Step2HintLabel = New System.Windows.Forms.Label
        Me.Page1Panel = New RightToLeftLayoutPanel
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.FileNameLabel = New System.Windows.Forms.Label
        Me.FileNameTextBox = New System.Windows.Forms.TextBox
        Me.Step1Label = New System.Windows.Forms.Label
        Me.Page3Panel = New RightToLeftLayoutPanel
        Me.LineGroup = New RightToLeftGroupBox
        Me.LineNoLabel = New System.Windows.Forms.Label
        Me.LineNoTextBox = New System.Windows.Forms.TextBox
        Me.DelimiterLabel = New System.Windows.Forms.Label
        Me.Step3HintLabel = New System.Windows.Forms.Label
        Me.Page2Panel.SuspendLayout()
        Me.MapColumnsGroup.SuspendLayout()
        Me.FieldSeparatorGroup.SuspendLayout()
        Me.Page1Panel.SuspendLayout()
        Me.Page3Panel.SuspendLayout()
        Me.LineGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'NextButton
        '
        Me.NextButton.AccessibleDescription = Nothing
        Me.NextButton.AccessibleName = Nothing
        resources.ApplyResources(Me.NextButton, "btnNext")
        Me.NextButton.BackgroundImage = Nothing
        Me.NextButton.Font = Nothing
        Me.NextButton.Name = "btnNext"
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.AccessibleDescription = Nothing
        Me.CancelBtn.AccessibleName = Nothing
        resources.ApplyResources(Me.CancelBtn, "btnCancel")
        Me.CancelBtn.BackgroundImage = Nothing
        Me.CancelBtn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelBtn.Font = Nothing
        Me.CancelBtn.Name = "btnCancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'BackButton
        '
        Me.BackButton.AccessibleDescription = Nothing
        Me.BackButton.AccessibleName = Nothing
        resources.ApplyResources(Me.BackButton, "btnBack")
        Me.BackButton.BackgroundImage = Nothing
        Me.BackButton.Font = Nothing
        Me.BackButton.Name = "btnBack"
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'FileDialog
        '
        Me.FileDialog.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.FileDialog, "OpenFileDialog1")
        '
        'ImportButton
        '
        Me.ImportButton.AccessibleDescription = Nothing
        Me.ImportButton.AccessibleName = Nothing
        resources.ApplyResources(Me.ImportButton, "btnImport")
        Me.ImportButton.BackgroundImage = Nothing
        Me.ImportButton.Font = Nothing
        Me.ImportButton.Name = "btnImport"
        Me.ImportButton.UseVisualStyleBackColor = True
        '
        'Page2Panel
        '
        Me.Page2Panel.AccessibleDescription = Nothing
        Me.Page2Panel.AccessibleName = Nothing
        resources.ApplyResources(Me.Page2Panel, "pnl2")
        Me.Page2Panel.BackColor = System.Drawing.Color.White
        Me.Page2Panel.BackgroundImage = Nothing
        Me.Page2Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Page2Panel.Controls.Add(Me.MapColumnsGroup)
        Me.Page2Panel.Controls.Add(Me.FieldSeparatorGroup)
        Me.Page2Panel.Controls.Add(Me.Step2HintLabel)
        Me.Page2Panel.Font = Nothing
        Me.Page2Panel.SetRightToLeftLayout(False)
        Me.Page2Panel.Name = "pnl2"
        '
        'MapColumnsGroup
        '
        Me.MapColumnsGroup.AccessibleDescription = Nothing
        Me.MapColumnsGroup.AccessibleName = Nothing
        resources.ApplyResources(Me.MapColumnsGroup, "grpMapCols")
        Me.MapColumnsGroup.BackgroundImage = Nothing
        Me.MapColumnsGroup.Controls.Add(Me.GroupCombo)
        Me.MapColumnsGroup.Controls.Add(Me.GroupLabel)
        Me.MapColumnsGroup.Controls.Add(Me.ExtraCombo)
        Me.MapColumnsGroup.Controls.Add(Me.ExtraLabel)
        Me.MapColumnsGroup.Controls.Add(Me.EmailCombo)
        Me.MapColumnsGroup.Controls.Add(Me.EmailLabel)
        Me.MapColumnsGroup.Controls.Add(Me.MobileCombo)
        Me.MapColumnsGroup.Controls.Add(Me.MobileLabel)
        Me.MapColumnsGroup.Controls.Add(Me.NameCombo)
        Me.MapColumnsGroup.Controls.Add(Me.NameLabel)
        Me.MapColumnsGroup.Font = Nothing
        Me.MapColumnsGroup.SetRightToLeftLayout(False)
        Me.MapColumnsGroup.Name = "grpMapCols"
        Me.MapColumnsGroup.TabStop = False
        '
        'GroupCombo
        '
        Me.GroupCombo.AccessibleDescription = Nothing
        Me.GroupCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupCombo, "cboGroup")
        Me.GroupCombo.BackgroundImage = Nothing
        Me.GroupCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupCombo.Font = Nothing
        Me.GroupCombo.FormattingEnabled = True
        Me.GroupCombo.Name = "cboGroup"
        '
        'GroupLabel
        '
        Me.GroupLabel.AccessibleDescription = Nothing
        Me.GroupLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupLabel, "Label11")
        Me.GroupLabel.Font = Nothing
        Me.GroupLabel.Name = "Label11"
        '
        'ExtraCombo
        '
        Me.ExtraCombo.AccessibleDescription = Nothing
        Me.ExtraCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.ExtraCombo, "cboExtra")
        Me.ExtraCombo.BackgroundImage = Nothing
        Me.ExtraCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExtraCombo.Font = Nothing
        Me.ExtraCombo.FormattingEnabled = True
        Me.ExtraCombo.Name = "cboExtra"
        '
        'ExtraLabel
        '
        Me.ExtraLabel.AccessibleDescription = Nothing
        Me.ExtraLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.ExtraLabel, "Label10")
        Me.ExtraLabel.Font = Nothing
        Me.ExtraLabel.Name = "Label10"
        '
        'EmailCombo
        '
        Me.EmailCombo.AccessibleDescription = Nothing
        Me.EmailCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.EmailCombo, "cboEmail")
        Me.EmailCombo.BackgroundImage = Nothing
        Me.EmailCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EmailCombo.Font = Nothing
        Me.EmailCombo.FormattingEnabled = True
        Me.EmailCombo.Name = "cboEmail"
        '
        'EmailLabel
        '
        Me.EmailLabel.AccessibleDescription = Nothing
        Me.EmailLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.EmailLabel, "Label9")
        Me.EmailLabel.Font = Nothing
        Me.EmailLabel.Name = "Label9"
        '
        'MobileCombo
        '
        Me.MobileCombo.AccessibleDescription = Nothing
        Me.MobileCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.MobileCombo, "cboMobile")
        Me.MobileCombo.BackgroundImage = Nothing
        Me.MobileCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MobileCombo.Font = Nothing
        Me.MobileCombo.FormattingEnabled = True
        Me.MobileCombo.Name = "cboMobile"
        '
        'MobileLabel
        '
        Me.MobileLabel.AccessibleDescription = Nothing
        Me.MobileLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.MobileLabel, "Label8")
        Me.MobileLabel.Font = Nothing
        Me.MobileLabel.Name = "Label8"
        '
        'NameCombo
        '
        Me.NameCombo.AccessibleDescription = Nothing
        Me.NameCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.NameCombo, "cboName")
        Me.NameCombo.BackgroundImage = Nothing
        Me.NameCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NameCombo.Font = Nothing
        Me.NameCombo.FormattingEnabled = True
        Me.NameCombo.Name = "cboName"
        '
        'NameLabel
        '
        Me.NameLabel.AccessibleDescription = Nothing
        Me.NameLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.NameLabel, "Label7")
        Me.NameLabel.Font = Nothing
        Me.NameLabel.Name = "Label7"
        '
        'FieldSeparatorGroup
        '
        Me.FieldSeparatorGroup.AccessibleDescription = Nothing
        Me.FieldSeparatorGroup.AccessibleName = Nothing
        resources.ApplyResources(Me.FieldSeparatorGroup, "grpFieldSeparator")
        Me.FieldSeparatorGroup.BackgroundImage = Nothing
        Me.FieldSeparatorGroup.Controls.Add(Me.SpaceRadio)
        Me.FieldSeparatorGroup.Controls.Add(Me.TabRadio)
        Me.FieldSeparatorGroup.Controls.Add(Me.SemiColonRadio)
        Me.FieldSeparatorGroup.Controls.Add(Me.CommaRadio)
        Me.FieldSeparatorGroup.Font = Nothing
        Me.FieldSeparatorGroup.SetRightToLeftLayout(False)
        Me.FieldSeparatorGroup.Name = "grpFieldSeparator"
        Me.FieldSeparatorGroup.TabStop = False
        '
        'SpaceRadio
        '
        Me.SpaceRadio.AccessibleDescription = Nothing
        Me.SpaceRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.SpaceRadio, "rdSpace")
        Me.SpaceRadio.BackgroundImage = Nothing
        Me.SpaceRadio.Font = Nothing
        Me.SpaceRadio.Name = "rdSpace"
        Me.SpaceRadio.UseVisualStyleBackColor = True
        '
        'TabRadio
        '
        Me.TabRadio.AccessibleDescription = Nothing
        Me.TabRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.TabRadio, "rdTab")
        Me.TabRadio.BackgroundImage = Nothing
        Me.TabRadio.Font = Nothing
        Me.TabRadio.Name = "rdTab"
        Me.TabRadio.UseVisualStyleBackColor = True
        '
        'SemiColonRadio
        '
        Me.SemiColonRadio.AccessibleDescription = Nothing
        Me.SemiColonRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.SemiColonRadio, "rdSemiColon")
        Me.SemiColonRadio.BackgroundImage = Nothing
        Me.SemiColonRadio.Font = Nothing
        Me.SemiColonRadio.Name = "rdSemiColon"
        Me.SemiColonRadio.UseVisualStyleBackColor = True
        '
        'CommaRadio
        '
        Me.CommaRadio.AccessibleDescription = Nothing
        Me.CommaRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.CommaRadio, "rdComma")
        Me.CommaRadio.BackgroundImage = Nothing
        Me.CommaRadio.Checked = True
        Me.CommaRadio.Font = Nothing
        Me.CommaRadio.Name = "rdComma"
        Me.CommaRadio.TabStop = True
        Me.CommaRadio.UseVisualStyleBackColor = True
        '
        'Step2HintLabel
        '
        Me.Step2HintLabel.AccessibleDescription = Nothing
        Me.Step2HintLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.Step2HintLabel, "Label3")
        Me.Step2HintLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Step2HintLabel.Name = "Label3"
        '
        'Page1Panel
        '
        Me.Page1Panel.AccessibleDescription = Nothing
        Me.Page1Panel.AccessibleName = Nothing
        resources.ApplyResources(Me.Page1Panel, "pnl1")
        Me.Page1Panel.BackColor = System.Drawing.Color.White
        Me.Page1Panel.BackgroundImage = Nothing
        Me.Page1Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Page1Panel.Controls.Add(Me.BrowseButton)
        Me.Page1Panel.Controls.Add(Me.FileNameLabel)
        Me.Page1Panel.Controls.Add(Me.FileNameTextBox)
        Me.Page1Panel.Controls.Add(Me.Step1Label)
        Me.Page1Panel.Font = Nothing
        Me.Page1Panel.SetRightToLeftLayout(False)
        Me.Page1Panel.Name = "pnl1"
        '
        'BrowseButton
        '
        Me.BrowseButton.AccessibleDescription = Nothing
        Me.BrowseButton.AccessibleName = Nothing
        resources.ApplyResources(Me.BrowseButton, "btnBrowse")
        Me.BrowseButton.BackgroundImage = Nothing
        Me.BrowseButton.Font = Nothing
        Me.BrowseButton.Name = "btnBrowse"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'FileNameLabel
        '
        Me.FileNameLabel.AccessibleDescription = Nothing
        Me.FileNameLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.FileNameLabel, "Label5")
        Me.FileNameLabel.Font = Nothing
        Me.FileNameLabel.Name = "Label5"
        '
        'FileNameTextBox
        '
        Me.FileNameTextBox.AccessibleDescription = Nothing
        Me.FileNameTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.FileNameTextBox, "txtFileName")
        Me.FileNameTextBox.BackColor = System.Drawing.Color.White
        Me.FileNameTextBox.BackgroundImage = Nothing
        Me.FileNameTextBox.Font = Nothing
        Me.FileNameTextBox.Name = "txtFileName"
        Me.FileNameTextBox.ReadOnly = True
        '
        'Step1Label
        '
        Me.Step1Label.AccessibleDescription = Nothing
        Me.Step1Label.AccessibleName = Nothing
        resources.ApplyResources(Me.Step1Label, "Label1")
        Me.Step1Label.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Step1Label.Name = "Label1"
        '
        'Page3Panel
        '
        Me.Page3Panel.AccessibleDescription = Nothing
        Me.Page3Panel.AccessibleName = Nothing
        resources.ApplyResources(Me.Page3Panel, "pnl3")
        Me.Page3Panel.BackColor = System.Drawing.Color.White
        Me.Page3Panel.BackgroundImage = Nothing
        Me.Page3Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Page3Panel.Controls.Add(Me.LineGroup)
        Me.Page3Panel.Controls.Add(Me.Step3HintLabel)
        Me.Page3Panel.Font = Nothing
        Me.Page3Panel.SetRightToLeftLayout(False)
        Me.Page3Panel.Name = "pnl3"
        '
        'LineGroup
        '
        Me.LineGroup.AccessibleDescription = Nothing
        Me.LineGroup.AccessibleName = Nothing
        resources.ApplyResources(Me.LineGroup, "grpLine")
        Me.LineGroup.BackgroundImage = Nothing
        Me.LineGroup.Controls.Add(Me.LineNoLabel)
        Me.LineGroup.Controls.Add(Me.LineNoTextBox)
        Me.LineGroup.Controls.Add(Me.DelimiterLabel)
        Me.LineGroup.Font = Nothing
        Me.LineGroup.SetRightToLeftLayout(False)
        Me.LineGroup.Name = "grpLine"
        Me.LineGroup.TabStop = False
        '
        'LineNoLabel
        '
        Me.LineNoLabel.AccessibleDescription = Nothing
        Me.LineNoLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.LineNoLabel, "Label2")
        Me.LineNoLabel.Font = Nothing
        Me.LineNoLabel.Name = "Label2"
        '
        'LineNoTextBox
        '
        Me.LineNoTextBox.AccessibleDescription = Nothing
        Me.LineNoTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.LineNoTextBox, "txtLineNo")
        Me.LineNoTextBox.BackgroundImage = Nothing
        Me.LineNoTextBox.Font = Nothing
        Me.LineNoTextBox.Name = "txtLineNo"
        '
        'DelimiterLabel
        '
        Me.DelimiterLabel.AccessibleDescription = Nothing
        Me.DelimiterLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.DelimiterLabel, "Label6")
        Me.DelimiterLabel.Font = Nothing
        Me.DelimiterLabel.Name = "Label6"
        '
        'Step3HintLabel
        '
        Me.Step3HintLabel.AccessibleDescription = Nothing
        Me.Step3HintLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.Step3HintLabel, "Label4")
        Me.Step3HintLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Step3HintLabel.Name = "Label4"
        '
        'frmImportAddressBook
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.CancelBtn
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.ImportButton)
        Me.Controls.Add(Me.Page2Panel)
        Me.Controls.Add(Me.Page1Panel)
        Me.Controls.Add(Me.Page3Panel)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportAddressBook"
        Me.Page2Panel.ResumeLayout(False)
        Me.Page2Panel.PerformLayout()
        Me.MapColumnsGroup.ResumeLayout(False)
        Me.MapColumnsGroup.PerformLayout()
        Me.FieldSeparatorGroup.ResumeLayout(False)
        Me.FieldSeparatorGroup.PerformLayout()
        Me.Page1Panel.ResumeLayout(False)
        Me.Page1Panel.PerformLayout()
        Me.Page3Panel.ResumeLayout(False)
        Me.Page3Panel.PerformLayout()
        Me.LineGroup.ResumeLayout(False)
        Me.LineGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Page1Panel As RightToLeftLayoutPanel
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents Step1Label As System.Windows.Forms.Label
    Friend WithEvents Page2Panel As RightToLeftLayoutPanel
    Friend WithEvents Step2HintLabel As System.Windows.Forms.Label
    Friend WithEvents Page3Panel As RightToLeftLayoutPanel
    Friend WithEvents Step3HintLabel As System.Windows.Forms.Label
    Friend WithEvents FileNameLabel As System.Windows.Forms.Label
    Friend WithEvents FileNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FieldSeparatorGroup As RightToLeftGroupBox
    Friend WithEvents TabRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SemiColonRadio As System.Windows.Forms.RadioButton
    Friend WithEvents CommaRadio As System.Windows.Forms.RadioButton
    Friend WithEvents MapColumnsGroup As RightToLeftGroupBox
    Friend WithEvents ExtraCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ExtraLabel As System.Windows.Forms.Label
    Friend WithEvents EmailCombo As System.Windows.Forms.ComboBox
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents MobileCombo As System.Windows.Forms.ComboBox
    Friend WithEvents MobileLabel As System.Windows.Forms.Label
    Friend WithEvents NameCombo As System.Windows.Forms.ComboBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents ImportButton As System.Windows.Forms.Button
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents LineGroup As RightToLeftGroupBox
    Friend WithEvents LineNoLabel As System.Windows.Forms.Label
    Friend WithEvents LineNoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DelimiterLabel As System.Windows.Forms.Label
    Friend WithEvents SpaceRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GroupCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GroupLabel As System.Windows.Forms.Label
End Class
