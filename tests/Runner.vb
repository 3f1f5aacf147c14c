Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

''' <summary>
''' Runs every test of this assembly, or those named in the first argument, and ends with the line
''' "N passed, N failed".
''' </summary>
Module Runner

    Private Class Listener
        Implements ITestListener

        Public Passed, Failed As Integer
        ' NUnit redirects Console.Out while the tests run.
        Public ReadOnly Out As IO.TextWriter = Console.Out

        Public Sub TestStarted(ByVal test As ITest) Implements ITestListener.TestStarted
        End Sub

        Public Sub TestFinished(ByVal r As ITestResult) Implements ITestListener.TestFinished
            If r.Test.IsSuite Then
                If r.ResultState.Status = TestStatus.Failed AndAlso r.ResultState.Site = FailureSite.SetUp Then
                    Out.WriteLine("FAIL " & r.FullName & ": " & r.Message.Trim())
                End If
                Return
            End If
            If r.ResultState.Status = TestStatus.Passed Then
                Passed += 1
            Else
                Failed += 1
                Out.WriteLine("FAIL " & r.FullName & ": " & r.Message.Trim())
            End If
        End Sub

        Public Sub TestOutput(ByVal o As TestOutput) Implements ITestListener.TestOutput
            Out.Write(o.Text)
        End Sub

        Public Sub SendMessage(ByVal m As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class

    Function Main(ByVal args As String()) As Integer
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        runner.Load(GetType(Runner).Assembly, New Dictionary(Of String, Object))
        Dim filter As ITestFilter = TestFilter.Empty
        If args.Length > 0 Then filter = TestFilter.FromXml("<filter><test>" & args(0) & "</test></filter>")
        Dim listener As New Listener()
        runner.Run(listener, filter)
        Console.WriteLine(listener.Passed & " passed, " & listener.Failed & " failed")
        Return If(listener.Failed = 0 AndAlso listener.Passed > 0, 0, 1)
    End Function

End Module
