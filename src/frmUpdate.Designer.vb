<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.UpdateTextBox = New System.Windows.Forms.TextBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.DownloadLink = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'UpdateTextBox
        '
        Me.UpdateTextBox.AccessibleDescription = Nothing
        Me.UpdateTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.UpdateTextBox, "TextBox1")
        Me.UpdateTextBox.BackColor = System.Drawing.Color.White
        Me.UpdateTextBox.BackgroundImage = Nothing
        Me.UpdateTextBox.Font = Nothing
        Me.UpdateTextBox.Name = "TextBox1"
        Me.UpdateTextBox.ReadOnly = True
        '
        'OkButton
        '
        Me.OkButton.AccessibleDescription = Nothing
        Me.OkButton.AccessibleName = Nothing
        resources.ApplyResources(Me.OkButton, "OK_Button")
        Me.OkButton.BackgroundImage = Nothing
        Me.OkButton.Font = Nothing
        Me.OkButton.Name = "OK_Button"
        '
        'DownloadLink
        '
        Me.DownloadLink.AccessibleDescription = Nothing
        Me.DownloadLink.AccessibleName = Nothing
        resources.ApplyResources(Me.DownloadLink, "lnkDownload")
        Me.DownloadLink.Font = Nothing
        Me.DownloadLink.Name = "lnkDownload"
        Me.DownloadLink.TabStop = True
        '
        'frmUpdate
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.DownloadLink)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.UpdateTextBox)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdate"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UpdateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents DownloadLink As System.Windows.Forms.LinkLabel

End Class
