' Wraps the HTTP API of a Peppol access-point hosting service for Slovak participants. It covers
' client registration, sending an invoice or credit-note XML, checking that a participant can send
' or receive and is published in the network, and reading the status and message-level delivery
' confirmations of sent documents. Every call builds an HttpRequestMessage and hands it to the
' base class's SendAndParseAsync or SendAndParseResponseAsync, which return an APISAPIResult. URLs
' come from EndPoints, cast to LHostingEndpointsConfig. Methods that take a participant ID reject
' it unless it matches 0245: followed by exactly ten digits, and they do so before any request is
' built.
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json
Imports ObneDor.Fw.Data

Public Class SAPILHosting
    Inherits SAPIClientBase

    ''' <summary>
    ''' Overload without an HttpClient; it passes Nothing to the full constructor, and the base
    ''' class decides how to handle that.
    ''' </summary>
    Public Sub New(endpointsConfig As LHostingEndpointsConfig, credential As Credential, Optional ADE As AplikaciaDataEcosun = Nothing)
        Me.New(endpointsConfig, credential, ADE, Nothing)
    End Sub

    Public Sub New(endpointsConfig As LHostingEndpointsConfig, credential As Credential, ADE As AplikaciaDataEcosun, httpClient As HttpClient)
        MyBase.New(endpointsConfig, credential, ADE, httpClient)
    End Sub

    ''' <summary>
    ''' Removes the scheme prefix at most once, then compares ordinally and case-sensitively, so
    ''' "busdox-docid-qns::X" and "X" both equal "X". A null or empty value is always a mismatch.
    ''' </summary>
    Private Shared Function RovnakySietovyIdentifikator(hodnota As String, ocakavana As String, prefix As String) As Boolean
        If String.IsNullOrEmpty(hodnota) Then Return False
        If hodnota.StartsWith(prefix, StringComparison.Ordinal) Then
            hodnota = hodnota.Substring(prefix.Length)
        End If
        Return String.Equals(hodnota, ocakavana, StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Returns True only when the JSON parses and both status and upstreamStatus fall in 200–299.
    ''' For example, 200 with an upstream 404 gives False. Missing fields default to 0 and so fail,
    ''' and malformed JSON is caught as JsonException and also gives False.
    ''' </summary>
    Public Shared Function OverTokenWebhookDoruceny(resultJson As String) As Boolean
        Try
            Dim data As OverTokenResponse = JsonConvert.DeserializeObject(Of OverTokenResponse)(resultJson)
            Return data IsNot Nothing AndAlso
                data.Status >= CInt(HttpStatusCode.OK) AndAlso data.Status < 300 AndAlso
                data.UpstreamStatus >= CInt(HttpStatusCode.OK) AndAlso data.UpstreamStatus < 300
        Catch ex As JsonException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shape of the participant lookup response. Reachable is nullable, so an absent value is later
    ''' read as False through GetValueOrDefault.
    ''' </summary>
    Public Class SietovyParticipant
        <JsonProperty("participantId")>
        Public Property ParticipantId As String

        <JsonProperty("reachable")>
        Public Property Reachable As Boolean?

        <JsonProperty("capabilities")>
        Public Property Capabilities As List(Of SietovaSluzba)
    End Class

    Public Class SietovaSluzba
        <JsonProperty("documentTypeId")>
        Public Property DocumentTypeId As String

        <JsonProperty("processId")>
        Public Property ProcessId As String
    End Class

    ''' <summary>
    ''' Private DTO used only by OverTokenWebhookDoruceny; the class parses only the two status
    ''' fields.
    ''' </summary>
    Private Class OverTokenResponse
        <JsonProperty("status")>
        Public Property Status As Integer

        <JsonProperty("upstreamStatus")>
        Public Property UpstreamStatus As Integer
    End Class

    ''' <summary>
    ''' Registrácia tú je, aby sme získali Api key pre daného dodávateľa....
    ''' </summary>
    ''' <param name="clientName"></param>
    ''' <param name="contactEmail"></param>
    ''' <returns></returns>
    Public Overridable Async Function PostAuthRegister(clientName As String, contactEmail As String) As Task(Of APISAPIResult(Of RegisterResponse))
        ' Any exception, including one thrown inside sending, is logged and turned into a 500
        ' failure, so callers always receive a result object.
        Try
            ' The contact email is deliberately kept out of the log line.
            Log($"PostAuthRegister(): začiatok, clientName={clientName}, contactEmail vynechaný")
            ' The cast succeeds because both constructors accept only an LHostingEndpointsConfig.
            Dim request = New HttpRequestMessage(HttpMethod.Post, DirectCast(EndPoints, LHostingEndpointsConfig).AuthRegisterUrl)
            Dim data = New RegistraqtionRequest With {
                .ClientName = clientName,
                .ContactEmail = contactEmail
            }
            Dim jsonData = JsonConvert.SerializeObject(data)
            request.Content = New StringContent(jsonData, System.Text.Encoding.UTF8, "application/json")
            Return Await SendAndParseAsync(Of RegisterResponse)(request, "Chyba Chyba komunikácie", data).ConfigureAwait(False)
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            Log($"PostAuthRegister(): Error, clientName={clientName} - {ex}")
            Return APISAPIResult(Of RegisterResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie: {ex.Message}", ex, Nothing)
        End Try
    End Function

    Public Async Function PosliXMLFakturu(accessToken As String, xmlPath As String, senderPeppolId As String, receiverParticipantId As String, documentId As String, idempotencyKey As String, creationDateTimeLocal As DateTime, jeDobropis As Boolean) As Task(Of APISAPIResult(Of DocSendResponse))
        Log($"PosliXMLFakturu(): začiatok, documentId={documentId}, sender={senderPeppolId}, receiver={receiverParticipantId}, idempotencyKey={idempotencyKey}, dobropis={jeDobropis}")
        ' The local creation time is converted to UTC and written with a literal Z in the
        ' invariant culture. For example, 10:00 local at UTC+1 becomes 09:00:00Z.
        Dim metadata As New DocMetadata(jeDobropis) With {
            .CreationDateTime = creationDateTimeLocal.ToUniversalTime.ToString("yyyy-MM-dd'T'HH:mm:ss'Z'", System.Globalization.CultureInfo.InvariantCulture),
            .SenderParticipantId = senderPeppolId,
            .ReceiverParticipantId = receiverParticipantId,
            .DocumentId = documentId
        }
        ' Reads the XML file and computes its checksum. If that fails, no request is sent and the
        ' failure is re-typed to DocSendResponse, keeping its status code and message.
        Dim xmlResult = NacitajXmlAPocitajHash(xmlPath)
        If Not xmlResult.IsSuccess Then
            Log($"PosliXMLFakturu(): Error pri načítaní XML, documentId={documentId}, status={CInt(xmlResult.StatusCode)}, správa={xmlResult.ErrorMessage}")
            Return xmlResult.AsFailure(Of DocSendResponse)("")
        End If
        Dim request As New DocSendRequest(metadata, xmlResult.Value.XMLObsah) With {
            .Checksum = xmlResult.Value.CheckSum
        }
        ' The sender ID and idempotency key go along with the request; the result is returned
        ' unchanged after logging.
        Dim result = Await PostDokumentSendAsync(accessToken, senderPeppolId, idempotencyKey, request).ConfigureAwait(False)
        If result.IsSuccess Then
            Log($"PosliXMLFakturu(): OK, documentId={documentId}, providerDocumentId={result.Value?.ProviderDocumentId}, status={result.Value?.Status}")
        Else
            ' Detail and exception are logged only when present, which avoids null references in
            ' the interpolation.
            Log($"PosliXMLFakturu(): Error, documentId={documentId}, status={CInt(result.StatusCode)}, správa={result.ErrorMessage}, detail={If(result.FullError Is Nothing, String.Empty, result.FullErrorStr)}, exception={If(result.Exception Is Nothing, String.Empty, result.Exception.ToString())}")
        End If
        Return result
    End Function

    ''' <summary>
    ''' Checks run in order: ID format, then obtaining a valid access token, then a receive probe.
    ''' With ibaOdosielanie set, a token alone counts as success.
    ''' </summary>
    Public Overridable Async Function OverPriamyPristupAsync(participantId As String, Optional ibaOdosielanie As Boolean = False) As Task(Of Boolean)
        ' \A and \z anchor the whole string, so "0245:1234567890" passes while "0245:123" or a
        ' value with a trailing newline fails. Null is treated as an empty string and fails.
        If Not Regex.IsMatch(If(participantId, String.Empty), "\A0245:[0-9]{10}\z") Then
            Return False
        End If

        Dim tokenResult = Await NacitanieValidAccessTokenAsync(participantId).ConfigureAwait(False)
        If Not tokenResult.IsSuccess Then
            Return False
        End If
        If ibaOdosielanie Then
            Return True
        End If

        ' The probe asks for at most one RECEIVED document. Success needs only a non-null
        ' Documents list, so an empty inbox still passes.
        Using request = New HttpRequestMessage(HttpMethod.Get, EndPoints.DocumentReceiveUrl & "?limit=1&status=RECEIVED")
            request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", tokenResult.Value)
            request.Headers.Add("X-Peppol-Participant-Id", participantId)
            Dim result = Await SendAndParseAsync(Of DocRecListResponse)(request, "Nepodarilo sa overiť zákaznícky prístup k prijímaniu.", Nothing).ConfigureAwait(False)
            Return result.IsSuccess AndAlso result.Value?.Documents IsNot Nothing
        End Using
    End Function

    Public Overridable Async Function OverSietovuRegistraciuAsync(participantId As String) As Task(Of Boolean)
        If Not Regex.IsMatch(If(participantId, String.Empty), "\A0245:[0-9]{10}\z") Then
            Return False
        End If

        Dim tokenResult = Await NacitanieValidAccessTokenAsync(participantId).ConfigureAwait(False)
        If Not tokenResult.IsSuccess Then
            Return False
        End If

        Dim participantUrl = New Uri(EndPoints.AuthTokenUrl).GetLeftPart(UriPartial.Authority) & "/v1/participants/" & Uri.EscapeDataString(participantId)
        Using request = New HttpRequestMessage(HttpMethod.Get, participantUrl)
            Dim vysledok As SietovyParticipant
            request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", tokenResult.Value)
            Dim result = Await SendAndParseAsync(Of SietovyParticipant)(request, "Nepodarilo sa overiť publikovanú sieťovú registráciu.", Nothing).ConfigureAwait(False)
            vysledok = result.Value
            ' Rejects the lookup on transport failure, an empty body, a different participant ID,
            ' an unreachable or unknown reachability, or missing capabilities.
            If Not result.IsSuccess OrElse vysledok Is Nothing OrElse vysledok.ParticipantId <> participantId OrElse Not vysledok.Reachable.GetValueOrDefault OrElse vysledok.Capabilities Is Nothing Then
                Return False
            End If
            ' Both the Invoice and the CreditNote document types must each be matched by some
            ' capability that also carries the billing process ID. The scheme prefixes are
            ' optional on either field.
            Return {"urn:oasis:names:specification:ubl:schema:xsd:Invoice-2::Invoice##urn:cen.eu:en16931:2017#compliant#urn:fdc:peppol.eu:2017:poacc:billing:3.0::2.1",
                    "urn:oasis:names:specification:ubl:schema:xsd:CreditNote-2::CreditNote##urn:cen.eu:en16931:2017#compliant#urn:fdc:peppol.eu:2017:poacc:billing:3.0::2.1"}.All(Function(typ) vysledok.Capabilities.Any(Function(s) s IsNot Nothing AndAlso RovnakySietovyIdentifikator(s.DocumentTypeId, typ, "busdox-docid-qns::") AndAlso RovnakySietovyIdentifikator(s.ProcessId, "urn:fdc:peppol.eu:2017:poacc:billing:01:1.0", "cenbii-procid-ubl::")))
        End Using
    End Function

    Public Overridable Async Function GetStavOdoslanehoDokumentuAsync(accessToken As String, senderParticipantId As String, providerDocumentId As String) As Task(Of APISAPIResult(Of DocSentStatusResponse))
        ' All inputs are checked before any URL is built. The token must be non-blank with no
        ' control characters because it goes into a header, the sender must match the participant
        ' pattern, and the document ID must pass JeBezpecnyIdentifikator.
        If String.IsNullOrWhiteSpace(accessToken) OrElse accessToken.Any(Function(c) Char.IsControl(c)) OrElse Not Regex.IsMatch(If(senderParticipantId, String.Empty), "\A0245:[0-9]{10}\z") OrElse Not EfakturaStavSpracovania.JeBezpecnyIdentifikator(providerDocumentId) Then
            Return APISAPIResult(Of DocSentStatusResponse).Failure(HttpStatusCode.BadRequest, "Chýba platný token, odosielateľ alebo identifikátor dokumentu.")
        End If

        ' The escaped document ID is appended directly to SentDocumentUrl.
        Dim statusUrl = DirectCast(EndPoints, LHostingEndpointsConfig).SentDocumentUrl & Uri.EscapeDataString(providerDocumentId)
        ' A non-HTTPS URL is refused before the bearer token is attached to any request.
        If New Uri(statusUrl).Scheme <> Uri.UriSchemeHttps Then
            Return APISAPIResult(Of DocSentStatusResponse).Failure(HttpStatusCode.BadRequest, "Kontrola stavu vyžaduje HTTPS.")
        End If

        Using request = New HttpRequestMessage(HttpMethod.Get, statusUrl)
            request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)
            request.Headers.Add("X-Peppol-Participant-Id", senderParticipantId)
            Dim result = Await SendAndParseAsync(Of DocSentStatusResponse)(request, "Nepodarilo sa načítať stav odoslanej eFaktúry.", Nothing).ConfigureAwait(False)
            ' A successful HTTP reply is still rejected unless several checks pass. The returned
            ' Identifier must pass JeBezpecnyIdentifikator, and either it or Provider.DocumentId
            ' must equal the requested ID. The sender must match, and Status must be non-blank, at
            ' most 100 characters and free of control characters. A rejection keeps the original
            ' HTTP status code.
            If result.IsSuccess AndAlso (result.Value Is Nothing OrElse Not EfakturaStavSpracovania.JeBezpecnyIdentifikator(result.Value.Identifier) OrElse (result.Value.Identifier <> providerDocumentId AndAlso result.Value.Provider?.DocumentId <> providerDocumentId) OrElse Not EfakturaStavSpracovania.RovnakyParticipant(result.Value.SenderParticipantId, senderParticipantId) OrElse String.IsNullOrWhiteSpace(result.Value.Status) OrElse result.Value.Status.Length > 100 OrElse result.Value.Status.Any(Function(c) Char.IsControl(c))) Then
                Return APISAPIResult(Of DocSentStatusResponse).FailureFromResponse(result.StatusCode, "Poštár nevrátil platný stav požadovaného dokumentu a odosielateľa.", result.URL, Nothing)
            End If
            Return result
        End Using
    End Function

    Public Overridable Async Function GetPotvrdeniaDoruceniaAsync(accessToken As String, senderParticipantId As String, gatewayIdentifier As String) As Task(Of APISAPIResult(Of DocMessageLevelStatusListResponse))
        If String.IsNullOrWhiteSpace(accessToken) OrElse accessToken.Any(Function(c) Char.IsControl(c)) OrElse Not Regex.IsMatch(If(senderParticipantId, String.Empty), "\A0245:[0-9]{10}\z") OrElse Not EfakturaStavSpracovania.JeBezpecnyIdentifikator(gatewayIdentifier) Then
            Return APISAPIResult(Of DocMessageLevelStatusListResponse).Failure(HttpStatusCode.BadRequest, "Chýba platný token, odosielateľ alebo identifikátor dokumentu pre potvrdenie doručenia.")
        End If

        ' Same URL scheme as the status call, with the message-level-statuses path segment added
        ' after the escaped gateway ID.
        Dim mlsUrl = DirectCast(EndPoints, LHostingEndpointsConfig).SentDocumentUrl & Uri.EscapeDataString(gatewayIdentifier) & "/message-level-statuses"
        If New Uri(mlsUrl).Scheme <> Uri.UriSchemeHttps Then
            Return APISAPIResult(Of DocMessageLevelStatusListResponse).Failure(HttpStatusCode.BadRequest, "Kontrola doručenia vyžaduje HTTPS.")
        End If

        Using request = New HttpRequestMessage(HttpMethod.Get, mlsUrl)
            request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)
            request.Headers.Add("X-Peppol-Participant-Id", senderParticipantId)
            Dim result = Await SendAndParseAsync(Of DocMessageLevelStatusListResponse)(request, "Nepodarilo sa načítať potvrdenie doručenia eFaktúry obchodnému partnerovi.", Nothing).ConfigureAwait(False)
            ' Only successful replies are checked by OverMlsOdpoved. A non-null error text from it
            ' turns the result into an evaluation failure through SChybouVyhodnotenia.
            If result.IsSuccess Then
                Dim chyba = EfakturaStavSpracovania.OverMlsOdpoved(result.Value)
                If chyba IsNot Nothing Then Return result.SChybouVyhodnotenia(chyba, Nothing)
            End If
            Return result
        End Using
    End Function

    Public Overridable Async Function GetObsahPotvrdeniaDoruceniaAsync(accessToken As String, senderParticipantId As String, gatewayIdentifier As String, statusIdentifier As String) As Task(Of APISAPIResult(Of DocMessageLevelStatusContentResponse))
        ' Both the gateway ID and the status ID must pass JeBezpecnyIdentifikator, since each
        ' becomes an escaped path segment.
        If String.IsNullOrWhiteSpace(accessToken) OrElse accessToken.Any(Function(c) Char.IsControl(c)) OrElse Not Regex.IsMatch(If(senderParticipantId, String.Empty), "\A0245:[0-9]{10}\z") OrElse Not EfakturaStavSpracovania.JeBezpecnyIdentifikator(gatewayIdentifier) OrElse Not EfakturaStavSpracovania.JeBezpecnyIdentifikator(statusIdentifier) Then
            Return APISAPIResult(Of DocMessageLevelStatusContentResponse).Failure(HttpStatusCode.BadRequest, "Chýba platný token, odosielateľ alebo identifikátor potvrdenia MLS.")
        End If

        Dim mlsObsahUrl = DirectCast(EndPoints, LHostingEndpointsConfig).SentDocumentUrl & Uri.EscapeDataString(gatewayIdentifier) & "/message-level-statuses/" & Uri.EscapeDataString(statusIdentifier) & "/content"
        If New Uri(mlsObsahUrl).Scheme <> Uri.UriSchemeHttps Then
            Return APISAPIResult(Of DocMessageLevelStatusContentResponse).Failure(HttpStatusCode.BadRequest, "Kontrola potvrdenia MLS vyžaduje HTTPS.")
        End If

        Using request = New HttpRequestMessage(HttpMethod.Get, mlsObsahUrl)
            request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)
            request.Headers.Add("X-Peppol-Participant-Id", senderParticipantId)

            ' Passes EfakturaStavSpracovania.NacitajMlsXml as the response reader, so reading the
            ' confirmation content is handed to that method rather than to the default parsing.
            Dim Vysledok = Await SendAndParseResponseAsync(Of DocMessageLevelStatusContentResponse)(request, "Nepodarilo sa načítať obsah potvrdenia MLS.", Nothing, AddressOf EfakturaStavSpracovania.NacitajMlsXml).ConfigureAwait(False)
            Return Vysledok
        End Using
    End Function

End Class
