' Holds an error body that Newtonsoft.Json reads from snake_case keys: category, code, message,
' nested details, a retry flag and a correlation id.
Imports Newtonsoft.Json

Public Class APIError
    <JsonProperty("category")>
    Public Property Category As String

    <JsonProperty("code")>
    Public Property Code As String

    <JsonProperty("message")>
    Public Property Message As String

    <JsonProperty("details")>
    Public Property Details As List(Of DetailError)

    <JsonProperty("retryable")>
    Public Property Retryable As Boolean

    <JsonProperty("correlation_id")>
    Public Property CorrelationId As String
End Class
