<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnlock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUnlock))
        Me.ModeLabel = New System.Windows.Forms.Label()
        Me.RegGroup = New RightToLeftGroupBox()
        Me.SeventhLabel = New System.Windows.Forms.Label()
        Me.LicTypeCombo = New System.Windows.Forms.ComboBox()
        Me.FifthLabel = New System.Windows.Forms.Label()
        Me.ActivateButton = New System.Windows.Forms.Button()
        Me.LicKeyBox = New System.Windows.Forms.TextBox()
        Me.FourthLabel = New System.Windows.Forms.Label()
        Me.LicNameBox = New System.Windows.Forms.TextBox()
        Me.ThirdLabel = New System.Windows.Forms.Label()
        Me.SecondLabel = New System.Windows.Forms.Label()
        Me.TrialGroup = New RightToLeftGroupBox()
        Me.ResellerLabel = New System.Windows.Forms.Label()
        Me.BuyNowLink = New System.Windows.Forms.LinkLabel()
        Me.FirstLabel = New System.Windows.Forms.Label()
        Me.RegGroup.SuspendLayout()
        Me.TrialGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ModeLabel
        '
        Me.ModeLabel.AccessibleDescription = Nothing
        Me.ModeLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.ModeLabel, "lblMode")
        Me.ModeLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.ModeLabel.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ModeLabel.Name = "lblMode"
        '
        'RegGroup
        '
        Me.RegGroup.AccessibleDescription = Nothing
        Me.RegGroup.AccessibleName = Nothing
        resources.ApplyResources(Me.RegGroup, "grpReg")
        Me.RegGroup.BackgroundImage = Nothing
        Me.RegGroup.Controls.Add(Me.SeventhLabel)
        Me.RegGroup.Controls.Add(Me.LicTypeCombo)
        Me.RegGroup.Controls.Add(Me.FifthLabel)
        Me.RegGroup.Controls.Add(Me.ActivateButton)
        Me.RegGroup.Controls.Add(Me.LicKeyBox)
        Me.RegGroup.Controls.Add(Me.FourthLabel)
        Me.RegGroup.Controls.Add(Me.LicNameBox)
        Me.RegGroup.Controls.Add(Me.ThirdLabel)
        Me.RegGroup.Controls.Add(Me.SecondLabel)
        Me.RegGroup.Font = Nothing
        Me.RegGroup.SetRightToLeftLayout(False)
        Me.RegGroup.Name = "grpReg"
        Me.RegGroup.TabStop = False
        '
        'SeventhLabel
        '
        Me.SeventhLabel.AccessibleDescription = Nothing
        Me.SeventhLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.SeventhLabel, "Label7")
        Me.SeventhLabel.Font = Nothing
        Me.SeventhLabel.Name = "Label7"
        '
        'LicTypeCombo
        '
        Me.LicTypeCombo.AccessibleDescription = Nothing
        Me.LicTypeCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.LicTypeCombo, "cboLicType")
        Me.LicTypeCombo.BackgroundImage = Nothing
        Me.LicTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LicTypeCombo.Font = Nothing
        Me.LicTypeCombo.FormattingEnabled = True
        Me.LicTypeCombo.Name = "cboLicType"
        '
        'FifthLabel
        '
        Me.FifthLabel.AccessibleDescription = Nothing
        Me.FifthLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.FifthLabel, "Label5")
        Me.FifthLabel.Font = Nothing
        Me.FifthLabel.ForeColor = System.Drawing.Color.Red
        Me.FifthLabel.Name = "Label5"
        '
        'ActivateButton
        '
        Me.ActivateButton.AccessibleDescription = Nothing
        Me.ActivateButton.AccessibleName = Nothing
        resources.ApplyResources(Me.ActivateButton, "btnActivate")
        Me.ActivateButton.BackgroundImage = Nothing
        Me.ActivateButton.Font = Nothing
        Me.ActivateButton.Name = "btnActivate"
        Me.ActivateButton.UseVisualStyleBackColor = True
        '
        'LicKeyBox
        '
        Me.LicKeyBox.AccessibleDescription = Nothing
        Me.LicKeyBox.AccessibleName = Nothing
        resources.ApplyResources(Me.LicKeyBox, "txtLicKey")
        Me.LicKeyBox.BackgroundImage = Nothing
        Me.LicKeyBox.Font = Nothing
        Me.LicKeyBox.Name = "txtLicKey"
        '
        'FourthLabel
        '
        Me.FourthLabel.AccessibleDescription = Nothing
        Me.FourthLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.FourthLabel, "Label4")
        Me.FourthLabel.Font = Nothing
        Me.FourthLabel.Name = "Label4"
        '
        'LicNameBox
        '
        Me.LicNameBox.AccessibleDescription = Nothing
        Me.LicNameBox.AccessibleName = Nothing
        resources.ApplyResources(Me.LicNameBox, "txtLicName")
        Me.LicNameBox.BackgroundImage = Nothing
        Me.LicNameBox.Font = Nothing
        Me.LicNameBox.Name = "txtLicName"
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AccessibleDescription = Nothing
        Me.ThirdLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.ThirdLabel, "Label3")
        Me.ThirdLabel.Font = Nothing
        Me.ThirdLabel.Name = "Label3"
        '
        'SecondLabel
        '
        Me.SecondLabel.AccessibleDescription = Nothing
        Me.SecondLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.SecondLabel, "Label2")
        Me.SecondLabel.Font = Nothing
        Me.SecondLabel.Name = "Label2"
        '
        'TrialGroup
        '
        Me.TrialGroup.AccessibleDescription = Nothing
        Me.TrialGroup.AccessibleName = Nothing
        resources.ApplyResources(Me.TrialGroup, "grpTrial")
        Me.TrialGroup.BackgroundImage = Nothing
        Me.TrialGroup.Controls.Add(Me.ResellerLabel)
        Me.TrialGroup.Controls.Add(Me.BuyNowLink)
        Me.TrialGroup.Controls.Add(Me.FirstLabel)
        Me.TrialGroup.Font = Nothing
        Me.TrialGroup.SetRightToLeftLayout(False)
        Me.TrialGroup.Name = "grpTrial"
        Me.TrialGroup.TabStop = False
        '
        'ResellerLabel
        '
        Me.ResellerLabel.AccessibleDescription = Nothing
        Me.ResellerLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.ResellerLabel, "lblReseller")
        Me.ResellerLabel.Font = Nothing
        Me.ResellerLabel.ForeColor = System.Drawing.Color.Red
        Me.ResellerLabel.Name = "lblReseller"
        '
        'BuyNowLink
        '
        Me.BuyNowLink.AccessibleDescription = Nothing
        Me.BuyNowLink.AccessibleName = Nothing
        resources.ApplyResources(Me.BuyNowLink, "lblBuyNow")
        Me.BuyNowLink.Font = Nothing
        Me.BuyNowLink.Name = "lblBuyNow"
        Me.BuyNowLink.TabStop = True
        '
        'FirstLabel
        '
        Me.FirstLabel.AccessibleDescription = Nothing
        Me.FirstLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.FirstLabel, "Label1")
        Me.FirstLabel.Font = Nothing
        Me.FirstLabel.Name = "Label1"
        '
        'frmUnlock
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.RegGroup)
        Me.Controls.Add(Me.TrialGroup)
        Me.Controls.Add(Me.ModeLabel)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUnlock"
        Me.ShowInTaskbar = False
        Me.RegGroup.ResumeLayout(False)
        Me.RegGroup.PerformLayout()
        Me.TrialGroup.ResumeLayout(False)
        Me.TrialGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents TrialGroup As RightToLeftGroupBox
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents BuyNowLink As System.Windows.Forms.LinkLabel
    Friend WithEvents RegGroup As RightToLeftGroupBox
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents LicKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents LicNameBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents ActivateButton As System.Windows.Forms.Button
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents ResellerLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents LicTypeCombo As System.Windows.Forms.ComboBox

End Class
