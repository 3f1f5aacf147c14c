' Dialog that displays an error text. The caller sets ErrorText before showing the form, and the
' Load handler copies it into txtMessage, so a value set after the form has loaded does not reach
' the display.
Imports System.Threading
Imports System.Globalization
Imports System.Resources

Public Class frmErrorReport
    Private _ErrorText As String

    ''' <summary>
    ''' Same culture and right-to-left setup as frmConvert, which also overwrites the shared
    ''' AppHelper.MessageOptions.
    ''' </summary>
    Public Sub New()
        'Apply the Custom UI Culture
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)
        'Language
        InitializeComponent()
        If Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft Then
            AppHelper.MessageOptions = MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        Else
            AppHelper.MessageOptions = CType(0, MessageBoxOptions)
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Public Property ErrorText() As String
        Get
            Return _ErrorText
        End Get
        Set(ByVal Value As String)
            _ErrorText = Value
        End Set
    End Property

    Private Sub frmErrorReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtMessage.Text = ErrorText
    End Sub

End Class
