<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
	Friend WithEvents OkButton As System.Windows.Forms.Button
	Friend WithEvents WebsiteLink As System.Windows.Forms.LinkLabel
	Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
	Friend WithEvents PublisherLabel As System.Windows.Forms.Label
	Friend WithEvents SupportLink As System.Windows.Forms.LinkLabel
	Friend WithEvents VersionLabel As System.Windows.Forms.Label
	Friend WithEvents RegisteredToLabel As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents ProductNameLabel As System.Windows.Forms.Label
	Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.OkButton = New System.Windows.Forms.Button()
        Me.WebsiteLink = New System.Windows.Forms.LinkLabel()
        Me.CopyrightLabel = New System.Windows.Forms.Label()
        Me.PublisherLabel = New System.Windows.Forms.Label()
        Me.SupportLink = New System.Windows.Forms.LinkLabel()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.RegisteredToLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ProductNameLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'OkButton
        '
        resources.ApplyResources(Me.OkButton, "OK_Button")
        Me.OkButton.Name = "OK_Button"
        '
        'WebsiteLink
        '
        resources.ApplyResources(Me.WebsiteLink, "lblWebsite")
        Me.WebsiteLink.Name = "lblWebsite"
        Me.WebsiteLink.UseCompatibleTextRendering = True
        '
        'CopyrightLabel
        '
        resources.ApplyResources(Me.CopyrightLabel, "lblCopyright")
        Me.CopyrightLabel.Name = "lblCopyright"
        '
        'PublisherLabel
        '
        resources.ApplyResources(Me.PublisherLabel, "lblPublisher")
        Me.PublisherLabel.Name = "lblPublisher"
        '
        'SupportLink
        '
        resources.ApplyResources(Me.SupportLink, "lblSupport")
        Me.SupportLink.Name = "lblSupport"
        Me.SupportLink.UseCompatibleTextRendering = True
        '
        'VersionLabel
        '
        resources.ApplyResources(Me.VersionLabel, "lblVersion")
        Me.VersionLabel.Name = "lblVersion"
        '
        'RegisteredToLabel
        '
        Me.RegisteredToLabel.AutoEllipsis = True
        resources.ApplyResources(Me.RegisteredToLabel, "lblRegisteredTo")
        Me.RegisteredToLabel.ForeColor = System.Drawing.Color.Red
        Me.RegisteredToLabel.Name = "lblRegisteredTo"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = ImageResources.BitmapItem03()
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'ProductNameLabel
        '
        resources.ApplyResources(Me.ProductNameLabel, "lblProductName")
        Me.ProductNameLabel.ForeColor = System.Drawing.Color.Crimson
        Me.ProductNameLabel.Name = "lblProductName"
        '
        'DescriptionLabel
        '
        resources.ApplyResources(Me.DescriptionLabel, "lblDescription")
        Me.DescriptionLabel.Name = "lblDescription"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'frmAbout
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.ProductNameLabel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RegisteredToLabel)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.SupportLink)
        Me.Controls.Add(Me.PublisherLabel)
        Me.Controls.Add(Me.CopyrightLabel)
        Me.Controls.Add(Me.WebsiteLink)
        Me.Controls.Add(Me.OkButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
