Imports Xunit.Runners

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs this assembly's tests with xunit's AssemblyRunner and prints "N passed, N failed".
''' Started as "mono QuinaMax.Tests.exe srmnnotvalido 0", the arguments frmMainFlow's Load reads.
''' </summary>
Module Programa

    ''' <summary>
    ''' Start returns at once while the tests run in the background; OnExecutionComplete sets this,
    ''' and Main waits on it.
    ''' </summary>
    Private ReadOnly fim As New System.Threading.ManualResetEvent(False)
    Private passou As Integer
    Private falhou As Integer

    Function Main() As Integer
        ' WithoutAppDomain runs the tests in this process, so they share its command line and the
        ' module-level state of the application.
        Using runner As AssemblyRunner = AssemblyRunner.WithoutAppDomain(GetType(Programa).Assembly.Location)
            runner.OnTestPassed = Sub(info) passou += 1
            runner.OnTestFailed = Sub(info)
                                                falhou += 1
                                                Console.WriteLine("FAIL " & info.TestDisplayName & ": " & info.ExceptionMessage & vbLf & info.ExceptionStackTrace)
                                            End Sub
            runner.OnExecutionComplete = Sub(info) fim.Set()
            runner.Start(parallel:=False)
            fim.WaitOne()
            ' The runner may still be busy after completion, so this polls until it reports Idle
            ' before Using disposes it.
            While runner.Status <> AssemblyRunnerStatus.Idle
                System.Threading.Thread.Sleep(100)
            End While
        End Using
        Console.WriteLine(passou & " passed, " & falhou & " failed")
        ' Exit code 0 only when nothing failed and at least one test passed, so a run that found
        ' no tests also returns 1.
        Return If(falhou = 0 AndAlso passou > 0, 0, 1)
    End Function

End Module
