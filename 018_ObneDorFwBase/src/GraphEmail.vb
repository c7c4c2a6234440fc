' Plain data classes that Newtonsoft.Json serializes into Microsoft Graph mail payloads. A request
' wraps one message and a save-to-sent flag that defaults to true. Bodies default to HTML.
' Attachments carry a fixed file-attachment type tag.
Imports Newtonsoft.Json

Public Class GraphEmailRequest
  <JsonProperty("message")>
  Public Property Message As GraphMessage = New GraphMessage()

  <JsonProperty("saveToSentItems")>
  Public Property SaveToSentItems As Boolean = True
End Class

Public Class GraphBody
  <JsonProperty("contentType")>
  Public Property ContentType As String = "HTML"

  <JsonProperty("content")>
  Public Property Content As String
End Class

Public Class GraphEmailAddress
  <JsonProperty("address")>
  Public Property Address As String
End Class

Public Class GraphAttachment
  <JsonProperty("@odata.type")>
  Public Property ODataType As String = "#microsoft.graph.fileAttachment"

  <JsonProperty("name")>
  Public Property Name As String

  <JsonProperty("contentType")>
  Public Property ContentType As String

  ''' <summary>
  ''' Graph reads file attachment content as base64 text, so callers must encode the bytes before
  ''' assigning them here.
  ''' </summary>
  <JsonProperty("contentBytes")>
  Public Property ContentBytes As String
End Class

Public Class GraphUploadSessionRequest
  <JsonProperty("AttachmentItem")>
  Public Property AttachmentItem As GraphAttachmentItem
End Class
