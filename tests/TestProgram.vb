''' <summary>
''' The test program's start: xunit's console runner, then a short pause. As the runner returns it
''' starts a timer on a pool thread, and Mono aborts when the process ends while that thread is
''' still creating it.
''' </summary>
Friend Module TestProgram

    Public Function Main(ByVal args As String()) As Integer
        Dim Result As Integer = Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult()
        Threading.Thread.Sleep(300)
        Return Result
    End Function

End Module
