' A three-page wizard imports contacts from a delimited text file. Page 1 takes the file name.
' Page 2 maps the columns of the file's first record to contact fields through five combo boxes.
' Page 3 takes the number of the first record to import. CurrentPage decides which panel is in
' front, and Next, Back and ShowPage keep it between 1 and 3. The import reads the whole file with
' the same separator that MapColumns used and hands each record to ContactService and
' GroupService.
Imports System.Globalization
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO

Public Class frmImportAddressBook
    ''' <summary>
    ''' Current wizard page, from 1 to 3; set to 1 on load and moved one step at a time by the Next
    ''' and Back handlers.
    ''' </summary>
    Private CurrentPage As Integer

    Public Sub New()

        ' The UI culture is set before InitializeComponent so the designer code and later resource
        ' lookups use the application's default culture.
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(AppHelper.DefaultCulture)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' For right-to-left cultures the form, the three page panels and the three group boxes are
        ' mirrored, and message boxes get right-aligned RTL reading options shared through
        ' AppHelper.
        If Thread.CurrentThread.CurrentUICulture.TextInfo.IsRightToLeft Then
            AppHelper.MessageOptions = MessageBoxOptions.RightAlign Or MessageBoxOptions.RtlReading
            Me.RightToLeft = Windows.Forms.RightToLeft.Yes

            Page1Panel.SetRightToLeftLayout(True)
            Page2Panel.SetRightToLeftLayout(True)
            Page3Panel.SetRightToLeftLayout(True)

            FieldSeparatorGroup.SetRightToLeftLayout(True)
            LineGroup.SetRightToLeftLayout(True)
            MapColumnsGroup.SetRightToLeftLayout(True)
        Else
            AppHelper.MessageOptions = 0
        End If


    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every open starts on page 1 with Back disabled and Import hidden, matching the state the
    ''' Next and Back handlers expect.
    ''' </summary>
    Private Sub frmImportAddressBook_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BackButton.Enabled = False
        NextButton.Visible = True
        ImportButton.Visible = False
        CurrentPage = 1
        Page1Panel.BringToFront()
    End Sub

    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextButton.Click
        ' Page 1 may not be left without a file name; page 2 may not be left while name or mobile
        ' still point at index 0, the "not used" entry.
        If CurrentPage = 1 And FileNameTextBox.Text.Length = 0 Then
            MessageBox.Show(AppHelper.Resources2.GetString("tx_vldt_imprt_ab"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            BrowseButton.Focus()
            Exit Sub
        End If
        If CurrentPage = 2 Then
            If NameCombo.SelectedIndex = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString("ajf_sl_nc"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                NameCombo.Focus()
                Exit Sub
            End If

            If MobileCombo.SelectedIndex = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString("ajf_sl_mc"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                MobileCombo.Focus()
                Exit Sub
            End If

        End If
        ' Moving onto page 3 swaps Next for Import, so page 3 is the only page where the import
        ' can start.
        If CurrentPage + 1 = 3 Then
            NextButton.Visible = False
            ImportButton.Visible = True
        Else
            NextButton.Visible = True
        End If
        BackButton.Enabled = True
        CurrentPage = CurrentPage + 1
        ShowPage()

        ' The columns are read again each time Next reaches page 2. Back only calls ShowPage, so
        ' returning from page 3 keeps the mappings already chosen.
        If CurrentPage = 2 Then
            MapColumns()
        End If

    End Sub

    Private Sub ShowPage()

        Select Case CurrentPage
            Case 1
                Page1Panel.BringToFront()
            Case 2
                Page2Panel.BringToFront()
            Case 3
                Page3Panel.BringToFront()
        End Select

    End Sub

    ''' <summary>
    ''' Fills the five mapping combos with a "not used" entry followed by every field of the file's
    ''' first record, so combo index n stands for field n-1. It also resets every selection to "not
    ''' used".
    ''' </summary>
    Private Sub MapColumns()
        Try
            Dim strFileName As String = FileNameTextBox.Text
            ' The radio handlers can call this before any file is chosen; with no file name
            ' nothing is read.
            If FileNameTextBox.Text.Length = 0 Then
                Exit Sub
            End If
            Dim FieldSeparator As String
            If CommaRadio.Checked = True Then
                FieldSeparator = ","
            ElseIf SemiColonRadio.Checked = True Then
                FieldSeparator = ";"
            ElseIf TabRadio.Checked = True Then
                FieldSeparator = vbTab
            Else
                FieldSeparator = " "
            End If
            NameCombo.Items.Clear()
            MobileCombo.Items.Clear()
            GroupCombo.Items.Clear()
            EmailCombo.Items.Clear()
            ExtraCombo.Items.Clear()
            NameCombo.Items.Add(AppHelper.Resources2.GetString("ajf_m_nuse"))
            MobileCombo.Items.Add(AppHelper.Resources2.GetString("ajf_m_nuse"))
            GroupCombo.Items.Add(AppHelper.Resources2.GetString("ajf_m_nuse"))
            EmailCombo.Items.Add(AppHelper.Resources2.GetString("ajf_m_nuse"))
            ExtraCombo.Items.Add(AppHelper.Resources2.GetString("ajf_m_nuse"))
            Using MyReader As New TextFieldParser(strFileName)

                Dim currentRow As String()

                MyReader.SetDelimiters(FieldSeparator)

                ' Only the first record is read, as a header. In an empty file ReadFields returns
                ' Nothing, UBound then raises, and the catch below reports a file error.
                currentRow = MyReader.ReadFields()

                Dim i As Long

                For i = 0 To UBound(currentRow)
                    NameCombo.Items.Add(currentRow(i))
                    MobileCombo.Items.Add(currentRow(i))
                    GroupCombo.Items.Add(currentRow(i))
                    EmailCombo.Items.Add(currentRow(i))
                    ExtraCombo.Items.Add(currentRow(i))
                Next

            End Using
            NameCombo.SelectedIndex = 0
            MobileCombo.SelectedIndex = 0
            GroupCombo.SelectedIndex = 0
            EmailCombo.SelectedIndex = 0
            ExtraCombo.SelectedIndex = 0


        Catch ex As Exception
            AppHelper.ReportError(AppHelper.Resources2.GetString("tx_file_err") & ex.Message & System.Environment.NewLine & System.Environment.NewLine & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' A radio switch raises CheckedChanged on both the old and the new button, so MapColumns runs
    ''' twice and the combos end on the new separator's columns.
    ''' </summary>
    Private Sub CommaRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommaRadio.CheckedChanged
        MapColumns()
    End Sub

    Private Sub SemiColonRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SemiColonRadio.CheckedChanged
        MapColumns()
    End Sub

    Private Sub TabRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabRadio.CheckedChanged
        MapColumns()
    End Sub

    Private Sub ImportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportButton.Click
        Try
            Dim strFileName As String = FileNameTextBox.Text
            Dim FieldSeparator As String
            Dim strName As String = String.Empty
            Dim strMobile As String = String.Empty
            Dim strEmail As String = String.Empty
            Dim strExtra As String = String.Empty
            Dim strGroup As String = String.Empty
            Dim oAddressBook As New ContactService
            Dim oGroup As New GroupService
            Dim objData As New ContactRecord
            ' An empty start line is refused here. A non-numeric entry still passes this check and
            ' Val turns it into 0.
            If LineNoTextBox.Text.Length = 0 Then
                MessageBox.Show(AppHelper.Resources2.GetString("ab_vldt_lno"))
                Exit Sub
            End If
            If CommaRadio.Checked = True Then
                FieldSeparator = ","
            ElseIf SemiColonRadio.Checked = True Then
                FieldSeparator = ";"
            ElseIf TabRadio.Checked = True Then
                FieldSeparator = vbTab
            Else
                FieldSeparator = " "
            End If
            ' i counts the records returned by ReadFields, starting at 1, and is compared with the
            ' start number on each pass.
            Dim i As Long = 1
            Dim imported As Long = 0
            Dim ignored As Long = 0
            Using MyReader As New TextFieldParser(strFileName)

                Dim currentRow As String()

                MyReader.SetDelimiters(FieldSeparator)
                While Not MyReader.EndOfData
                    currentRow = MyReader.ReadFields()

                    ' Records numbered below the start value are skipped. For example, a start of
                    ' 2 skips record 1, the header row, and imports from record 2 on.
                    If i < Val(LineNoTextBox.Text) Then GoTo skipadd
                    ' Index 0 of each combo is the "not used" entry, so combo index n maps to
                    ' field n-1. Name and mobile need no check because page 2 blocks index 0.
                    ' A record with too few fields is reported and skipped like any other failure.
                    Try
                        strName = currentRow(NameCombo.SelectedIndex - 1)
                        strMobile = currentRow(MobileCombo.SelectedIndex - 1)
                        If GroupCombo.SelectedIndex > 0 Then strGroup = currentRow(GroupCombo.SelectedIndex - 1)
                        If EmailCombo.SelectedIndex > 0 Then strEmail = currentRow(EmailCombo.SelectedIndex - 1)
                        If ExtraCombo.SelectedIndex > 0 Then strExtra = currentRow(ExtraCombo.SelectedIndex - 1)
                        With objData
                            .Name = strName
                            .Mobile = strMobile
                            .Email = strEmail
                            .Extra = strExtra
                        End With
                        ' The same ContactRecord instance is filled and passed for every record.
                        oAddressBook.Active = 0
                        oAddressBook.AddContact(objData)
                        ' The group is added after the contact, using the GroupID that objData
                        ' holds once AddContact has run.
                        oGroup.AddMember(strGroup, objData.GroupID)
                        imported = imported + 1
                    Catch ex As Exception
                        ' A failure whose message equals the localized mobile_exists text counts
                        ' as ignored. Any other failure is shown to the user, and Exit Try moves
                        ' on to the next record.
                        If ex.Message = AppHelper.Resources2.GetString("mobile_exists") Then
                            ignored = ignored + 1
                        Else
                            Windows.Forms.MessageBox.Show(ex.Message)
                            Exit Try
                        End If
                    End Try
skipadd:
                    i = i + 1
                End While
            End Using
            ' The localized summary text has %1 replaced by the imported count and %2 by the
            ' ignored count.
            MessageBox.Show(Replace(AppHelper.Resources2.GetString("imported_n_contacts").Replace("%1", imported.ToString), "%2", ignored.ToString), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The OK result tells the calling form that an import finished.
            Me.DialogResult = Windows.Forms.DialogResult.OK 'Force return to sender
            Me.Close()
        Catch ex As Exception
            AppHelper.ReportError(AppHelper.Resources2.GetString("tx_file_err") & ex.Message & System.Environment.NewLine & System.Environment.NewLine & ex.StackTrace)
        End Try

    End Sub

    Private Sub BackButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackButton.Click
        ' Going back onto page 1 disables Back. Any step back hides Import and shows Next again.
        If CurrentPage - 1 = 1 Then
            BackButton.Enabled = False
        Else
            BackButton.Visible = True
        End If
        ImportButton.Visible = False
        NextButton.Visible = True

        CurrentPage = CurrentPage - 1
        ShowPage()
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        ' The file name is cleared so the dialog opens without the last choice. Cancel leaves the
        ' current file name unchanged.
        Me.FileDialog.DefaultExt = "csv"
        Me.FileDialog.Filter = AppHelper.Resources2.GetString("supd_f_excel")
        Me.FileDialog.FilterIndex = 1
        Me.FileDialog.FileName = String.Empty
        If Me.FileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        FileNameTextBox.Text = Me.FileDialog.FileName

    End Sub

    ''' <summary>
    ''' The space option refreshes the column list in the same way as the other separator options.
    ''' </summary>
    Private Sub SpaceRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpaceRadio.CheckedChanged
        MapColumns()
    End Sub

End Class
