Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

''' <summary>
''' Runs this assembly's tests in this process, so that the program's config file is this
''' executable's own, and prints "N passed, N failed". An argument narrows the run to the tests
''' whose full name contains it.
''' </summary>
Module TestMain

    ''' <summary>
    ''' Tallies filled in by Listener as each test finishes and read by Main after Run returns.
    ''' </summary>
    Private _passed, _failed As Integer
    ''' <summary>
    ''' Console.Out is kept here before the run, so the listener writes to this process's console
    ''' while tests are running.
    ''' </summary>
    Private _out As IO.TextWriter

    <STAThread()>
    Function Main(args As String()) As Integer
        _out = Console.Out
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        ' With zero test workers, NUnit runs the tests on the calling STA thread, one after
        ' another.
        runner.Load(GetType(TestMain).Assembly, New Dictionary(Of String, Object) From {{"NumberOfTestWorkers", 0}})
        Dim filter As TestFilter = TestFilter.Empty
        ' With re="1", the argument is a regular expression matched against full names. Escaping
        ' it keeps characters such as < or & from breaking the filter XML.
        If args.Length > 0 Then filter = TestFilter.FromXml("<filter><test re=""1"">" + Security.SecurityElement.Escape(args(0)) + "</test></filter>")
        runner.Run(New Listener, filter)
        Console.WriteLine(_passed.ToString() + " passed, " + _failed.ToString() + " failed")
        ' Exit code 0 needs at least one pass and no failures, so a filter that matches nothing
        ' returns 1.
        Return If(_failed = 0 AndAlso _passed > 0, 0, 1)
    End Function

    Private Class Listener
        Implements ITestListener

        Public Sub TestStarted(test As ITest) Implements ITestListener.TestStarted
        End Sub

        Public Sub TestFinished(result As ITestResult) Implements ITestListener.TestFinished
            ' Suites are not counted. Only a failure in a suite's setup is printed.
            If result.Test.IsSuite Then
                If result.ResultState.Site = FailureSite.SetUp Then _out.WriteLine("SETUP FAILED " + result.FullName + ": " + result.Message)
                Return
            End If
            If result.ResultState.Status = TestStatus.Passed Then
                _passed += 1
                _out.WriteLine("passed " + result.FullName)
            Else
                ' Every status other than Passed counts as a failure, including skipped and
                ' inconclusive.
                _failed += 1
                _out.WriteLine("FAILED " + result.FullName + ": " + result.Message + Environment.NewLine + result.StackTrace)
            End If
        End Sub

        Public Sub TestOutput(output As TestOutput) Implements ITestListener.TestOutput
            _out.Write(output.Text)
        End Sub

        Public Sub SendMessage(message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class

End Module
