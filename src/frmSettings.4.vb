Imports System.Data.OleDb
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    Private Sub PopulateSettingsList()
        Try
            ' Cleared first so calling this again does not duplicate entries.
            cboReadModem.Items.Clear()
            Dim db As New RegistrationService
            Using dt As OleDbDataReader = db.ListRegistrationsByFlag(False)
                If dt.HasRows() Then
                    While dt.Read
                        cboReadModem.Items.Add(dt("site_name").ToString())
                        ' If several rows are marked default, the last one read stays selected.
                        If CBool(dt("is_default")) Then cboReadModem.SelectedItem = dt("site_name").ToString()
                    End While
                End If
            End Using
        Catch e As Exception
            AppHelper.ReportError("Error Initializing Sites: " + e.Message + System.Environment.NewLine + System.Environment.NewLine + e.StackTrace)
        End Try
    End Sub

End Class
