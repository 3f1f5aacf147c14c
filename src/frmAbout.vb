''' <summary>
''' Shows the about dialog in the application's default culture: the constructor sets the UI culture
''' and layout direction, the Load handler fills labels from LCGSMSUI.cInfo and localized templates,
''' and the link handlers open the website and support addresses.
''' </summary>
Public Class frmAbout

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Closes the Form
        Me.Close()
    End Sub
    Public Sub New()
        ' This must run before InitializeComponent, since localized form resources are chosen by
        ' CurrentUICulture when the components load.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(AppHelper.DefaultCulture)

        InitializeComponent()

        'Set Localied MSGBOX type:
        If System.Threading.Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft Then
            ' AppHelper.MessageOptions is shared state that later message boxes use.
            AppHelper.MessageOptions = MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        Else
            ' Zero clears right-to-left flags that an earlier culture may have set.
            AppHelper.MessageOptions = 0
        End If

    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clsregistration As New ProfileGateway
        ProductNameLabel.Text = LCGSMSUI.cInfo.cProduct
        ' The %1 placeholder in each localized template receives the runtime value.
        RegisteredToLabel.Text = AppHelper.Resources2.GetString("frmAbout_lblRegisteredto").Replace("%1", clsregistration.LoadSummary())
        VersionLabel.Text = AppHelper.Resources2.GetString("frmAbout_lblVersion").Replace("%1", Me.ProductVersion)
        ' Appending keeps the designer text as a prefix.
        PublisherLabel.Text &= LCGSMSUI.cInfo.cPublisher

        WebsiteLink.Text &= LCGSMSUI.cInfo.cWebsite
        SupportLink.Text &= LCGSMSUI.cInfo.cSupport
        CopyrightLabel.Text = LCGSMSUI.cInfo.cCopyright
    End Sub
    Private Sub WebsiteLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WebsiteLink.LinkClicked
        Diagnostics.Process.Start(LCGSMSUI.cInfo.cWebsite)
    End Sub

    Private Sub SupportLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SupportLink.LinkClicked
        Diagnostics.Process.Start(LCGSMSUI.cInfo.cSupport)
    End Sub
End Class
