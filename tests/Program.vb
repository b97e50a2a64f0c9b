' Runs every test in this assembly on this thread, with NUnit's own runner, and prints a summary.
' It takes no arguments, since the programs under test read Command() as their folder.
Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

Module Program
    ' NUnit takes over Console while tests run, so the report goes to the first standard output.
    Private ReadOnly report As TextWriter = Console.Out

    <STAThread>
    Function Main() As Integer
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        runner.Load(GetType(Program).Assembly, New Dictionary(Of String, Object) From {{"NumberOfTestWorkers", 0}})
        Dim result As ITestResult = runner.Run(New Listener(), TestFilter.Empty)
        Console.WriteLine()
        Console.WriteLine(result.PassCount & " passed, " & result.FailCount & " failed")
        Return If(result.FailCount = 0 AndAlso result.PassCount > 0, 0, 1)
    End Function

    Private Class Listener
        Implements ITestListener

        Public Sub TestStarted(test As ITest) Implements ITestListener.TestStarted
        End Sub

        Public Sub TestFinished(result As ITestResult) Implements ITestListener.TestFinished
            If result.HasChildren Then Return
            report.WriteLine(result.ResultState.Status.ToString().ToUpper() & " " & result.FullName)
            If result.ResultState.Status <> TestStatus.Passed Then report.WriteLine(result.Message & vbLf & result.StackTrace)
        End Sub

        Public Sub TestOutput(output As TestOutput) Implements ITestListener.TestOutput
            report.Write(output.Text)
        End Sub

        Public Sub SendMessage(message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class
End Module
