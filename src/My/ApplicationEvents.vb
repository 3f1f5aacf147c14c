Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' An error no handler caught is reported as any other, and the program goes on, as the
        ''' window's thread does with an unhandled exception where no application handler is set.
        ''' </summary>
        Private Sub OnUnhandledException(ByVal sender As Object, ByVal e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            AppHelper.ReportError(e.Exception.Message & Environment.NewLine & Environment.NewLine & e.Exception.StackTrace)
            e.ExitApplication = False
        End Sub

        ''' <summary>
        ''' A second start hands its command line, behind the executable's path, to the running copy
        ''' and ends.
        ''' </summary>
        Private Sub OnStartupNextInstance(ByVal sender As Object, ByVal e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            CType(MainForm, frmMain).RunCommands({Environment.GetCommandLineArgs()(0)}.Concat(e.CommandLine).ToArray())
        End Sub

    End Class

End Namespace
