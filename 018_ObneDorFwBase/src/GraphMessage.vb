' Describes an outgoing mail message in the JSON shape Microsoft Graph expects, serialized by
' Newtonsoft.Json.
Imports Newtonsoft.Json

''' <summary>
''' Správa pre odoslanie e-mailu cez Microsoft Graph API
''' </summary>
Public Class GraphMessage
    <JsonProperty("subject")>
    Public Property Subject As String

    <JsonProperty("body")>
    Public Property Body As New GraphBody()

    ''' <summary>
    ''' Starts as an empty list, so it serializes as an empty array; it is dropped from the JSON
    ''' only if set to Nothing.
    ''' </summary>
    <JsonProperty("toRecipients", NullValueHandling:=NullValueHandling.Ignore)>
    Public Property ToRecipients As New List(Of GraphRecipient)()

    ''' <summary>
    ''' Starts as Nothing, like the blind copy and attachment lists, so it is omitted from the JSON
    ''' until a list is assigned.
    ''' </summary>
    <JsonProperty("ccRecipients", NullValueHandling:=NullValueHandling.Ignore)>
    Public Property CcRecipients As List(Of GraphRecipient)

    <JsonProperty("bccRecipients", NullValueHandling:=NullValueHandling.Ignore)>
    Public Property BccRecipients As List(Of GraphRecipient)

    <JsonProperty("attachments", NullValueHandling:=NullValueHandling.Ignore)>
    Public Property Attachments As List(Of GraphAttachment)
End Class
