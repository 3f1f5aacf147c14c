''' <summary>
''' Shows text supplied by the caller through UpdateText and offers a link to the strUpdateAddress
''' resource. Callers must set UpdateText before the form loads, because Load copies it into the
''' text box once and later changes are not shown. The constructor applies AppHelper.DefaultCulture
''' and right-to-left settings as frmUnlock does.
''' </summary>
Public Class frmUpdate

    Public Property UpdateText() As String
        Get
            Return Me.m_UpdateText
        End Get
        Set(ByVal value As String)
            Me.m_UpdateText = value
        End Set
    End Property
    Private m_UpdateText As String

    Public Sub New()

        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(AppHelper.DefaultCulture)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If System.Threading.Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft Then
            ' As in frmUnlock, this overwrites the shared AppHelper.MessageOptions for all later
            ' message boxes.
            AppHelper.MessageOptions = MessageBoxOptions.RtlReading Or MessageBoxOptions.RightAlign
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        Else
            AppHelper.MessageOptions = 0
        End If
    End Sub

    Private Sub frmUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.UpdateTextBox.Text = Me.UpdateText
    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub DownloadLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DownloadLink.LinkClicked
        System.Diagnostics.Process.Start(My.Resources.strUpdateAddress)
    End Sub
End Class
