' Lets the user pick a database file and upgrades its schema on a copy. The chosen file is copied
' to backup.mdb in the data folder, and a series of ALTER TABLE statements widens or retypes
' columns and adds a notes column. The user is then asked whether to adopt the result; on yes, the
' shared database object is disposed, the copy replaces a data-folder file named by a resolved
' string, and the application restarts. Browse only fills txtFileName and Convert reads it, so
' that text box is the state the two handlers share.
Imports System.Threading
Imports System.Globalization
Imports System.Resources
Imports System.Data.OleDb
Imports System.Windows.Forms

Public Class frmConvert

    ''' <summary>
    ''' Sets the UI culture before InitializeComponent so localized resources load in that culture,
    ''' and sets the shared AppHelper.MessageOptions that every MessageBox call on this form passes,
    ''' so right-to-left cultures get right-aligned, RTL-reading dialogs.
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
            ' Zero means no options, which resets any RTL flags left on the shared setting by an
            ' earlier form.
            AppHelper.MessageOptions = CType(0, MessageBoxOptions)
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        With OpenFileDialog1
            .DefaultExt = "mdb"
            .Filter = StringResolver.ResolveString(1411191210)
            .FilterIndex = 1
            .FileName = String.Empty
            .Title = AppHelper.Resources2.GetString("MSG56")
            ' Cancelling returns before the text box is touched, so any earlier choice stays in
            ' place.
            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        End With
        txtFileName.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        Dim objCmd As New OleDbCommand
        Dim objConn As New OleDbConnection
        ' The conversion works only on this fixed copy, so the file the user chose is never
        ' altered; a previous backup.mdb is overwritten by the copy below.
        Dim strBkup As String = AppHelper.DataFolder() & "\" & "backup.mdb"

        If txtFileName.Text.Length = 0 Then
            ' MSG79 has its line breaks replaced by spaces so it shows on one line.
            MessageBox.Show(Replace(AppHelper.Resources2.GetString("MSG79"), vbCrLf, " "), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            btnBrowse.Focus()
            Exit Sub
        End If

        My.Computer.FileSystem.CopyFile(txtFileName.Text, strBkup, True)

        ' The connection string is the resolved prefix, then the backup path, then a closing
        ' quote, so the prefix must end where a quoted file path is expected.
        objConn.ConnectionString = StringResolver.ResolveString(1411191298) & strBkup & "';"
        objConn.Open()
        objCmd.Connection = objConn

        ' Each statement sits in its own Try so that a failure skips just that step and the
        ' remaining statements still run. A failure can come from a table or column missing from
        ' this database.
        Try
            objCmd.CommandText = "alter table PhoneBook alter Column Firstname Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table PhoneBook alter Column Surname Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table PhoneBook alter Column Homephone Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table PhoneBook alter Column Workphone Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table PhoneBook alter Column Mobilephone Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table PhoneBook alter Column email Text(100)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table PhoneBook alter Column fax Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table PhoneBook alter Column title Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table PhoneBook alter Column address text"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            ' Adds a column rather than altering one, so on a file that already has notes this
            ' statement fails and is skipped.
            objCmd.CommandText = "alter table PhoneBook add notes text"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table ErrorReport alter Column exception text"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table ErrorReport alter Column generalerror memo"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table optionset alter Column OptionSchedule1 Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table optionset alter Column OptionSchedule2 Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table optionset alter Column OptionSchedule3 Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        Try
            objCmd.CommandText = "alter table optionset alter Column OptionSchedule4 Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            objCmd.CommandText = "alter table InternetOutMessages alter Column NumberTo Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            objCmd.CommandText = "alter table SendMessages alter Column NumberTo Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            objCmd.CommandText = "alter table Messages alter Column NumberTo Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            objCmd.CommandText = "alter table PhoneBook alter Column NumberFrom Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            objCmd.CommandText = "alter table InboxMessages alter Column NumberFrom Text(50)"
            objCmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        ' Only a yes answer replaces the live database. A no closes the connection and leaves the
        ' converted backup.mdb in the data folder with the live file untouched.
        If MessageBox.Show(AppHelper.Resources2.GetString("MSG58"), Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions) = Windows.Forms.DialogResult.Yes Then
            ' The connection and the shared database object are released first so that neither
            ' holds the files open while the copy overwrites the target and the backup is deleted.
            objConn.Close()
            AppHelper.Database.Dispose()
            System.IO.File.Copy(strBkup, AppHelper.DataFolder() & StringResolver.ResolveString(1411189673), True)
            System.IO.File.Delete(strBkup)
            MessageBox.Show(AppHelper.Resources2.GetString("MSG59"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, AppHelper.MessageOptions)
            ' Exit followed by Restart relaunches the application so it opens the replaced
            ' database from scratch.
            Application.Exit()
            Application.Restart()
            Exit Sub
        End If
        objConn.Close()

    End Sub

End Class
