' Holds one JSON error detail: the field, the issue and the offending value.
Imports Newtonsoft.Json

Public Class DetailError

    <JsonProperty("field")>
    Public Property Field As String
    <JsonProperty("issue")>
    Public Property Issue As String
    <JsonProperty("value")>
    Public Property Value As String
End Class
