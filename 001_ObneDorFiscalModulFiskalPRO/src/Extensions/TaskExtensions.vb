Imports System.Runtime.CompilerServices

Namespace Extensions
Public Module TaskExtensions

    ''' <summary>This method is run in thread pool and must executed as PT task in main thread in WinFormControl</summary>
    ''' <typeparam name="T">Return type of delegate</typeparam>
    ''' <param name="taskJob">As Task delegate to executed in thread pool</param>
    <Extension()>
    Public Function DoRunSynchronously(Of T)(taskJob As Func(Of Task(Of T))) As T
        ' On the thread pool, taskJob's awaits avoid the UI context, so Wait does not deadlock.
        ' Failures throw AggregateException.
        Dim localTask As Task(Of T) = Task.Run(taskJob)
        localTask.Wait()
        Return localTask.Result
    End Function

End Module
End Namespace
