Public Class frmSearch

    Public Delegate Sub TextChangeHandler(ByVal Search As String)

    Public Event TextChange As TextChangeHandler

    Public Sub New()

        ' The UI culture must be set before InitializeComponent, since the resources applied there
        ' are picked by this culture.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(AppHelper.DefaultCulture)

        ' This call is required by the Windows Form Designer.
        Call InitializeComponent()

        If Threading.Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft Then
            AppHelper.MessageOptions = MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
        Else
            AppHelper.MessageOptions = 0
        End If

    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Try
            RaiseEvent TextChange(EscapeLikePattern(Me.txtSearch.Text))
        Catch ex As Exception
            ' An exception thrown by a listener is logged here, not passed on.
            AppHelper.AppendLog(ADMIN_LOG_DESCRIPTION & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Public Function EscapeLikePattern(ByVal pSearch As String) As String

        ' Update: 01/10/2007
        ' Date: 31/08/2007
        ' Puropse: To solve the LIKE clause in SQL
        ' This function will add an "/" before "%","_","[","]","^"
        ' All double quotes will be taken off

        Dim ValueString As String

        ValueString = pSearch
        ' "/" is the escape mark, so it is doubled first, before the marks below add theirs.
        ' Example: 5/0%_a"b becomes 5//0/%/_ab.
        ValueString = ValueString.Replace("/", "//")
        ValueString = ValueString.Replace("%", "/%")
        ValueString = ValueString.Replace("^", "/^")
        ValueString = ValueString.Replace("_", "/_")
        ValueString = ValueString.Replace("[", "/[")
        ValueString = ValueString.Replace("]", "/]")
        ValueString = ValueString.Replace("'", "/'")
        ValueString = ValueString.Replace("""", "")

        Return ValueString

    End Function

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.txtSearch.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Clearing the text raises TextChange with an empty string, so the listening window gets a
    ''' reset on close.
    ''' </summary>
    Private Sub frmSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.txtSearch.Text = String.Empty
    End Sub

End Class
