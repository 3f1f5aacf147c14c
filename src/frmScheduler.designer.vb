<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScheduler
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScheduler))
        Me.TypeLabel = New System.Windows.Forms.Label
        Me.OptionLabel = New System.Windows.Forms.Label
        Me.SendRadio = New System.Windows.Forms.RadioButton
        Me.ReceiveRadio = New System.Windows.Forms.RadioButton
        Me.SendReceiveRadio = New System.Windows.Forms.RadioButton
        Me.TypeCombo = New System.Windows.Forms.ComboBox
        Me.TimePicker = New System.Windows.Forms.DateTimePicker
        Me.TimeLabel = New System.Windows.Forms.Label
        Me.OnLabel = New System.Windows.Forms.Label
        Me.ModeLabel = New System.Windows.Forms.Label
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.OkBtn = New System.Windows.Forms.Button
        Me.MonthPanel = New RightToLeftLayoutPanel
        Me.MonthDayCombo = New System.Windows.Forms.ComboBox
        Me.DatePanel = New RightToLeftLayoutPanel
        Me.DatePicker = New System.Windows.Forms.DateTimePicker
        Me.WeekPanel = New RightToLeftLayoutPanel
        Me.SundayCheck = New System.Windows.Forms.CheckBox
        Me.SaturdayCheck = New System.Windows.Forms.CheckBox
        Me.FridayCheck = New System.Windows.Forms.CheckBox
        Me.ThursdayCheck = New System.Windows.Forms.CheckBox
        Me.WednesdayCheck = New System.Windows.Forms.CheckBox
        Me.TuesdayCheck = New System.Windows.Forms.CheckBox
        Me.MondayCheck = New System.Windows.Forms.CheckBox
        Me.MonthPanel.SuspendLayout()
        Me.DatePanel.SuspendLayout()
        Me.WeekPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TypeLabel
        '
        Me.TypeLabel.AccessibleDescription = Nothing
        Me.TypeLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.TypeLabel, "lblType")
        Me.TypeLabel.Font = Nothing
        Me.TypeLabel.Name = "lblType"
        '
        'OptionLabel
        '
        Me.OptionLabel.AccessibleDescription = Nothing
        Me.OptionLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.OptionLabel, "Label1")
        Me.OptionLabel.Font = Nothing
        Me.OptionLabel.Name = "Label1"
        '
        'SendRadio
        '
        Me.SendRadio.AccessibleDescription = Nothing
        Me.SendRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.SendRadio, "rbSend")
        Me.SendRadio.BackgroundImage = Nothing
        Me.SendRadio.Font = Nothing
        Me.SendRadio.Name = "rbSend"
        Me.SendRadio.TabStop = True
        Me.SendRadio.UseVisualStyleBackColor = True
        '
        'ReceiveRadio
        '
        Me.ReceiveRadio.AccessibleDescription = Nothing
        Me.ReceiveRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.ReceiveRadio, "rbReceive")
        Me.ReceiveRadio.BackgroundImage = Nothing
        Me.ReceiveRadio.Font = Nothing
        Me.ReceiveRadio.Name = "rbReceive"
        Me.ReceiveRadio.TabStop = True
        Me.ReceiveRadio.UseVisualStyleBackColor = True
        '
        'SendReceiveRadio
        '
        Me.SendReceiveRadio.AccessibleDescription = Nothing
        Me.SendReceiveRadio.AccessibleName = Nothing
        resources.ApplyResources(Me.SendReceiveRadio, "rbSendReceive")
        Me.SendReceiveRadio.BackgroundImage = Nothing
        Me.SendReceiveRadio.Font = Nothing
        Me.SendReceiveRadio.Name = "rbSendReceive"
        Me.SendReceiveRadio.TabStop = True
        Me.SendReceiveRadio.UseVisualStyleBackColor = True
        '
        'TypeCombo
        '
        Me.TypeCombo.AccessibleDescription = Nothing
        Me.TypeCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.TypeCombo, "cboType")
        Me.TypeCombo.BackgroundImage = Nothing
        Me.TypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeCombo.Font = Nothing
        Me.TypeCombo.FormattingEnabled = True
        Me.TypeCombo.Name = "cboType"
        '
        'TimePicker
        '
        Me.TimePicker.AccessibleDescription = Nothing
        Me.TimePicker.AccessibleName = Nothing
        resources.ApplyResources(Me.TimePicker, "dtTime")
        Me.TimePicker.BackgroundImage = Nothing
        Me.TimePicker.CalendarFont = Nothing
        Me.TimePicker.Font = Nothing
        Me.TimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimePicker.MinDate = New Date(1930, 1, 1, 0, 0, 0, 0)
        Me.TimePicker.Name = "dtTime"
        Me.TimePicker.ShowUpDown = True
        '
        'TimeLabel
        '
        Me.TimeLabel.AccessibleDescription = Nothing
        Me.TimeLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.TimeLabel, "Label4")
        Me.TimeLabel.Font = Nothing
        Me.TimeLabel.Name = "Label4"
        '
        'OnLabel
        '
        Me.OnLabel.AccessibleDescription = Nothing
        Me.OnLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.OnLabel, "lblOn")
        Me.OnLabel.Font = Nothing
        Me.OnLabel.Name = "lblOn"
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
        'OkBtn
        '
        Me.OkBtn.AccessibleDescription = Nothing
        Me.OkBtn.AccessibleName = Nothing
        resources.ApplyResources(Me.OkBtn, "btnOk")
        Me.OkBtn.BackgroundImage = Nothing
        Me.OkBtn.Font = Nothing
        Me.OkBtn.Name = "btnOk"
        Me.OkBtn.UseVisualStyleBackColor = True
        '
        'MonthPanel
        '
        Me.MonthPanel.AccessibleDescription = Nothing
        Me.MonthPanel.AccessibleName = Nothing
        resources.ApplyResources(Me.MonthPanel, "pnlMonth")
        Me.MonthPanel.BackgroundImage = Nothing
        Me.MonthPanel.Controls.Add(Me.MonthDayCombo)
        Me.MonthPanel.Font = Nothing
        Me.MonthPanel.SetRightToLeftLayout(False)
        Me.MonthPanel.Name = "pnlMonth"
        '
        'MonthDayCombo
        '
        Me.MonthDayCombo.AccessibleDescription = Nothing
        Me.MonthDayCombo.AccessibleName = Nothing
        resources.ApplyResources(Me.MonthDayCombo, "cboMonthDay")
        Me.MonthDayCombo.BackgroundImage = Nothing
        Me.MonthDayCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MonthDayCombo.Font = Nothing
        Me.MonthDayCombo.FormattingEnabled = True
        Me.MonthDayCombo.Name = "cboMonthDay"
        '
        'DatePanel
        '
        Me.DatePanel.AccessibleDescription = Nothing
        Me.DatePanel.AccessibleName = Nothing
        resources.ApplyResources(Me.DatePanel, "pnlDate")
        Me.DatePanel.BackgroundImage = Nothing
        Me.DatePanel.Controls.Add(Me.DatePicker)
        Me.DatePanel.Font = Nothing
        Me.DatePanel.SetRightToLeftLayout(False)
        Me.DatePanel.Name = "pnlDate"
        '
        'DatePicker
        '
        Me.DatePicker.AccessibleDescription = Nothing
        Me.DatePicker.AccessibleName = Nothing
        resources.ApplyResources(Me.DatePicker, "dtDate")
        Me.DatePicker.BackgroundImage = Nothing
        Me.DatePicker.CalendarFont = Nothing
        Me.DatePicker.CustomFormat = Nothing
        Me.DatePicker.Font = Nothing
        Me.DatePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DatePicker.MinDate = New Date(1930, 1, 1, 0, 0, 0, 0)
        Me.DatePicker.Name = "dtDate"
        '
        'WeekPanel
        '
        Me.WeekPanel.AccessibleDescription = Nothing
        Me.WeekPanel.AccessibleName = Nothing
        resources.ApplyResources(Me.WeekPanel, "pnlWeek")
        Me.WeekPanel.BackgroundImage = Nothing
        Me.WeekPanel.Controls.Add(Me.SundayCheck)
        Me.WeekPanel.Controls.Add(Me.SaturdayCheck)
        Me.WeekPanel.Controls.Add(Me.FridayCheck)
        Me.WeekPanel.Controls.Add(Me.ThursdayCheck)
        Me.WeekPanel.Controls.Add(Me.WednesdayCheck)
        Me.WeekPanel.Controls.Add(Me.TuesdayCheck)
        Me.WeekPanel.Controls.Add(Me.MondayCheck)
        Me.WeekPanel.Font = Nothing
        Me.WeekPanel.SetRightToLeftLayout(False)
        Me.WeekPanel.Name = "pnlWeek"
        '
        'SundayCheck
        '
        Me.SundayCheck.AccessibleDescription = Nothing
        Me.SundayCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.SundayCheck, "chkSun")
        Me.SundayCheck.BackgroundImage = Nothing
        Me.SundayCheck.Font = Nothing
        Me.SundayCheck.Name = "chkSun"
        Me.SundayCheck.UseVisualStyleBackColor = True
        '
        'SaturdayCheck
        '
        Me.SaturdayCheck.AccessibleDescription = Nothing
        Me.SaturdayCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.SaturdayCheck, "chkSat")
        Me.SaturdayCheck.BackgroundImage = Nothing
        Me.SaturdayCheck.Font = Nothing
        Me.SaturdayCheck.Name = "chkSat"
        Me.SaturdayCheck.UseVisualStyleBackColor = True
        '
        'FridayCheck
        '
        Me.FridayCheck.AccessibleDescription = Nothing
        Me.FridayCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.FridayCheck, "chkFri")
        Me.FridayCheck.BackgroundImage = Nothing
        Me.FridayCheck.Font = Nothing
        Me.FridayCheck.Name = "chkFri"
        Me.FridayCheck.UseVisualStyleBackColor = True
        '
        'ThursdayCheck
        '
        Me.ThursdayCheck.AccessibleDescription = Nothing
        Me.ThursdayCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.ThursdayCheck, "chkThu")
        Me.ThursdayCheck.BackgroundImage = Nothing
        Me.ThursdayCheck.Font = Nothing
        Me.ThursdayCheck.Name = "chkThu"
        Me.ThursdayCheck.UseVisualStyleBackColor = True
        '
        'WednesdayCheck
        '
        Me.WednesdayCheck.AccessibleDescription = Nothing
        Me.WednesdayCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.WednesdayCheck, "chkWed")
        Me.WednesdayCheck.BackgroundImage = Nothing
        Me.WednesdayCheck.Font = Nothing
        Me.WednesdayCheck.Name = "chkWed"
        Me.WednesdayCheck.UseVisualStyleBackColor = True
        '
        'TuesdayCheck
        '
        Me.TuesdayCheck.AccessibleDescription = Nothing
        Me.TuesdayCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.TuesdayCheck, "chkTue")
        Me.TuesdayCheck.BackgroundImage = Nothing
        Me.TuesdayCheck.Font = Nothing
        Me.TuesdayCheck.Name = "chkTue"
        Me.TuesdayCheck.UseVisualStyleBackColor = True
        '
        'MondayCheck
        '
        Me.MondayCheck.AccessibleDescription = Nothing
        Me.MondayCheck.AccessibleName = Nothing
        resources.ApplyResources(Me.MondayCheck, "chkMon")
        Me.MondayCheck.BackgroundImage = Nothing
        Me.MondayCheck.Font = Nothing
        Me.MondayCheck.Name = "chkMon"
        Me.MondayCheck.UseVisualStyleBackColor = True
        '
        'frmScheduler
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.MonthPanel)
        Me.Controls.Add(Me.DatePanel)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.OkBtn)
        Me.Controls.Add(Me.WeekPanel)
        Me.Controls.Add(Me.ModeLabel)
        Me.Controls.Add(Me.OnLabel)
        Me.Controls.Add(Me.TimeLabel)
        Me.Controls.Add(Me.TimePicker)
        Me.Controls.Add(Me.TypeCombo)
        Me.Controls.Add(Me.SendReceiveRadio)
        Me.Controls.Add(Me.ReceiveRadio)
        Me.Controls.Add(Me.SendRadio)
        Me.Controls.Add(Me.OptionLabel)
        Me.Controls.Add(Me.TypeLabel)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScheduler"
        Me.MonthPanel.ResumeLayout(False)
        Me.DatePanel.ResumeLayout(False)
        Me.WeekPanel.ResumeLayout(False)
        Me.WeekPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TypeLabel As System.Windows.Forms.Label
    Friend WithEvents OptionLabel As System.Windows.Forms.Label
    Friend WithEvents SendRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ReceiveRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SendReceiveRadio As System.Windows.Forms.RadioButton
    Friend WithEvents TypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents WeekPanel As RightToLeftLayoutPanel
    Friend WithEvents SundayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SaturdayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents FridayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ThursdayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents WednesdayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TuesdayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents MondayCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimeLabel As System.Windows.Forms.Label
    Friend WithEvents OnLabel As System.Windows.Forms.Label
    Friend WithEvents DatePanel As RightToLeftLayoutPanel
    Friend WithEvents DatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ModeLabel As System.Windows.Forms.Label
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents OkBtn As System.Windows.Forms.Button
    Friend WithEvents MonthPanel As RightToLeftLayoutPanel
    Friend WithEvents MonthDayCombo As System.Windows.Forms.ComboBox
End Class
