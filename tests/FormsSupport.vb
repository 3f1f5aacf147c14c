Imports System.Reflection
Imports System.Resources

''' <summary>
''' What the form tests share: message boxes closed from a timer so that no modal dialog stays open.
''' </summary>
Friend Module FormsSupport

    ''' <summary>
    ''' Runs the action, closes every message box it shows and returns their texts.
    ''' </summary>
    Public Function ClosingMessageBoxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If box.GetType().Name = "MessageBoxForm" Then
                                            texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                            box.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return texts
    End Function

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    Public Sub CloseErrorReports()
        For Each report As LannoRel.frmErrorReport In Application.OpenForms.OfType(Of LannoRel.frmErrorReport)().ToList()
            report.Close()
        Next
    End Sub

    Public Sub DisposeOpenForms()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Selects the folder whose tree node has the key the resolver gives for the id, as a click does.
    ''' </summary>
    Public Sub OpenFolder(ByVal main As LannoRel.frmMain, ByVal key As Integer)
        main.treeViewMain.SelectedNode = main.treeViewMain.Nodes.Find(LannoRel.StringResolver.ResolveString(key), True)(0)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Adds a contact as the address book import does, as a member of the group named, if any.
    ''' </summary>
    Public Function AddContact(ByVal name As String, ByVal mobile As String, ByVal group As String) As LannoRel.ContactRecord
        Dim row As New LannoRel.ContactRecord
        row.Name = name
        row.Mobile = mobile
        row.Email = name & "@example.org"
        row.Extra = String.Empty
        Dim book As New LannoRel.ContactService
        book.Active = 0
        book.AddContact(row)
        Dim groups As New LannoRel.GroupService
        groups.AddMember(group, row.GroupID)
        Return row
    End Function

End Module

''' <summary>
''' Calls what the application framework calls at start, and at a second start.
''' </summary>
Friend Class Start
    Inherits LannoRel.My.MyApplication

    ''' <summary>
    ''' The splash screen, then the main window, shown. The runner's own argument reaches the
    ''' window's command-line handling, which answers a word it does not know with a message box.
    ''' </summary>
    Public Function ShowMainWindow() As LannoRel.frmMain
        OnCreateSplashScreen()
        OnCreateMainForm()
        ClosingMessageBoxes(Sub() MainForm.Show())
        Application.DoEvents()
        Return CType(MainForm, LannoRel.frmMain)
    End Function

    Public Sub StartAgain(ByVal ParamArray args As String())
        OnStartupNextInstance(New ApplicationServices.StartupNextInstanceEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(args), True))
    End Sub
End Class
