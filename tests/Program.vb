''' <summary>
''' xunit's own entry point, with one line before it. Under Mono, the runner's exit watchdog makes
''' the process's first System.Threading.Timer while the runtime shuts down, and the abort that
''' then reaches its class constructor crashes the process (about one run in seven, after the
''' summary). A timer made before the run takes that first start out of the shutdown.
''' </summary>
Module Program
    Function Main(args As String()) As Integer
        Threading.Tasks.Task.Delay(1).Wait()
        Return Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult()
    End Function
End Module
