' Splash form shown at startup. The constructor sets the UI culture from AppHelper.DefaultCulture,
' loads the shared resource manager, and picks right-to-left layout and message-box options. A
' timer then copies AppHelper.StatusMessage into the status label until it reads READY, and then
' the form closes.
Imports System.Globalization
Imports System.Resources
Imports System.Threading
Public NotInheritable Class frmSplash

    Public Sub New()

        'set and save Current Culture
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)

        'load resource manager
        AppHelper.Resources2 = New ResourceManager("LannoRel.frmMain", GetType(frmMain).Assembly)

        Me.InitializeComponent()

        ' This runs after InitializeComponent, so RightToLeft applies to the created controls.
        If Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft Then
            AppHelper.MessageOptions = MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        Else
            ' Zero sets no flags, so message boxes keep their default left-to-right layout.
            AppHelper.MessageOptions = CType(0, MessageBoxOptions)
        End If

        'set text for labels
        Me.CopyrightLabel.Text = "Copyright © "
        Me.ProductNameLabel.Text = "Drarotro Technologies"
        Me.VersionLabel.Text = "Version " + My.Application.Info.Version.Major.ToString() + "." + My.Application.Info.Version.Minor.ToString()
    End Sub

    Private Sub SplashTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplashTimer.Tick

        If AppHelper.StatusMessage = "READY" Then
            Me.Close()
        Else
            Me.StatusLabel.Text = AppHelper.StatusMessage
        End If
    End Sub

End Class
