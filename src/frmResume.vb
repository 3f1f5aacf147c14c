' Builds a dialog in AppHelper's default UI culture, mirrors it and the shared message-box options
' for right-to-left languages, and closes when its button is clicked.
Imports System.Threading
Public Class frmResume

    Sub New()

        Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(AppHelper.DefaultCulture)
        InitializeComponent()
        If Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft = True Then
            AppHelper.MessageOptions = MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes

        Else
            ' False converts to zero, clearing right-to-left options left in the shared setting.
            AppHelper.MessageOptions = False

        End If
    End Sub

    Private Sub resumeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resumeButton.Click
        Me.Close()
    End Sub


End Class
