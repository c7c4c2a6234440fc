' Describes one file attachment for JSON as attachmentType, name and size, with the type
' defaulting to "file".
Imports Newtonsoft.Json
Public Class GraphAttachmentItem
    <JsonProperty("attachmentType")>
    Public Property AttachmentType As String = "file"

    <JsonProperty("name")>
    Public Property Name As String

    <JsonProperty("size")>
    Public Property Size As Int64
End Class
