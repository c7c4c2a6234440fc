''' <summary>
''' The payload of the hub's callStateChanged message: one call of the watched extension as the
''' exchange reports it. The names are those of the JSON the hub sends.
''' </summary>
Public Class CallInfoPayload
    Public Property callId As String
    Public Property extension As String
    Public Property callerNumber As String
    Public Property callerName As String
    ''' <summary>inbound, outbound or internal</summary>
    Public Property direction As String
    ''' <summary>dialing, ringing, answered, cancelled, busy, released, ...</summary>
    Public Property state As String
    Public Property startedAt As DateTime?
    Public Property lastUpdatedAt As DateTime?
End Class
