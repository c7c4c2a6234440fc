''' <summary>
''' Arguments of YeastarClient.CallStateChanged: the call as the hub reported it in callStateChanged.
''' </summary>
Public Class ActiveCallInfoArgs
    Inherits EventArgs

    Public Property CallId As String
    Public Property Extension As String
    Public Property CallerNumber As String
    Public Property CallerName As String
    Public Property Direction As String
    Public Property State As String
    Public Property StartedAt As DateTime?
    Public Property LastUpdatedAt As DateTime?
End Class
