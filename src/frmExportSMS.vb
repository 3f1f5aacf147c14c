' Runs a four-page wizard that exports stored SMS messages to a tab-separated file. The page field
' holds the current step: Next and Back change it, and HidePages brings the matching stacked panel
' to the front. Page 3 needs a file name, which BrowseButton fills from a save dialog, and on page
' 4 Export replaces Next. Export writes a header row, then one tab-joined line per row from either
' the inbox or the outbox query, can open the file, and then closes the form.
Imports System.Globalization.CultureInfo
Imports System.Globalization

Public Class frmExportSMS
    ''' <summary>
    ''' Current wizard step, 1 to 4. Load sets it to 1, only Next and Back change it, and HidePages
    ''' reads it to choose the visible panel.
    ''' </summary>
    Dim page As Integer

    Sub New()

        ' Set configuartion information for the thread.
        Threading.Thread.CurrentThread.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Find out language of windows.
        If (Threading.Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft) Then
            ' AppHelper.MessageOptions is shared and used by every message box, so it is set on
            ' both branches to clear any right-to-left flags left from an earlier culture.
            AppHelper.MessageOptions = MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes
            Panel1.SetRightToLeftLayout(True)
            Panel2.SetRightToLeftLayout(True)
            Panel3.SetRightToLeftLayout(True)
            Panel4.SetRightToLeftLayout(True)
        Else
            AppHelper.MessageOptions = 0
        End If

    End Sub


    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        'Close the export form.
        Close()
    End Sub

    Private Sub frmExportSMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load resets the wizard to page 1, with Back disabled and Export hidden.
        BackButton.Enabled = False
        NextButton.Visible = True
        ExportButton.Visible = False
        page = 1
        Panel1.BringToFront()
    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        ' Only page 3, the file step, is checked. With an empty name the page stays unchanged and
        ' focus moves to Browse.
        If (page = 3 And FileNameBox.TextLength = 0) Then
            'File is not selected
            MessageBox.Show(AppHelper.Resources2.GetString("CP_SelectFileName"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            BrowseButton.Focus()
            Exit Sub
        ElseIf page + 1 = 4 Then
            NextButton.Visible = False
            ExportButton.Visible = True
        Else
            NextButton.Visible = True
        End If
        BackButton.Enabled = True
        page = page + 1

        ' The confirmation text is built after the page advances, so it shows the file name chosen
        ' on page 3.
        If (page = 4) Then
            ExportLabel.Text = AppHelper.Resources2.GetString("CP_AreYouWantExportTo") + FileNameBox.Text + "?"
        End If

        HidePages()
    End Sub

    ''' <summary>
    ''' Nothing is hidden explicitly: bringing the matching panel to the front covers the others. A
    ''' page value outside 1 to 4 leaves the panel order unchanged.
    ''' </summary>
    Private Sub HidePages()
        Select Case page
            Case 1
                Panel1.BringToFront()
            Case 2
                Panel2.BringToFront()
            Case 3
                Panel3.BringToFront()
            Case 4
                Panel4.BringToFront()
        End Select
    End Sub

    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        ' For example, Back from page 2 reaches page 1, so Back is disabled. Back from page 4
        ' reaches page 3, where Export is hidden again.
        If (page - 1 = 1) Then
            BackButton.Enabled = False
        Else
            BackButton.Visible = True
        End If

        ExportButton.Visible = False
        NextButton.Visible = True
        page = page - 1
        HidePages()
    End Sub

    Private Sub ExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click

        Dim swFile As IO.StreamWriter
        Try
            If TextFileRadio.Checked = True Then
                ' StreamWriter's default encoding is UTF-8, and the other choice writes UTF-16
                ' (Encoding.Unicode). With append False, an existing file is overwritten.
                swFile = New System.IO.StreamWriter(FileNameBox.Text, False)
            Else
                swFile = New System.IO.StreamWriter(FileNameBox.Text, False, System.Text.Encoding.Unicode)
            End If

            If InboxRadio.Checked = True Then 'Incoming
                swFile.WriteLine("Date/Time" & vbTab & "SMS Center" & vbTab & "Sender" & vbTab & "Message")
                Dim DbSMSIn As New InboxQuery
                Dim readerSMSinbox As OleDb.OleDbDataReader = DbSMSIn.ReadSMSFolder

                ' With no rows, the user is told and both the reader and the writer are closed.
                ' The method then leaves without opening the file or closing the form.
                If readerSMSinbox.HasRows = True Then
                    While readerSMSinbox.Read()
                        ' Each line joins reader columns 1 to 3, and column 0 is not written.
                        swFile.WriteLine(readerSMSinbox(1).ToString & vbTab & readerSMSinbox(2).ToString & vbTab & readerSMSinbox(3).ToString)
                    End While
                    readerSMSinbox.Close()
                Else
                    'Message is empty
                    MessageBox.Show(AppHelper.Resources2.GetString("CP_NoMessageFound"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                    readerSMSinbox.Close()
                    swFile.Close()
                    Exit Sub
                End If
                ' The writer is closed before Process.Start so that the buffered text is on disk
                ' before another program opens it. Process.Start on a file path opens it with its
                ' associated application.
                swFile.Close()
                If OpenFileCheck.Checked = True Then
                    Process.Start(FileNameBox.Text)
                End If
                MessageBox.Show(AppHelper.Resources2.GetString("CP_MessagesExported"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            Else

                swFile.WriteLine("Status" & vbTab & "Date" & vbTab & "SMS Center" & vbTab & "Sender" & vbTab & "Destination" & vbTab & "Message" & vbTab & "Group")
                Dim DbSMSOut As New ArticleService
                Dim readerSMSOut As OleDb.OleDbDataReader = DbSMSOut.ListArticles

                If readerSMSOut.HasRows = True Then
                    While readerSMSOut.Read()
                        ' Reader columns 1, 2, 3, 4 and 6 are written, and columns 0 and 5 are
                        ' skipped.
                        swFile.WriteLine(readerSMSOut(1).ToString & vbTab & readerSMSOut(2).ToString & vbTab & readerSMSOut(3).ToString & vbTab & readerSMSOut(4).ToString & vbTab & readerSMSOut(6).ToString)
                    End While
                    readerSMSOut.Close()
                Else
                    'Message is empty
                    MessageBox.Show(AppHelper.Resources2.GetString("CP_NoMessageFound"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
                    readerSMSOut.Close()
                    swFile.Close()
                    Exit Sub
                End If
                swFile.Close()
                If OpenFileCheck.Checked = True Then
                    Process.Start(FileNameBox.Text)
                End If
                MessageBox.Show(AppHelper.Resources2.GetString("CP_MessagesExported"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            End If
            ' The form closes only after a successful export; on an exception the error is reported
            ' and the form stays open.
            Me.Close()
        Catch ex As Exception
            ' The error text passed on holds the exception message, a blank line and the stack
            ' trace.
            AppHelper.ReportError("Export messages: " & ex.Message & Environment.NewLine & Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        With SaveDialog
            .AddExtension = True
            ' AddExtension with DefaultExt "txt" appends .txt when the user types a name without
            ' an extension.
            .DefaultExt = "txt"
            .Filter = "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
            .FilterIndex = 1
            If InboxRadio.Checked = True Then
                ' The suggested name is the folder prefix followed by today's date in
                ' day-month-two-digit-year form.
                .FileName = "InboxMessages" + Format(Now(), "dd-MM-yy")
            Else
                .FileName = "OutboxMessages" + Format(Now(), "dd-MM-yy")
            End If
            .Title = "Export Messages to a file"
            .OverwritePrompt = True
            ' On Cancel, FileNameBox keeps its previous value.
            If .ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
        End With
        FileNameBox.Text = SaveDialog.FileName
    End Sub

End Class
