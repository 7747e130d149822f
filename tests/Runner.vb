''' <summary>
''' Runs this assembly's tests one after another and ends with the line "N passed, N failed". The
''' program reads its own command line (Command()) as a file to open, so the tests run in a process
''' started with no arguments; KOALA_TEST may name one test class to run.
''' </summary>
Module Runner

    Function Main() As Integer
        Dim Passed, Failed As Integer
        Dim Finished As New Threading.ManualResetEvent(False)
        Using Tests As Xunit.Runners.AssemblyRunner = Xunit.Runners.AssemblyRunner.WithoutAppDomain(GetType(Runner).Assembly.Location)
            Tests.OnTestPassed = Sub(Info) Passed += 1
            Tests.OnTestFailed = Sub(Info)
                                     Failed += 1
                                     Console.WriteLine("FAILED " & Info.TestDisplayName & ": " & Info.ExceptionMessage & vbNewLine & Info.ExceptionStackTrace)
                                 End Sub
            Tests.OnExecutionComplete = Sub(Info) Finished.Set()
            Tests.Start(Environment.GetEnvironmentVariable("KOALA_TEST"), parallel:=False)
            Finished.WaitOne()
            Do While Tests.Status <> Xunit.Runners.AssemblyRunnerStatus.Idle
                Threading.Thread.Sleep(100)
            Loop
        End Using
        Console.WriteLine(Passed & " passed, " & Failed & " failed")
        Return If(Failed = 0 And Passed > 0, 0, 1)
    End Function

End Module
