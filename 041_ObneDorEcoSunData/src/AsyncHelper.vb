' Blocks until an async delegate finishes: the shared factory starts it on the default scheduler,
' away from the caller's context, then Unwrap and GetResult return its result or rethrow its
' exception.
Imports System.Threading
Public Module AsyncHelper
    Private ReadOnly myTaskFactory As New TaskFactory(
        CancellationToken.None,
        TaskCreationOptions.None,
        TaskContinuationOptions.None,
        TaskScheduler.Default
    )

    Public Function RunSync(Of TResult)(asyncFunc As Func(Of Task(Of TResult))) As TResult
        Return myTaskFactory.StartNew(asyncFunc).Unwrap().GetAwaiter().GetResult()
    End Function

    Public Sub RunSync(asyncMethod As Func(Of Task))
        myTaskFactory.StartNew(asyncMethod).Unwrap().GetAwaiter().GetResult()
    End Sub
End Module
