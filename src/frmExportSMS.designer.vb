<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportSMS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportSMS))
        Me.Panel2 = New LannoRel.RightToLeftLayoutPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.UnicodeTextRadio = New System.Windows.Forms.RadioButton
        Me.TextFileRadio = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.NextButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.BackButton = New System.Windows.Forms.Button
        Me.Panel3 = New LannoRel.RightToLeftLayoutPanel
        Me.OpenFileCheck = New System.Windows.Forms.CheckBox
        Me.BrowseButton = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.FileNameBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4 = New LannoRel.RightToLeftLayoutPanel
        Me.ExportLabel = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ExportButton = New System.Windows.Forms.Button
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog
        Me.Panel1 = New LannoRel.RightToLeftLayoutPanel
        Me.Label7 = New System.Windows.Forms.Label
        Me.OutboxRadio = New System.Windows.Forms.RadioButton
        Me.InboxRadio = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.AccessibleDescription = Nothing
        Me.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel2, "pnl2")
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = Nothing
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.UnicodeTextRadio)
        Me.Panel2.Controls.Add(Me.TextFileRadio)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Font = Nothing
        Me.Panel2.SetRightToLeftLayout(False)
        Me.Panel2.Name = "pnl2"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'UnicodeTextRadio
        '
        Me.UnicodeTextRadio.AccessibleDescription = Nothing
        Me.UnicodeTextRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.UnicodeTextRadio, "rdUnicodeTextFile")
        Me.UnicodeTextRadio.BackgroundImage = Nothing
        Me.UnicodeTextRadio.Font = Nothing
        Me.UnicodeTextRadio.Name = "rdUnicodeTextFile"
        Me.UnicodeTextRadio.UseVisualStyleBackColor = True
        '
        'TextFileRadio
        '
        Me.TextFileRadio.AccessibleDescription = Nothing
        Me.TextFileRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.TextFileRadio, "rdTextFile")
        Me.TextFileRadio.BackgroundImage = Nothing
        Me.TextFileRadio.Checked = True
        Me.TextFileRadio.Font = Nothing
        Me.TextFileRadio.Name = "rdTextFile"
        Me.TextFileRadio.TabStop = True
        Me.TextFileRadio.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Name = "Label1"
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
        'CancelButton
        '
        Me.CancelButton.AccessibleDescription = Nothing
        Me.CancelButton.AccessibleName = Nothing
        resources.ApplyResources(Me.CancelButton, "btnCancel")
        Me.CancelButton.BackgroundImage = Nothing
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Font = Nothing
        Me.CancelButton.Name = "btnCancel"
        Me.CancelButton.UseVisualStyleBackColor = True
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
        'Panel3
        '
        Me.Panel3.AccessibleDescription = Nothing
        Me.Panel3.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel3, "pnl3")
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BackgroundImage = Nothing
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.OpenFileCheck)
        Me.Panel3.Controls.Add(Me.BrowseButton)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.FileNameBox)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Font = Nothing
        Me.Panel3.SetRightToLeftLayout(False)
        Me.Panel3.Name = "pnl3"
        '
        'OpenFileCheck
        '
        Me.OpenFileCheck.AccessibleDescription = Nothing
        Me.OpenFileCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.OpenFileCheck, "chkOpenFile")
        Me.OpenFileCheck.BackgroundImage = Nothing
        Me.OpenFileCheck.Font = Nothing
        Me.OpenFileCheck.Name = "chkOpenFile"
        Me.OpenFileCheck.UseVisualStyleBackColor = True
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
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'FileNameBox
        '
        Me.FileNameBox.AccessibleDescription = Nothing
        Me.FileNameBox.AccessibleName = Nothing
        resources.ApplyResources(Me.FileNameBox, "txtFileName")
        Me.FileNameBox.BackColor = System.Drawing.Color.White
        Me.FileNameBox.BackgroundImage = Nothing
        Me.FileNameBox.Font = Nothing
        Me.FileNameBox.Name = "txtFileName"
        Me.FileNameBox.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Name = "Label3"
        '
        'Panel4
        '
        Me.Panel4.AccessibleDescription = Nothing
        Me.Panel4.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel4, "pnl4")
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BackgroundImage = Nothing
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.ExportLabel)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Font = Nothing
        Me.Panel4.SetRightToLeftLayout(False)
        Me.Panel4.Name = "pnl4"
        '
        'ExportLabel
        '
        Me.ExportLabel.AccessibleDescription = Nothing
        Me.ExportLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.ExportLabel, "lblExport")
        Me.ExportLabel.Font = Nothing
        Me.ExportLabel.Name = "lblExport"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Name = "Label4"
        '
        'ExportButton
        '
        Me.ExportButton.AccessibleDescription = Nothing
        Me.ExportButton.AccessibleName = Nothing
        resources.ApplyResources(Me.ExportButton, "btnExport")
        Me.ExportButton.BackgroundImage = Nothing
        Me.ExportButton.Font = Nothing
        Me.ExportButton.Name = "btnExport"
        Me.ExportButton.UseVisualStyleBackColor = True
        '
        'SaveDialog
        '
        resources.ApplyResources(Me.SaveDialog, "SaveFileDialog1")
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "pnl1")
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.OutboxRadio)
        Me.Panel1.Controls.Add(Me.InboxRadio)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Font = Nothing
        Me.Panel1.SetRightToLeftLayout(False)
        Me.Panel1.Name = "pnl1"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'OutboxRadio
        '
        Me.OutboxRadio.AccessibleDescription = Nothing
        Me.OutboxRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.OutboxRadio, "rbOutbox")
        Me.OutboxRadio.BackgroundImage = Nothing
        Me.OutboxRadio.Font = Nothing
        Me.OutboxRadio.Name = "rbOutbox"
        Me.OutboxRadio.UseVisualStyleBackColor = True
        '
        'InboxRadio
        '
        Me.InboxRadio.AccessibleDescription = Nothing
        Me.InboxRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.InboxRadio, "rbInbox")
        Me.InboxRadio.BackgroundImage = Nothing
        Me.InboxRadio.Checked = True
        Me.InboxRadio.Font = Nothing
        Me.InboxRadio.Name = "rbInbox"
        Me.InboxRadio.TabStop = True
        Me.InboxRadio.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label6.Name = "Label6"
        '
        'frmExportSMS
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        MyBase.CancelButton = Me.CancelButton
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportSMS"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As LannoRel.RightToLeftLayoutPanel
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As LannoRel.RightToLeftLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As LannoRel.RightToLeftLayoutPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ExportButton As System.Windows.Forms.Button
    Friend WithEvents UnicodeTextRadio As System.Windows.Forms.RadioButton
    Friend WithEvents TextFileRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileCheck As System.Windows.Forms.CheckBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FileNameBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As LannoRel.RightToLeftLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents OutboxRadio As System.Windows.Forms.RadioButton
    Friend WithEvents InboxRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ExportLabel As System.Windows.Forms.Label
End Class
