Imports Microsoft.AspNet.SignalR.Client

''' <summary>
''' Arguments of YeastarClient.ConnectionStatusChanged: the state of the hub connection and a text
''' for the user (empty when connected).
''' </summary>
Public Class ConnectionStatusArgs
    Inherits EventArgs

    Public Sub New(status As ConnectionState, message As String)
        Me.Status = status
        Me.Message = message
    End Sub

    Public ReadOnly Property Status As ConnectionState
    Public ReadOnly Property Message As String
End Class
