' Defines the JSON shapes of document-status replies. One describes a sent document, with an
' optional provider reference and error message. Another is a list wrapper of message-level
' statuses, each with per-line reasons. The third is a flat message-level content record.
' Newtonsoft.Json fills these through the JsonProperty names.
Imports Newtonsoft.Json

Public Class DocSentStatusResponse
    <JsonProperty("identifier")>
    Public Property Identifier As String

    <JsonProperty("status")>
    Public Property Status As String

    <JsonProperty("senderParticipantId")>
    Public Property SenderParticipantId As String

    <JsonProperty("receiverParticipantId")>
    Public Property ReceiverParticipantId As String

    <JsonProperty("documentId")>
    Public Property DocumentId As String

    <JsonProperty("documentTypeId")>
    Public Property DocumentTypeId As String

    <JsonProperty("processId")>
    Public Property ProcessId As String

    ''' <summary>
    ''' Nullable, so an absent or null timestamp stays Nothing instead of failing deserialization.
    ''' </summary>
    <JsonProperty("updatedAt")>
    Public Property UpdatedAt As DateTimeOffset?

    <JsonProperty("provider")>
    Public Property Provider As ProviderReference

    ''' <summary>
    ''' Bracketed because Error is a Visual Basic keyword. It stays Nothing when the reply has no
    ''' error object.
    ''' </summary>
    <JsonProperty("error")>
    Public Property [Error] As SentDocumentError

    Public Class ProviderReference
        <JsonProperty("documentId")>
        Public Property DocumentId As String

        <JsonProperty("messageId")>
        Public Property MessageId As String
    End Class

    Public Class SentDocumentError
        <JsonProperty("message")>
        Public Property Message As String
    End Class
End Class

''' <summary>
''' Wraps the top-level "items" array. Items is Nothing if the key is missing, so check it before
''' enumerating.
''' </summary>
Public Class DocMessageLevelStatusListResponse
    <JsonProperty("items")>
    Public Property Items As List(Of DocMessageLevelStatusResponse)
End Class

Public Class DocMessageLevelStatusResponse
    <JsonProperty("identifier")>
    Public Property Identifier As String

    <JsonProperty("messageId")>
    Public Property MessageId As String

    <JsonProperty("responseCode")>
    Public Property ResponseCode As String

    <JsonProperty("responseDescription")>
    Public Property ResponseDescription As String

    <JsonProperty("documentTypeId")>
    Public Property DocumentTypeId As String

    <JsonProperty("senderParticipantId")>
    Public Property SenderParticipantId As String

    <JsonProperty("receiverParticipantId")>
    Public Property ReceiverParticipantId As String

    <JsonProperty("receivedAt")>
    Public Property ReceivedAt As DateTimeOffset?

    ''' <summary>
    ''' Each reason may point to a specific line through LineId. The list is Nothing when "reasons"
    ''' is absent.
    ''' </summary>
    <JsonProperty("reasons")>
    Public Property Reasons As List(Of MessageLevelStatusReason)

    Public Class MessageLevelStatusReason
        <JsonProperty("lineId")>
        Public Property LineId As String

        <JsonProperty("code")>
        Public Property Code As String

        <JsonProperty("description")>
        Public Property Description As String
    End Class
End Class

''' <summary>
''' Has no JsonProperty attributes, so Newtonsoft matches JSON keys to these property names,
''' case-insensitively when deserializing.
''' </summary>
Public Class DocMessageLevelStatusContentResponse
    Public Property MessageId As String
    Public Property ResponseCode As String
    Public Property DocumentReference As String
    Public Property SenderParticipantId As String
    Public Property ReceiverParticipantId As String
End Class
