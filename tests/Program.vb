' The test program's entry point: it runs the tests with no arguments of its own, from the folder
' that holds the program's files.
Module Program

    Function Main(ByVal Args() As String) As Integer
        Dim Result As Integer = Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(Args).GetAwaiter().GetResult()
        ' After the run the runner starts a one-second watch for foreground threads on a pool
        ' thread; Mono aborts if the process ends while that watch is still starting.
        Threading.Thread.Sleep(1500)
        Return Result
    End Function

End Module
