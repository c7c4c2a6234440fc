' Defines the JSON request and response shapes for a document-exchange web API, mapped to wire
' names by Newtonsoft.Json attributes. The shapes cover client registration, getting, renewing and
' revoking tokens, sending a document, and listing, fetching and acknowledging received documents.
' DocSendRequest and DocRecDocResponse wrap a DocMetadata, DocRecListResponse holds
' ReceivedDocumentHeader entries, and ErrorResponse wraps an APIError. Properties marked
' JsonIgnore stay local and never reach the JSON body.
Imports ObneDor.EcoSun.Data
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Extensions.StringExtensions
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' Registration body; the token-related shapes use snake_case keys, while document shapes use
''' camelCase.
''' </summary>
Public Class RegistraqtionRequest
    <JsonProperty("client_name")>
    Property ClientName As String
    <JsonProperty("contact_email")>
    Property ContactEmail As String
End Class
Public Class RegisterResponse
    <JsonProperty("client_id")>
    Property ClientId As String
    <JsonProperty("client_secret")>
    Property ClientSecret As String
    <JsonProperty("status")>
    Property Status As String
    <JsonProperty("message")>
    Property Message As String
End Class
Public Class TokenRequest
    <JsonProperty("client_id")>
    Property ClientId As String
    <JsonProperty("client_secret")>
    Property ClientSecret As String
    <JsonProperty("grant_type")>
    Property GrantType As String
    <JsonProperty("scope")>
    Property Scope As String
End Class
''' <summary>
''' expires_in is read as a whole number, so a fractional or non-numeric value fails
''' deserialization.
''' </summary>
Public Class TokenSAPIResponse
    <JsonProperty("access_token")>
    Property AccessToken As String
    <JsonProperty("token_type")>
    Property TokenType As String
    <JsonProperty("expires_in")>
    Property ExpiresIn As Integer
    <JsonProperty("scope")>
    Property Scope As String
    <JsonProperty("refresh_token")>
    Property RefreshToken As String
End Class
''' <summary>
''' The API nests its error details under a single "error" key.
''' </summary>
Public Class ErrorResponse
    <JsonProperty("error")>
    Property ErrorResp As APIError
End Class
Public Class DocMetadata
    ''' <summary>
    ''' The flag picks the Peppol credit note document type when True, otherwise the invoice
    ''' document type.
    ''' </summary>
    Public Sub New(jeDobropis As Boolean)
        If jeDobropis Then
            DocumentTypeId = "urn:oasis:names:specification:ubl:schema:xsd:CreditNote-2::CreditNote##urn:cen.eu:en16931:2017#compliant#urn:fdc:peppol.eu:2017:poacc:billing:3.0::2.1"
        Else
            DocumentTypeId = "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2::Invoice##urn:cen.eu:en16931:2017#compliant#urn:fdc:peppol.eu:2017:poacc:billing:3.0::2.1"
            DocumentId = "urn:oasis:names:specification:ubl:schema:xsd:Invoice-2::Invoice##urn:cen.eu:en16931:2017#compliant#urn:fdc:peppol.eu:2017:poacc:billing:3.0::2.1"
        End If
        ' The same billing process identifier is used for both document kinds.
        ProcessId = "urn:fdc:peppol.eu:2017:poacc:billing:01:1.0"
    End Sub
    <JsonProperty("documentId")>
    Property DocumentId As String
    <JsonProperty("documentTypeId")>
    Property DocumentTypeId As String
    <JsonProperty("processId")>
    Property ProcessId As String
    ''' <summary>
    ''' Sender, receiver and creation time are left for the caller to fill before sending.
    ''' </summary>
    <JsonProperty("senderParticipantId")>
    Property SenderParticipantId As String
    <JsonProperty("receiverParticipantId")>
    Property ReceiverParticipantId As String
    <JsonProperty("creationDateTime")>
    Property CreationDateTime As String
End Class
Public Class DocSendRequest
    Private _metadata As DocMetadata
    ''' <summary>
    ''' Metadata is required and cannot be replaced later because its setter is private; the payload
    ''' may be Nothing.
    ''' </summary>
    Public Sub New(metadata As DocMetadata, payload As String)
        If metadata Is Nothing Then Throw New ArgumentNullException(NameOf(metadata))
        Me.Metadata = metadata
        Me.Payload = payload
    End Sub
    <JsonProperty("metadata")>
    Public Property Metadata As DocMetadata
        Get
            Return _metadata
        End Get
        Private Set(value As DocMetadata)
            _metadata = value
        End Set
    End Property
    <JsonProperty("payload")>
    Property Payload As String
    <JsonProperty("payloadFormat")>
    Property PayloadFormat As String = "XML"
    <JsonProperty("payloadEncoding")>
    Property PayloadEncoding As String = "UTF-8"
    <JsonProperty("checksum")>
    Property Checksum As String
    ''' <summary>
    ''' These values are kept beside the request for the caller's own use and are excluded from the
    ''' serialized body.
    ''' </summary>
    <JsonIgnore>
    Property IdempotencyKey As String
    <JsonIgnore>
    Property RequestSha256 As String
End Class
Public Class DocSendResponse
    <JsonProperty("providerDocumentId")>
    Property ProviderDocumentId As String
    <JsonProperty("status")>
    Property Status As String
    <JsonProperty("receivedAt")>
    Property ReceivedAt As String
    <JsonProperty("timestamp")>
    Property TimeStamp As String
    <JsonIgnore>
    Public ReadOnly Property PotvrdenePrijatie As Boolean
        Get
            ' Acceptance needs both a case-insensitive ACCEPTED status and a non-blank provider
            ' id; for example, "accepted" with an empty id gives False.
            Return String.Equals(Status, "ACCEPTED", StringComparison.OrdinalIgnoreCase) AndAlso
                   Not String.IsNullOrWhiteSpace(ProviderDocumentId)
        End Get
    End Property
End Class
Public Class DocRecListResponse
    Public Sub New()
        ' Starting with an empty list means code that uses a new instance can loop over Documents
        ' without checking for Nothing first.
        Me.Documents = New List(Of ReceivedDocumentHeader)
    End Sub
    <JsonProperty("documents")>
    Property Documents As List(Of ReceivedDocumentHeader)

    ''' <summary>
    ''' A page token is returned for fetching the next page of results.
    ''' </summary>
    <JsonProperty("nextPageToken")>
    Property NextPageToken As String
    ''' <summary>
    ''' The count is not read from JSON and must be set by code.
    ''' </summary>
    <JsonIgnore>
    Property TotalCount As Integer
End Class
Public Class DocRecAckResponse
    <JsonProperty("documentId")>
    Property DocumentId As String
    <JsonProperty("status")>
    Property Status As String
    <JsonProperty("acknowledgedDateTime")>
    Property AcknowledgedDateTime As String
End Class
Public Class DocRecDocResponse
    ''' <summary>
    ''' Json.NET builds DocMetadata through its only constructor, passing False for the missing
    ''' flag, so invoice defaults stand until the JSON values replace them.
    ''' </summary>
    <JsonProperty("metadata")>
    Property Metadata As DocMetadata
    <JsonProperty("payload")>
    Property PayLoad As String
    <JsonProperty("payloadFormat")>
    Property PayloadFormat As String
End Class
Public Class RenewRequest
    <JsonProperty("refresh_token")>
    Property RefreshToken As String
End Class
Public Class RevokeRequest
    <JsonProperty("token")>
    Property Token As String
    ''' <summary>
    ''' An optional hint tells the server which kind of token is being revoked.
    ''' </summary>
    <JsonProperty("token_type_hint")>
    Property TokenTypeHint As String
End Class
Public Class RevokeResponse
    <JsonProperty("success")>
    Property Success As Boolean
    <JsonProperty("message")>
    Property Message As String
    <JsonProperty("timestamp")>
    Property TimeStamp As String
End Class
''' <summary>
''' One entry in the received-documents list; it carries status and receipt time in addition to the
''' metadata fields.
''' </summary>
Public Class ReceivedDocumentHeader
    <JsonProperty("documentId")>
    Property DocumentId As String
    <JsonProperty("documentTypeId")>
    Property DocumentTypeId As String
    <JsonProperty("processId")>
    Property Processid As String
    <JsonProperty("senderParticipantId")>
    Property SenderParticipantId As String
    <JsonProperty("receiverParticipantId")>
    Property ReceiverParticipantId As String
    <JsonProperty("creationDateTime")>
    Property CreationDateTime As String
    <JsonProperty("status")>
    Property Status As String
    <JsonProperty("receivedAt")>
    Property ReceivedAt As String
End Class
End Namespace
