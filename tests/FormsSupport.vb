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

End Module

''' <summary>
''' Calls what the application framework calls at start, and at a second start.
''' </summary>
Friend Class Start
    Inherits LannoRel.My.MyApplication

    Public Function CreateForms() As LannoRel.frmMain
        OnCreateSplashScreen()
        OnCreateMainForm()
        Return CType(MainForm, LannoRel.frmMain)
    End Function

    Public Sub StartAgain(ByVal ParamArray args As String())
        OnStartupNextInstance(New ApplicationServices.StartupNextInstanceEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(args), True))
    End Sub
End Class
