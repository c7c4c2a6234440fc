' Wraps a provider's integrator HTTP API for looking up participants, requesting their activation,
' and creating, finding and re-keying customer OAuth clients. The constructor checks a root HTTPS
' provider address and turns it into two addresses: a "/sapi/" endpoint config handed to the base
' class, and an integrator-specific base URL that every method here builds on. Each public call
' checks its inputs locally and returns a BadRequest failure without sending anything when they
' are bad. Otherwise it builds a fresh request through VytvorRequest and passes it to the
' inherited SendAndParseAsync. The two lookup methods page through list endpoints 100 items at a
' time and require at most one match across all pages.
Imports System.Net.Http

Partial Public Class LHostingIntegratorClient
    Inherits SAPIClientBase

    ''' <summary>
    ''' The two mode strings sent as ActivationRequest.Mode, picked by RezimPreIbaOdosielanie.
    ''' </summary>
    Public Const SendOnly As String = "SEND_ONLY"
    Public Const SendAndReceive As String = "SEND_AND_RECEIVE"
    ''' <summary>
    ''' One client shared by every instance that is given no HttpClient. With automatic redirects
    ''' off, a 3xx response comes back as it is and is not followed, so the token header is never
    ''' re-sent to the redirect target. Calls give up after 60 seconds.
    ''' </summary>
    Private Shared ReadOnly integratorHttpClient As HttpClient = New HttpClient(New HttpClientHandler() With {.AllowAutoRedirect = False}) With {
        .Timeout = TimeSpan.FromSeconds(60)
    }

    ''' <summary>
    ''' Set once in the constructor as scheme, host and port plus "/v1/integrators/{escaped id}",
    ''' with no trailing slash, so the methods append paths that start with "/".
    ''' </summary>
    Private ReadOnly integratorUrl As String
    Private ReadOnly integratorToken As String

    Protected Overrides ReadOnly Property JeServerovaRegistracia As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' True gives SEND_ONLY and False gives SEND_AND_RECEIVE. The same flag drives CanReceive in
    ''' CreateClientAsync and the check in MaIbaPozadovaneOpravnenia.
    ''' </summary>
    Public Shared Function RezimPreIbaOdosielanie(ibaOdosielanie As Boolean) As String
        Return If(ibaOdosielanie, SendOnly, SendAndReceive)
    End Function

    Public Sub New(providerBaseUrl As String, integratorId As String, integratorToken As String,
                   Optional ADE As AplikaciaDataEcosun = Nothing, Optional httpClient As HttpClient = Nothing)
        ' VytvorEndpoints runs as an argument to the base constructor, so a bad provider URL
        ' throws before the integrator credentials are checked. The base gets empty credentials
        ' because requests built here authenticate with the token header instead.
        MyBase.New(VytvorEndpoints(providerBaseUrl), New Credential(String.Empty, String.Empty), ADE, If(httpClient, integratorHttpClient))
        ' The token goes into an HTTP header on every request, so a blank token or one with
        ' control characters is rejected up front rather than failing later at send time.
        If Not JeBezpecnyIdentifikator(integratorId) OrElse String.IsNullOrWhiteSpace(integratorToken) OrElse integratorToken.Any(Function(c) Char.IsControl(c)) Then Throw New ArgumentException("Chýbajú alebo sú neplatné poverenia integrátora LHosting.")
        integratorUrl = New Uri(providerBaseUrl).GetLeftPart(UriPartial.Authority) & "/v1/integrators/" & Uri.EscapeDataString(integratorId.Trim())
        Me.integratorToken = integratorToken
    End Sub

    ''' <summary>
    ''' Rejects blank values, "." and "..", whitespace, control characters, and any of / \ % ? #. An
    ''' accepted id therefore stays a single path segment, even before escaping, and cannot add a
    ''' query or fragment. For example, "a/b" and "a%2F" are both refused.
    ''' </summary>
    Private Shared Function JeBezpecnyIdentifikator(hodnota As String) As Boolean
        Return Not String.IsNullOrWhiteSpace(hodnota) AndAlso hodnota <> "." AndAlso hodnota <> ".." AndAlso
               Not hodnota.Any(Function(c) Char.IsControl(c) OrElse Char.IsWhiteSpace(c)) AndAlso
               hodnota.IndexOfAny(New Char() {"/"c, "\"c, "%"c, "?"c, "#"c}) < 0
    End Function

    Private Shared Function VytvorEndpoints(baseUrl As String) As LHostingEndpointsConfig
        Dim providerUri As Uri = Nothing
        If Not (Uri.TryCreate(baseUrl, UriKind.Absolute, providerUri) AndAlso providerUri.Scheme = Uri.UriSchemeHttps AndAlso providerUri.AbsolutePath.Trim("/"c).Length <= 0 AndAlso providerUri.UserInfo.Length <= 0 AndAlso providerUri.Query.Length <= 0 AndAlso providerUri.Fragment.Length <= 0) Then Throw New ArgumentException("Integrator API vyžaduje koreňovú HTTPS adresu poskytovateľa.")
        Return New LHostingEndpointsConfig(baseUrl.TrimEnd("/"c) & "/sapi/")
    End Function

    ''' <summary>
    ''' A new message is built for every send because an HttpRequestMessage cannot be sent twice.
    ''' The idempotency header is added only for a non-blank key, and the body is serialized with
    ''' Newtonsoft as UTF-8 JSON.
    ''' </summary>
    Private Function VytvorRequest(method As HttpMethod, url As String, Optional body As Object = Nothing, Optional idempotencyKey As String = Nothing) As HttpRequestMessage
        Dim request = New HttpRequestMessage(method, url)
        request.Headers.Add("X-Integrator-Token", integratorToken)
        If Not String.IsNullOrWhiteSpace(idempotencyKey) Then request.Headers.Add("Idempotency-Key", idempotencyKey)
        If body IsNot Nothing Then request.Content = New StringContent(Newtonsoft.Json.JsonConvert.SerializeObject(body), System.Text.Encoding.UTF8, "application/json")
        Return request
    End Function

    Public Class ClientListResponse
        ''' <summary>
        ''' A blank NextPageToken marks the last page for FindClientAsync.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("clients")> Public Property Clients As List(Of ClientResponse)
        <Newtonsoft.Json.JsonProperty("nextPageToken")> Public Property NextPageToken As String
    End Class

    Public Class IntegratorParticipantList
        ''' <summary>
        ''' A blank NextPageToken marks the last page for GetParticipantAsync.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("participants")> Public Property Participants As List(Of IntegratorParticipant)
        <Newtonsoft.Json.JsonProperty("nextPageToken")> Public Property NextPageToken As String
    End Class

    Public Class IntegratorParticipant
        <Newtonsoft.Json.JsonProperty("participant_id")> Public Property ParticipantId As String
        <Newtonsoft.Json.JsonProperty("dic")> Public Property Dic As String
        ''' <summary>
        ''' Nullable so that a missing field stays Nothing instead of reading as False.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("is_owner")> Public Property IsOwner As Boolean?
        <Newtonsoft.Json.JsonProperty("internal_transfer_required")> Public Property InternalTransferRequired As Boolean?
        <Newtonsoft.Json.JsonProperty("active_contract_mode")> Public Property ActiveContractMode As String
    End Class

    Public Class ActivationRequest
        <Newtonsoft.Json.JsonProperty("mode")> Public Property Mode As String
    End Class

    Public Class ActivationResponse
        <Newtonsoft.Json.JsonProperty("activation_id")> Public Property ActivationId As String
        <Newtonsoft.Json.JsonProperty("participant_id")> Public Property ParticipantId As String
        <Newtonsoft.Json.JsonProperty("integrator_id")> Public Property IntegratorId As String
        <Newtonsoft.Json.JsonProperty("mode")> Public Property Mode As String
        <Newtonsoft.Json.JsonProperty("status")> Public Property Status As String
    End Class

    Public Class ParticipantAccess
        <Newtonsoft.Json.JsonProperty("participant_id")> Public Property ParticipantId As String
        <Newtonsoft.Json.JsonProperty("can_send")> Public Property CanSend As Boolean
        ''' <summary>
        ''' Nullable, unlike CanSend. MaIbaPozadovaneOpravnenia treats a missing value as a
        ''' mismatch.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("can_receive")> Public Property CanReceive As Boolean?
    End Class

    Public Class ClientRequest
        <Newtonsoft.Json.JsonProperty("name")> Public Property Name As String
        <Newtonsoft.Json.JsonProperty("contact_email")> Public Property ContactEmail As String
        <Newtonsoft.Json.JsonProperty("participants")> Public Property Participants As List(Of ParticipantAccess)
    End Class

    Public Class ClientResponse
        <Newtonsoft.Json.JsonProperty("client_name")> Public Property ClientName As String
        <Newtonsoft.Json.JsonProperty("client_id")> Public Property ClientId As String
        <Newtonsoft.Json.JsonProperty("client_secret")> Public Property ClientSecret As String
        <Newtonsoft.Json.JsonProperty("status")> Public Property Status As String
        <Newtonsoft.Json.JsonProperty("participants")> Public Property Participants As List(Of ParticipantAccess)

        ''' <summary>
        ''' True only for a non-blank ClientId, Status exactly "APPROVED", and exactly one non-null
        ''' participant whose id matches ordinally, with CanSend set and CanReceive present and
        ''' equal to Not ibaOdosielanie. Rights beyond the requested ones therefore fail too: with
        ''' ibaOdosielanie True, a client that can also receive returns False.
        ''' </summary>
        Public Function MaIbaPozadovaneOpravnenia(participantId As String, Optional ibaOdosielanie As Boolean = False) As Boolean
            Return Not String.IsNullOrWhiteSpace(ClientId) AndAlso
                   String.Equals(Status, "APPROVED", StringComparison.Ordinal) AndAlso
                   Participants IsNot Nothing AndAlso Participants.Count = 1 AndAlso
                   Participants(0) IsNot Nothing AndAlso String.Equals(Participants(0).ParticipantId, participantId, StringComparison.Ordinal) AndAlso
                   Participants(0).CanSend AndAlso Participants(0).CanReceive.HasValue AndAlso Participants(0).CanReceive.Value = (Not ibaOdosielanie)
        End Function

        ''' <summary>
        ''' Also requires a non-blank ClientSecret, which a list entry may lack even when its
        ''' permissions match.
        ''' </summary>
        Public Function JeSchvalenyIbaPreParticipanta(participantId As String, Optional ibaOdosielanie As Boolean = False) As Boolean
            Return MaIbaPozadovaneOpravnenia(participantId, ibaOdosielanie) AndAlso Not String.IsNullOrWhiteSpace(ClientSecret)
        End Function
    End Class

    Public Overridable Async Function GetParticipantAsync(dic As String) As Threading.Tasks.Task(Of APISAPIResult(Of IntegratorParticipant))
        ' The DIC must be exactly ten ASCII digits, and Nothing counts as empty. Anything else
        ' fails before any request is sent.
        If Not Text.RegularExpressions.Regex.IsMatch(If(dic, String.Empty), "^[0-9]{10}$") Then
            Return APISAPIResult(Of IntegratorParticipant).Failure(Net.HttpStatusCode.BadRequest, "Chýba Peppol identifikátor participanta.")
        End If
        Dim pageToken As String = Nothing
        ' Remembers every token already seen, which catches a server that repeats a token. The cap
        ' of 1000 distinct tokens bounds the loop to at most 1001 pages.
        Dim pageTokens As New HashSet(Of String)(StringComparer.Ordinal)
        Dim mojParticipant As IntegratorParticipant = Nothing
        Dim endpoint As String = String.Empty
        Do
            endpoint = integratorUrl & "/participants?limit=100" & If(String.IsNullOrEmpty(pageToken), String.Empty, "&pageToken=" & Uri.EscapeDataString(pageToken))
            Dim response = Await SendAndParseAsync(Of IntegratorParticipantList)(VytvorRequest(HttpMethod.Get, endpoint), "Nepodarilo sa overiť participanta integrátora.", Nothing).ConfigureAwait(False)
            If Not response.IsSuccess Then Return response.AsFailure(Of IntegratorParticipant)("")
            ' A successful response without a participant list is returned as an uncertain
            ' failure, not as a success with no match.
            If response.Value?.Participants Is Nothing Then Return APISAPIResult(Of IntegratorParticipant).FailureUncertain(response.StatusCode, "Integrator API nevrátilo zoznam participantov.", Nothing, endpoint, True, Nothing)
            For Each participant In response.Value.Participants
                If participant IsNot Nothing AndAlso String.Equals(participant.Dic, dic, StringComparison.Ordinal) Then
                    ' A second match fails the whole lookup even when the first match came from an
                    ' earlier page.
                    If mojParticipant IsNot Nothing Then Return APISAPIResult(Of IntegratorParticipant).FailureUncertain(response.StatusCode, "Integrator API vrátilo nejednoznačného participanta.", Nothing, endpoint, True, Nothing)
                    mojParticipant = participant
                End If
            Next
            pageToken = response.Value.NextPageToken
            ' The empty branch lets a blank token end the loop. A non-blank token must be new and
            ' within the cap.
            If String.IsNullOrWhiteSpace(pageToken) Then
            ElseIf Not pageTokens.Add(pageToken) OrElse pageTokens.Count > 1000 Then
                Return APISAPIResult(Of IntegratorParticipant).FailureUncertain(response.StatusCode, "Integrator API vrátilo neplatné stránkovanie participantov.", Nothing, endpoint, True, Nothing)
            End If
        Loop While Not String.IsNullOrWhiteSpace(pageToken)
        ' Success whose value is Nothing when no participant has this DIC, so callers must check
        ' the value as well as IsSuccess. The endpoint reported is the last page requested.
        Return APISAPIResult(Of IntegratorParticipant).SuccessFromResponse(mojParticipant, Net.HttpStatusCode.OK, endpoint, Nothing)
    End Function

    Public Overridable Async Function ActivateParticipantAsync(participantId As String, idempotencyKey As String, Optional ibaOdosielanie As Boolean = False) As Threading.Tasks.Task(Of APISAPIResult(Of ActivationResponse))
        ' The idempotency key becomes a header, so it must be non-blank and free of control
        ' characters.
        If Not JeBezpecnyIdentifikator(participantId) OrElse String.IsNullOrWhiteSpace(idempotencyKey) OrElse idempotencyKey.Any(Function(c) Char.IsControl(c)) Then
            Return APISAPIResult(Of ActivationResponse).Failure(Net.HttpStatusCode.BadRequest, "Chýba participant alebo identifikátor aktivácie.")
        End If
        Dim request = New ActivationRequest With {.Mode = RezimPreIbaOdosielanie(ibaOdosielanie)}
        Dim endpoint = integratorUrl & "/participants/" & Uri.EscapeDataString(participantId) & "/activations"
        ' The same idempotency key is sent with the POST, tying a repeated activation request to
        ' the first one.
        Return Await SendAndParseAsync(Of ActivationResponse)(VytvorRequest(HttpMethod.Post, endpoint, request, idempotencyKey), "Nepodarilo sa vyžiadať aktiváciu participanta.", request).ConfigureAwait(False)
    End Function

    Public Overridable Async Function CreateClientAsync(name As String, contactEmail As String, participantId As String, idempotencyKey As String, Optional ibaOdosielanie As Boolean = False) As Threading.Tasks.Task(Of APISAPIResult(Of ClientResponse))
        If String.IsNullOrWhiteSpace(name) OrElse String.IsNullOrWhiteSpace(contactEmail) OrElse Not JeBezpecnyIdentifikator(participantId) OrElse String.IsNullOrWhiteSpace(idempotencyKey) OrElse idempotencyKey.Any(Function(c) Char.IsControl(c)) Then
            Return APISAPIResult(Of ClientResponse).Failure(Net.HttpStatusCode.BadRequest, "Chýbajú údaje zákazníckeho OAuth klienta.")
        End If
        ' Asks for exactly the single-participant shape that MaIbaPozadovaneOpravnenia later
        ' accepts: CanSend is always True, and CanReceive is the inverse of ibaOdosielanie.
        Dim request = New ClientRequest With {
            .Name = name,
            .ContactEmail = contactEmail,
            .Participants = New List(Of ParticipantAccess) From {New ParticipantAccess With {.ParticipantId = participantId, .CanSend = True, .CanReceive = Not ibaOdosielanie}}
        }
        Return Await SendAndParseAsync(Of ClientResponse)(VytvorRequest(HttpMethod.Post, integratorUrl & "/clients", request, idempotencyKey), "Nepodarilo sa vytvoriť zákazníckeho OAuth klienta.", request).ConfigureAwait(False)
    End Function

    ''' <summary>
    ''' Matches ClientName ordinally, so case and surrounding spaces count. Name is not trimmed, and
    ''' a missing match returns success with Nothing, as in GetParticipantAsync.
    ''' </summary>
    Public Overridable Async Function FindClientAsync(name As String) As Threading.Tasks.Task(Of APISAPIResult(Of ClientResponse))
        If String.IsNullOrWhiteSpace(name) Then
            Return APISAPIResult(Of ClientResponse).Failure(Net.HttpStatusCode.BadRequest, "Chýba názov klienta.")
        End If
        Dim pageToken As String = Nothing
        Dim pageTokens As New HashSet(Of String)(StringComparer.Ordinal)
        Dim mojKlient As ClientResponse = Nothing
        Dim endpoint As String = String.Empty
        Do
            endpoint = integratorUrl & "/clients?limit=100" & If(String.IsNullOrEmpty(pageToken), String.Empty, "&pageToken=" & Uri.EscapeDataString(pageToken))
            Dim response = Await SendAndParseAsync(Of ClientListResponse)(VytvorRequest(HttpMethod.Get, endpoint), "Nepodarilo sa overiť zákazníckeho klienta.", Nothing).ConfigureAwait(False)
            If Not response.IsSuccess Then Return response.AsFailure(Of ClientResponse)("")
            If response.Value?.Clients Is Nothing Then Return APISAPIResult(Of ClientResponse).FailureUncertain(response.StatusCode, "Chýba zoznam klientov.", Nothing, endpoint, True, Nothing)
            For Each klient In response.Value.Clients
                If klient IsNot Nothing AndAlso String.Equals(klient.ClientName, name, StringComparison.Ordinal) Then
                    If mojKlient IsNot Nothing Then Return APISAPIResult(Of ClientResponse).FailureUncertain(response.StatusCode, "Názov klienta nie je jednoznačný.", Nothing, endpoint, True, Nothing)
                    mojKlient = klient
                End If
            Next
            pageToken = response.Value.NextPageToken
            If String.IsNullOrWhiteSpace(pageToken) Then
            ElseIf Not pageTokens.Add(pageToken) OrElse pageTokens.Count > 1000 Then
                Return APISAPIResult(Of ClientResponse).FailureUncertain(response.StatusCode, "Neplatné stránkovanie klientov.", Nothing, endpoint, True, Nothing)
            End If
        Loop While Not String.IsNullOrWhiteSpace(pageToken)
        Return APISAPIResult(Of ClientResponse).SuccessFromResponse(mojKlient, Net.HttpStatusCode.OK, endpoint, Nothing)
    End Function

    Public Overridable Async Function RotateSecretAsync(clientId As String) As Threading.Tasks.Task(Of APISAPIResult(Of ClientResponse))
        ' ClientId must pass the same single-segment check as other ids, because it is placed into
        ' the path.
        If Not JeBezpecnyIdentifikator(clientId) Then Return APISAPIResult(Of ClientResponse).Failure(Net.HttpStatusCode.BadRequest, "Chýba identifikátor klienta.")
        Dim endpoint = integratorUrl & "/clients/" & Uri.EscapeDataString(clientId) & "/secret"
        ' Sent as a PUT with no body and no idempotency key. The new secret, if present, comes
        ' back in ClientResponse.ClientSecret.
        Return Await SendAndParseAsync(Of ClientResponse)(VytvorRequest(HttpMethod.Put, endpoint), "Nepodarilo sa obnoviť secret klienta.", Nothing).ConfigureAwait(False)
    End Function
End Class
