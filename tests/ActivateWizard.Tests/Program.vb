Imports Xunit.Runners

''' <summary>
''' Runs this assembly's tests in its own process, started with no arguments: the wizard's Load takes
''' its licence folder from Command(), which is then empty, as when its users start it bare.
''' </summary>
Module Program

    Function Main() As Integer
        Dim Failed As Integer = -1
        Dim Finished As New Threading.ManualResetEvent(False)
        Using Runner As AssemblyRunner = AssemblyRunner.WithoutAppDomain(GetType(Program).Assembly.Location)
            Runner.OnTestPassed = Sub(Info) Console.WriteLine("PASS " & Info.TestDisplayName)
            Runner.OnTestFailed = Sub(Info) Console.WriteLine("FAIL " & Info.TestDisplayName & ": " & Info.ExceptionMessage & vbLf & Info.ExceptionStackTrace)
            Runner.OnExecutionComplete =
                Sub(Info)
                    Console.WriteLine(Info.TotalTests & " tests, " & Info.TestsFailed & " failed")
                    Failed = If(Info.TotalTests = 0, -1, Info.TestsFailed)
                    Finished.Set()
                End Sub
            Runner.Start(parallel:=False)
            Finished.WaitOne()
            Do While Runner.Status <> AssemblyRunnerStatus.Idle
                Threading.Thread.Sleep(100)
            Loop
        End Using
        Return If(Failed = 0, 0, 1)
    End Function

End Module
