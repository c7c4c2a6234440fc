' Implements a shared HTTP client layer for an e-invoicing document API. It obtains and caches
' OAuth bearer tokens, sends documents, lists, downloads and acknowledges received documents, and
' writes a redacted text log of each call. Each endpoint method builds an HttpRequestMessage and
' hands it to SendAndParseAsync, which sends it through one HttpClient, logs timing and a redacted
' description, and maps HTTP errors and exceptions to APISAPIResult failures instead of throwing.
' Tokens live in the process-wide MemoryCache under a hashed key, and a static semaphore lets only
' one token request run at a time across all instances. Receiving goes from token, to paged
' listing in NacitanieVsetkychHlaviciekDokumentovAsync, to one merged list.
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Security.Cryptography
Imports System.Text
Imports System.Runtime.Caching
Imports Newtonsoft.Json
Imports ObneDor.Fw.Data

''' <summary>
''' Base for concrete API clients. A derived class can supply its own HttpClient through the
''' protected constructor, override JeServerovaRegistracia and replace the endpoint methods marked
''' Overridable.
''' </summary>
Public MustInherit Class SAPIClientBase
        ''' <summary>
        ''' This is the shared HttpClientProvider.Instance unless a client is injected. Requests are
        ''' disposed after each call, but this class never disposes the client itself, because it
        ''' may serve other instances.
        ''' </summary>
        Protected ReadOnly Client As HttpClient
        Protected ReadOnly EndPoints As EndpointsConfig
        ''' <summary>
        ''' This gate is static with a count of 1, so it covers every instance and every credential.
        ''' Token fetches for different clients wait on each other, not only on duplicates of the
        ''' same cache key.
        ''' </summary>
        Private Shared ReadOnly _semaphore As New Threading.SemaphoreSlim(1, 1)
        ''' <summary>
        ''' The ClientId and ClientSecret are sent by PostAuthToken and also form part of the token
        ''' cache key in NacitanieValidAccessTokenAsync.
        ''' </summary>
        Private _credential As Credential
        Private _currentRefreshToken As String
        ''' <summary>
        ''' Log checks this static switch first. When it is False, nothing is written and no log
        ''' directory is created.
        ''' </summary>
        Private Shared logovat As Boolean = True
        ''' <summary>
        ''' Serialises logging from all instances and threads, so only one thread at a time creates
        ''' the directory and writes through a logger.
        ''' </summary>
        Private Shared ReadOnly logZamok As New Object
        Protected ReadOnly ADE As AplikaciaDataEcosun

        Public Sub New(endpointsConfig As EndpointsConfig,
                       credential As Credential,
                       Optional pADE As AplikaciaDataEcosun = Nothing)
            ' Passing Nothing as the client makes the protected constructor fall back to the
            ' shared provider instance.
            Me.New(endpointsConfig, credential, pADE, Nothing)
        End Sub

        Protected Sub New(endpointsConfig As EndpointsConfig,
                          credential As Credential,
                          pADE As AplikaciaDataEcosun,
                          httpClient As HttpClient)
            Client = If(httpClient, HttpClientProvider.Instance)
            EndPoints = endpointsConfig
            _credential = credential
            ADE = pADE
            ' EndPoints is read here, so a Nothing endpointsConfig throws during construction
            ' rather than on the first request.
            Log($"SAPIClientBase.New(), auth endpoint={EndPoints.AuthTokenUrl}")
        End Sub

        ''' <summary>
        ''' Derived classes override this property; the base class reports False.
        ''' </summary>
        Protected Overridable ReadOnly Property JeServerovaRegistracia() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Instance shortcut that forwards to the shared writer together with this client's ADE,
        ''' which selects the log path and the logger.
        ''' </summary>
        Protected Sub Log(text As String)
            Log(text, ADE)
        End Sub

        Private Shared Sub Log(text As String, ADE As AplikaciaDataEcosun)
            If Not logovat Then Exit Sub

            ' Every failure is caught and sent to the error log, including the path lookup and
            ' directory creation. A broken log therefore never breaks an API call.
            Try
                SyncLock logZamok
                    Dim sDir As String
                    Dim chybaCesty As String = String.Empty
                    ' Logs go to an eFaktura subfolder of the application log path.
                    ' CreateDirectory does nothing when the folder already exists.
                    sDir = System.IO.Path.Combine(DataSpolFun.dajCestuLogu(ADE, chybaCesty), "eFaktura")
                    IO.Directory.CreateDirectory(sDir)

                    ' A logger is created and disposed for every message, so no logger object is
                    ' kept between calls.
                    Using sLogger As IFileLogger = Logger.GetLogger(ADE, "SAPI", False, True, True, "txt", sDir)
                        sLogger.ReportInfo(text)
                    End Using
                End SyncLock
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
            End Try
        End Sub

        ''' <summary>
        ''' Načíta hlavičky nových prijatých eFaktúr
        ''' </summary>
        ''' <param name="myPeppolId">Peppol ID účastníka</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function NacitajHlavickyNovychPrijatychEfaktur(myPeppolId As String) As APISAPIResult(Of DocRecListResponse)

            ' Task.Run moves the async work to the thread pool, so its awaits do not try to resume
            ' on the caller's synchronization context. GetAwaiter().GetResult() then blocks until
            ' the work finishes and rethrows any exception directly rather than wrapped in an
            ' AggregateException.
            Return Task.Run(Function() NacitajHlavickyNovychPrijatychEfakturAsync(myPeppolId)).GetAwaiter().GetResult()

        End Function

        ''' <summary>
        ''' Loads an XML file as text and returns it together with a lowercase hex SHA-256 checksum.
        ''' Errors come back as failed results, not as exceptions. An empty path or a missing file
        ''' gives BadRequest; a read or hash failure gives InternalServerError.
        ''' </summary>
        Protected Function NacitajXmlAPocitajHash(cestaKSuboru As String) As APISAPIResult(Of XMLFileResponse)
            Dim vysledok As APISAPIResult(Of XMLFileResponse)

            If String.IsNullOrWhiteSpace(cestaKSuboru) Then
                Log("NacitajXmlAPocitajHash(): Error - cesta k súboru je prázdna")
                vysledok = APISAPIResult(Of XMLFileResponse).Failure(HttpStatusCode.BadRequest, "Cesta k súboru nesmie byť prázdna.")
            ElseIf Not IO.File.Exists(cestaKSuboru) Then
                Log($"NacitajXmlAPocitajHash(): Error - súbor neexistuje, súbor={cestaKSuboru}")
                vysledok = APISAPIResult(Of XMLFileResponse).Failure(HttpStatusCode.BadRequest, "Súbor neexistuje")
            Else
                Try
                    Dim xmlObsah As String = IO.File.ReadAllText(cestaKSuboru, Encoding.UTF8)
                    Dim checksum As String = String.Empty
                    ' The hash covers the text re-encoded as UTF-8, not the raw file bytes.
                    ' ReadAllText drops a leading byte-order mark and GetBytes does not add one
                    ' back, so a file with a BOM hashes the same as that file without one.
                    Dim bajty As Byte() = Encoding.UTF8.GetBytes(xmlObsah)

                    Using sha As SHA256 = SHA256.Create()
                        Dim hash As Byte() = sha.ComputeHash(bajty)
                        Dim sb As New StringBuilder()
                        For Each bajt As Byte In hash
                            ' The x2 format gives two lowercase hex digits per byte, so the
                            ' 32-byte hash becomes a 64-character string; for example, byte 10
                            ' becomes 0a.
                            sb.Append(bajt.ToString("x2"))
                        Next
                        checksum = sb.ToString()
                    End Using

                    Log($"NacitajXmlAPocitajHash(): OK, súbor={cestaKSuboru}, znakov={xmlObsah.Length}, checksum={checksum}")
                    vysledok = APISAPIResult(Of XMLFileResponse).Success(New XMLFileResponse(xmlObsah, checksum), HttpStatusCode.OK)
                Catch ex As Exception
                    GlobalDataError.WriteErrorLog(ex, ADE)
                    Log($"NacitajXmlAPocitajHash(): Error, súbor={cestaKSuboru} - {ex}")
                    vysledok = APISAPIResult(Of XMLFileResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie pri načítaní dokumentu: {ex.Message}", ex, Nothing)
                End Try
            End If

            Return vysledok
        End Function

        ''' <summary>
        ''' Turns a token lifetime in seconds into an absolute cache expiry that is shorter than the
        ''' lifetime, so a cached token is dropped before the server's own expiry. Above 120 s a
        ''' fixed 60 s margin is taken (3600 gives 3540). Otherwise the lifetime is halved with
        ''' integer division (120 gives 60, 7 gives 3). Any result that is not positive becomes 1 s
        ''' (1 halves to 0, then becomes 1).
        ''' </summary>
        Protected Function VytvorCachePolicy(expires As Integer) As CacheItemPolicy
            Dim policy As New CacheItemPolicy()
            Dim sekundy As Integer

            If expires > 120 Then
                sekundy = expires - 60
            Else
                sekundy = expires \ 2
            End If
            If Not sekundy > 0 Then sekundy = 1

            ' The expiry counts from when the policy is built, not from when the server issued the
            ' token.
            policy.AbsoluteExpiration = DateTimeOffset.Now.AddSeconds(sekundy)
            Return policy
        End Function

        ''' <summary>
        ''' Builds a failure result from an error response body. When the body parses as
        ''' ErrorResponse with an ErrorResp, the result carries that APIError through
        ''' FailureFromResponse, and a non-empty message replaces the text, giving for example
        ''' "Invalid payload (E42)". Otherwise the caller's generic text is kept and
        ''' FailureUncertain is used.
        ''' </summary>
        Private Function ParseError(Of T)(userFriendlyError As String,
                                          response As HttpResponseMessage,
                                          jsonResult As String,
                                          url As String,
                                          Optional requestObject As Object = Nothing) As APISAPIResult(Of T)
            Dim apiChyba As APIError = Nothing

            Try
                Dim chybovaOdpoved As ErrorResponse = JsonConvert.DeserializeObject(Of ErrorResponse)(jsonResult)
                If chybovaOdpoved IsNot Nothing AndAlso chybovaOdpoved.ErrorResp IsNot Nothing Then apiChyba = chybovaOdpoved.ErrorResp
                If chybovaOdpoved IsNot Nothing AndAlso chybovaOdpoved.ErrorResp IsNot Nothing AndAlso Not String.IsNullOrEmpty(chybovaOdpoved.ErrorResp.Message) Then
                    userFriendlyError = $"{chybovaOdpoved.ErrorResp.Message} ({chybovaOdpoved.ErrorResp.Code})"
                End If
            Catch ex As Exception
                ' A body that cannot be read as ErrorResponse, such as plain text, ends up here.
                ' The parse exception is attached, and the status code still comes from the
                ' response.
                GlobalDataError.WriteErrorLog(ex, ADE)
                Return APISAPIResult(Of T).FailureUncertain(response.StatusCode, userFriendlyError, ex, url, True, requestObject)
            End Try

            If apiChyba Is Nothing Then
                Return APISAPIResult(Of T).FailureUncertain(response.StatusCode, userFriendlyError, Nothing, url, True, requestObject)
            Else
                Return APISAPIResult(Of T).FailureFromResponse(response.StatusCode, userFriendlyError, apiChyba, url, requestObject)
            End If
        End Function

        ''' <summary>
        ''' Serialises the payload once and sends exactly that text. For a DocSendRequest it also
        ''' stores the idempotency key and a hash on the object, which the request log description
        ''' later reads.
        ''' </summary>
        Private Function CreateJsonContent(payload As Object, Optional idempotencyKey As String = Nothing) As StringContent
            Dim json As String = JsonConvert.SerializeObject(payload)
            Dim sendRequest As DocSendRequest = TryCast(payload, DocSendRequest)
            If sendRequest IsNot Nothing Then
                sendRequest.IdempotencyKey = idempotencyKey
                ' RequestSha256 is the hex SHA-256 of the JSON text produced just before, which
                ' was built before these two properties were assigned.
                sendRequest.RequestSha256 = VypocitajSha256(json)
            End If
            Return New StringContent(json, Encoding.UTF8, "application/json")
        End Function

        ''' <summary>
        ''' Returns the hex SHA-256 of the UTF-8 bytes. Nothing is hashed as an empty string, so
        ''' Nothing and "" give the same value.
        ''' </summary>
        Private Shared Function VypocitajSha256(hodnota As String) As String
            Dim bajty As Byte() = Encoding.UTF8.GetBytes(If(hodnota, String.Empty))
            Using sha As SHA256 = SHA256.Create()
                Dim sb As New StringBuilder()
                For Each bajt As Byte In sha.ComputeHash(bajty)
                    sb.Append(bajt.ToString("x2"))
                Next
                Return sb.ToString()
            End Using
        End Function

        ''' <summary>
        ''' Wraps the request describer so that a failure while building a log line, such as a
        ''' property getter throwing, goes to the error log. A short note replaces the description,
        ''' and the HTTP call is not aborted.
        ''' </summary>
        Private Function DajRequestPopisPreLog(requestObject As Object) As String
            Try
                Return DajRequestPopisPreLogInternal(requestObject)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Return $"popis requestu sa nepodarilo vytvoriť: {ex.Message}"
            End Try
        End Function

        ''' <summary>
        ''' Describes a request for the log without secrets. Token, renew and revoke requests log
        ''' only their type. A registration logs the client name but not the e-mail. A document send
        ''' logs its metadata, format, encoding, checksum and payload length, but not the payload.
        ''' Any other type logs its type name, and Nothing logs as a request without a body.
        ''' </summary>
        Private Shared Function DajRequestPopisPreLogInternal(requestObject As Object) As String
            If requestObject Is Nothing Then
                Return "bez tela"
            ElseIf TypeOf requestObject Is TokenRequest Then
                Return "TokenRequest (client_id a client_secret vynechané)"
            ElseIf TypeOf requestObject Is RenewRequest Then
                Return "RenewRequest (refresh_token vynechaný)"
            ElseIf TypeOf requestObject Is RevokeRequest Then
                Return "RevokeRequest (token vynechaný)"
            ElseIf TypeOf requestObject Is RegistraqtionRequest Then
                Dim registracia As RegistraqtionRequest = DirectCast(requestObject, RegistraqtionRequest)
                Return $"RegistraqtionRequest, client_name={registracia.ClientName}, contact_email vynechaný"
            ElseIf TypeOf requestObject Is DocSendRequest Then
                Dim odoslanie As DocSendRequest = DirectCast(requestObject, DocSendRequest)
                ' The If() guard makes a Nothing payload count as length 0 instead of throwing.
                Return $"DocSendRequest, metadata={JsonConvert.SerializeObject(odoslanie.Metadata)}, payloadFormat={odoslanie.PayloadFormat}, payloadEncoding={odoslanie.PayloadEncoding}, checksum={odoslanie.Checksum}, payload znakov={If(odoslanie.Payload, String.Empty).Length}"
            Else
                Return requestObject.GetType().Name
            End If
        End Function

        Private Function DajResponsePopisPreLog(responseObject As Object, pocetZnakov As Integer) As String
            Try
                Return DajResponsePopisPreLogInternal(responseObject, pocetZnakov)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Return $"popis response sa nepodarilo vytvoriť: {ex.Message}, znakov={pocetZnakov}"
            End Try
        End Function

        ''' <summary>
        ''' Response counterpart of the request describer. Token and registration responses drop
        ''' their credentials, and send and acknowledge responses are serialised whole. A downloaded
        ''' document logs only its metadata and payload length, and a list logs its document ids and
        ''' whether a next page exists. pocetZnakov is the raw body length appended to most forms.
        ''' </summary>
        Private Shared Function DajResponsePopisPreLogInternal(responseObject As Object, pocetZnakov As Integer) As String
            If responseObject Is Nothing Then
                Return $"prázdna odpoveď, znakov={pocetZnakov}"
            ElseIf TypeOf responseObject Is TokenSAPIResponse Then
                Dim token As TokenSAPIResponse = DirectCast(responseObject, TokenSAPIResponse)
                Return $"TokenSAPIResponse, token_type={token.TokenType}, expires_in={token.ExpiresIn}, scope={token.Scope}, tokeny vynechané, znakov={pocetZnakov}"
            ElseIf TypeOf responseObject Is RegisterResponse Then
                Dim registracia As RegisterResponse = DirectCast(responseObject, RegisterResponse)
                Return $"RegisterResponse, status={registracia.Status}, message={registracia.Message}, prihlasovacie údaje vynechané, znakov={pocetZnakov}"
            ElseIf TypeOf responseObject Is DocSendResponse Then
                Return JsonConvert.SerializeObject(responseObject)
            ElseIf TypeOf responseObject Is DocRecAckResponse Then
                Return JsonConvert.SerializeObject(responseObject)
            ElseIf TypeOf responseObject Is DocRecDocResponse Then
                Dim dokument As DocRecDocResponse = DirectCast(responseObject, DocRecDocResponse)
                Return $"DocRecDocResponse, metadata={JsonConvert.SerializeObject(dokument.Metadata)}, payloadFormat={dokument.PayloadFormat}, payload znakov={If(dokument.PayLoad, String.Empty).Length}"
            ElseIf TypeOf responseObject Is DocRecListResponse Then
                Dim zoznam As DocRecListResponse = DirectCast(responseObject, DocRecListResponse)
                Dim documentIds As New List(Of String)()
                ' A page whose Documents is Nothing is logged as zero documents.
                If zoznam.Documents IsNot Nothing Then
                    For Each hlavicka As ReceivedDocumentHeader In zoznam.Documents
                        documentIds.Add(hlavicka.DocumentId)
                    Next
                End If
                ' The next-page flag is True only when NextPageToken has non-whitespace text,
                ' which matches the stop rule of the paging loop.
                Return $"DocRecListResponse, dokumentov={documentIds.Count}, documentIds={String.Join(",", documentIds)}, ďalšia strana={Not String.IsNullOrWhiteSpace(zoznam.NextPageToken)}, znakov={pocetZnakov}"
            Else
                Return $"{responseObject.GetType().Name}, znakov={pocetZnakov}"
            End If
        End Function

        ''' <summary>
        ''' Joins the message, the APIError text and the exception's full ToString, stack trace
        ''' included, for the HTTP ERROR line. Missing parts become empty strings.
        ''' </summary>
        Private Shared Function DajChybuPreLog(Of T)(result As APISAPIResult(Of T)) As String
            Dim detail As String = If(result.FullError Is Nothing, String.Empty, result.FullErrorStr)
            Dim vynimka As String = If(result.Exception Is Nothing, String.Empty, result.Exception.ToString())
            Return $"správa={result.ErrorMessage}, detail={detail}, exception={vynimka}"
        End Function

        ''' <summary>
        ''' For protected endpoints, the exception is replaced by a new InvalidOperationException
        ''' that keeps only the original type name and drops its message, stack and inner
        ''' exceptions. For other endpoints the exception passes through unchanged.
        ''' </summary>
        Private Shared Function BezpecnaTransportnaChyba(ex As Exception, citliva As Boolean) As Exception
            Return If(citliva, New InvalidOperationException("Chyba chráneného API (" & ex.GetType().Name & ")."), ex)
        End Function

        ''' <summary>
        ''' Načítanie platného Bearer tokenu. Platný token sa berie z cache,
        ''' inak sa získa nový token zo servera a uloží sa do cache.
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Async Function NacitanieValidAccessTokenAsync(nazovFirmy As String) As Task(Of APISAPIResult(Of String))
            Const logZakazEfakt As Boolean = False
            ' JeServerovaRegistracia is combined with a constant here, so this early exit depends
            ' on that constant as well as the override.
            If JeServerovaRegistracia AndAlso logZakazEfakt Then
                Return APISAPIResult(Of String).Failure(HttpStatusCode.ServiceUnavailable,
                                                "eFaktúra je v tejto verzii dočasne vypnutá.", DirectCast(Nothing, APIError), EndPoints.AuthTokenUrl, Nothing)
            End If

            ' A token is requested only when both credentials are non-blank and the secret does
            ' not start with the demo-registration prefix. Otherwise the Else branch returns
            ' BadRequest without any HTTP call.
            If Not String.IsNullOrWhiteSpace(_credential.ClientId) AndAlso
           Not String.IsNullOrWhiteSpace(_credential.ClientSecret) AndAlso
           Not _credential.ClientSecret.StartsWith("obnedor-demo-registration:v2:", StringComparison.Ordinal) Then
                Log($"NacitanieValidAccessTokenAsync(): začiatok, participant={nazovFirmy}")

                ' The cache key is a hash of the auth URL, client id, client secret and
                ' participant name. Each combination gets its own entry, and the secret never
                ' appears in the key in plain form. nazovFirmy only separates entries; it is not
                ' sent to the server.
                Dim staleAccessToken As String = "SapiToken_" & VypocitajSha256(JsonConvert.SerializeObject(
                                                                                    {EndPoints.AuthTokenUrl,
                                                                                     _credential.ClientId,
                                                                                     _credential.ClientSecret,
                                                                                     nazovFirmy}
                                                                                     ))
                ' MemoryCache.Default is process-wide, so a token fetched by one instance is
                ' reused by any other instance that builds the same key.
                Dim tzaccessToken As String = TryCast(MemoryCache.Default.Get(staleAccessToken), String)

                ' This fast path skips the semaphore entirely whenever a token is still cached.
                If tzaccessToken IsNot Nothing Then
                    Log($"NacitanieValidAccessTokenAsync(): použitý token z cache, participant={nazovFirmy}")
                    Return APISAPIResult(Of String).SuccessFromCache(tzaccessToken, HttpStatusCode.OK, "cached token")
                End If

                ' Double-checked locking. After the static semaphore is acquired, the cache is
                ' read again, because another caller may have stored a token while this one
                ' waited. Without the recheck, each waiter would request its own token.
                Await _semaphore.WaitAsync().ConfigureAwait(False)
                Try
                    tzaccessToken = TryCast(MemoryCache.Default.Get(staleAccessToken), String)
                    If tzaccessToken IsNot Nothing Then
                        Log($"NacitanieValidAccessTokenAsync(): použitý token z cache po čakaní, participant={nazovFirmy}")
                        Return APISAPIResult(Of String).SuccessFromCache(tzaccessToken, HttpStatusCode.OK, "cached token")
                    End If

                    Dim tokenVysledok As APISAPIResult(Of TokenSAPIResponse) = Await PostAuthToken().ConfigureAwait(False)

                    If Not tokenVysledok.IsSuccess Then
                        Log($"NacitanieValidAccessTokenAsync(): Error, participant={nazovFirmy}, status={CInt(tokenVysledok.StatusCode)}, správa={tokenVysledok.ErrorMessage}")
                        ' The failure is rebuilt as a string result that keeps the status,
                        ' message, APIError and URL but drops the exception.
                        Return APISAPIResult(Of String).Failure(tokenVysledok.StatusCode, tokenVysledok.ErrorMessage, tokenVysledok.FullError, tokenVysledok.URL, Nothing)
                    End If

                    ' Rejects a success that has no usable token. The response must exist and
                    ' carry a non-blank access token, a positive ExpiresIn, and token type Bearer
                    ' in any letter case. When Value is Nothing, the first operand is already
                    ' True, so OrElse never reaches Value.TokenType.
                    If Not (tokenVysledok.Value IsNot Nothing AndAlso
                            Not String.IsNullOrWhiteSpace(tokenVysledok.Value.AccessToken) AndAlso
                            tokenVysledok.Value.ExpiresIn > 0) OrElse
                       Not String.Equals(tokenVysledok.Value.TokenType, "Bearer", StringComparison.OrdinalIgnoreCase) Then
                        Return APISAPIResult(Of String).FailureUncertain(tokenVysledok.StatusCode, "ePoštár nevrátil platný prístupový token a jeho platnosť.", Nothing, tokenVysledok.URL, True, Nothing)
                    End If

                    ' ExpiresIn 3600 gives a cache lifetime of 3540 s, following the rule in
                    ' VytvorCachePolicy.
                    Dim policy As CacheItemPolicy = VytvorCachePolicy(tokenVysledok.Value.ExpiresIn)
                    MemoryCache.Default.Set(staleAccessToken, tokenVysledok.Value.AccessToken, policy)
                    Log($"NacitanieValidAccessTokenAsync(): OK, participant={nazovFirmy}, platnosť={tokenVysledok.Value.ExpiresIn}s")
                    ' A freshly fetched token is returned with Success, not SuccessFromCache, so
                    ' callers can tell the two paths apart.
                    Return APISAPIResult(Of String).Success(tokenVysledok.Value.AccessToken, HttpStatusCode.OK, tokenVysledok.URL, tokenVysledok.RequestObject)
                Finally
                    ' The release sits in Finally, so an exception or early Return inside cannot
                    ' leave the shared gate closed for every other instance.
                    _semaphore.Release()
                End Try
            Else
                'Poverenia API klienta nie su platne, nevieme pokracovat
                Return APISAPIResult(Of String).Failure(HttpStatusCode.BadRequest, "Demo registrácia nie je dokončená alebo chýbajú OAuth poverenia.")
            End If
        End Function

        ''' <summary>
        ''' Client-credentials request for the send and receive scopes. The TokenRequest is passed
        ''' as requestObject so that the start log shows only its redacted description; the body
        ''' sent is the JSON built here. Any exception while building the request becomes
        ''' InternalServerError.
        ''' </summary>
        Private Async Function PostAuthToken() As Task(Of APISAPIResult(Of TokenSAPIResponse))
            Try
                Dim request As New HttpRequestMessage(HttpMethod.Post, EndPoints.AuthTokenUrl)
                Dim tokenPoziadavka As New TokenRequest With {
                    .ClientId = _credential.ClientId,
                    .ClientSecret = _credential.ClientSecret,
                    .GrantType = "client_credentials",
                    .Scope = "document:send document:receive"
                }
                Dim json As String = JsonConvert.SerializeObject(tokenPoziadavka)
                request.Content = New StringContent(json, Encoding.UTF8, "application/json")

                Return Await SendAndParseAsync(Of TokenSAPIResponse)(request, "Chyba komunikácie.", tokenPoziadavka).ConfigureAwait(False)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Log($"PostAuthToken(): Error - {ex}")
                Return APISAPIResult(Of TokenSAPIResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie: {ex.Message}", ex, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Posts the given token with the hint refresh_token to the revoke endpoint. A blank token
        ''' is refused locally with BadRequest, and nothing is sent.
        ''' </summary>
        Protected Overridable Async Function PostAuthRevoke(accessToken As String) As Task(Of APISAPIResult(Of RevokeResponse))
            Try
                If String.IsNullOrWhiteSpace(accessToken) Then
                    Log("PostAuthRevoke(): Error - autorizačný token je prázdny")
                    Return APISAPIResult(Of RevokeResponse).Failure(HttpStatusCode.BadRequest, "Autorizačný token nesmie byť prázdny.")
                End If

                Dim request As New HttpRequestMessage(HttpMethod.Post, EndPoints.AuthRevokeUrl)
                Dim revokePoziadavka As New RevokeRequest With {
                    .Token = accessToken,
                    .TokenTypeHint = "refresh_token"
                }
                Dim json As String = JsonConvert.SerializeObject(revokePoziadavka)
                request.Content = New StringContent(json, Encoding.UTF8, "application/json")

                Return Await SendAndParseAsync(Of RevokeResponse)(request, "chyba komunikácie.", revokePoziadavka).ConfigureAwait(False)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Log($"PostAuthRevoke(): Error - {ex}")
                Return APISAPIResult(Of RevokeResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie: {ex.Message}", ex, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Checks a token against the status endpoint with a GET and the token as a bearer header.
        ''' requestObject is Nothing, so the start log reports a request without a body.
        ''' </summary>
        Protected Overridable Async Function GetAuthTokenStatus(accessToken As String) As Task(Of APISAPIResult(Of TokenStatusResponse))
            Try
                If String.IsNullOrWhiteSpace(accessToken) Then
                    Log("GetAuthTokenStatus(): Error - autorizačný token je prázdny")
                    Return APISAPIResult(Of TokenStatusResponse).Failure(HttpStatusCode.BadRequest, "Autorizačný token nesmie byť prázdny.")
                End If

                Dim request As New HttpRequestMessage(HttpMethod.Get, EndPoints.AuthTokenStatusUrl)
                request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)

                Return Await SendAndParseAsync(Of TokenStatusResponse)(request, "Chyba overenia tokenu.", Nothing).ConfigureAwait(False)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Log($"GetAuthTokenStatus(): Error - {ex}")
                Return APISAPIResult(Of TokenStatusResponse).Failure(HttpStatusCode.InternalServerError, $"Chyba: {ex.Message}", ex, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' The parameter is sent as the RefreshToken field of the renew body, not as an
        ''' Authorization header.
        ''' </summary>
        Protected Overridable Async Function GetAuthRenew(accessToken As String) As Task(Of APISAPIResult(Of TokenSAPIResponse))
            Try
                If String.IsNullOrWhiteSpace(accessToken) Then
                    Log("GetAuthRenew(): Error - autorizačný token je prázdny")
                    Return APISAPIResult(Of TokenSAPIResponse).Failure(HttpStatusCode.BadRequest, "Autorizačný token nesmie byť prázdny.")
                End If

                Dim request As New HttpRequestMessage(HttpMethod.Post, EndPoints.AuthRenewUrl)
                Dim renewPoziadavka As New RenewRequest()
                renewPoziadavka.RefreshToken = accessToken
                Dim json As String = JsonConvert.SerializeObject(renewPoziadavka)
                request.Content = New StringContent(json, Encoding.UTF8, "application/json")

                Return Await SendAndParseAsync(Of TokenSAPIResponse)(request, "Chyba komunikácie.", renewPoziadavka).ConfigureAwait(False)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Log($"GetAuthRenew(): Error - {ex}")
                Return APISAPIResult(Of TokenSAPIResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie: {ex.Message}", ex, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Checks the token, sender id, payload and idempotency key in that order. The first
        ''' failure returns BadRequest and nothing is sent; only after all checks pass is the
        ''' request built.
        ''' </summary>
        Public Overridable Async Function PostDokumentSendAsync(accessToken As String,
                                                               senderPeppolId As String,
                                                               idempotencyKey As String,
                                                               sendData As DocSendRequest) As Task(Of APISAPIResult(Of DocSendResponse))
            Try
                If String.IsNullOrWhiteSpace(accessToken) Then
                    Log("PostDokumentSendAsync(): Error - autorizačný token je prázdny")
                    Return APISAPIResult(Of DocSendResponse).Failure(HttpStatusCode.BadRequest, "Autorizačný token nesmie byť prázdny.")
                End If

                If String.IsNullOrWhiteSpace(senderPeppolId) Then
                    Log("PostDokumentSendAsync(): Error - identifikátor odosielateľa je prázdny")
                    Return APISAPIResult(Of DocSendResponse).Failure(HttpStatusCode.BadRequest, "Identifikátor účastníka nesmie byť prázdny.")
                End If

                If sendData Is Nothing Then
                    Log($"PostDokumentSendAsync(): Error - sendData je prázdny, sender={senderPeppolId}")
                    Return APISAPIResult(Of DocSendResponse).Failure(HttpStatusCode.BadRequest, "SendData nesmie byť prázdny.")
                End If

                Dim idempotencyGuid As Guid
                ' The key must parse as a GUID, so blank or Nothing fails too. It is then
                ' normalised to the D form: "{AAAAAAAA-BBBB-CCCC-DDDD-EEEEEEEEEEEE}" is sent as
                ' "aaaaaaaa-bbbb-cccc-dddd-eeeeeeeeeeee" in both the header and the body object.
                If Not Guid.TryParse(idempotencyKey, idempotencyGuid) Then
                    Log($"PostDokumentSendAsync(): Error - neplatný Idempotency-Key, sender={senderPeppolId}, documentId={sendData.Metadata?.DocumentId}")
                    Return APISAPIResult(Of DocSendResponse).Failure(HttpStatusCode.BadRequest, "Interný identifikátor odoslania eFaktúry nemá platný formát.")
                End If

                Dim request As New HttpRequestMessage(HttpMethod.Post, EndPoints.DocumentSendUrl)
                request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)
                ' Headers.Add validates the value. If it rejects the participant id, it throws,
                ' and the outer Catch turns that into InternalServerError.
                request.Headers.Add("X-Peppol-Participant-Id", senderPeppolId)
                request.Headers.Add("Idempotency-Key", idempotencyGuid.ToString("D"))
                ' CreateJsonContent also writes the key and the body hash onto sendData, so both
                ' show up in the START log line that follows.
                request.Content = CreateJsonContent(sendData, idempotencyGuid.ToString("D"))

                Return Await SendAndParseAsync(Of DocSendResponse)(request, "Chyba odosielania dokumentu", sendData).ConfigureAwait(False)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                ' sendData may be Nothing when the exception is thrown, hence the If guard before
                ' Metadata is read.
                Log($"PostDokumentSendAsync(): Error, sender={senderPeppolId}, documentId={If(sendData IsNot Nothing, sendData.Metadata?.DocumentId, Nothing)} - {ex}")
                Return APISAPIResult(Of DocSendResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie: {ex.Message}", ex, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Downloads one received document by id. The id is appended to the receive URL path, and
        ''' the participant id goes in a header.
        ''' </summary>
        Public Overridable Async Function GetDocumentReceiveID(accessToken As String,
                                                              myPeppolId As String,
                                                              documentId As String) As Task(Of APISAPIResult(Of DocRecDocResponse))
            Try
                If String.IsNullOrWhiteSpace(accessToken) Then
                    Log($"GetDocumentReceiveID(): Error - autorizačný token je prázdny, documentId={documentId}")
                    Return APISAPIResult(Of DocRecDocResponse).Failure(HttpStatusCode.BadRequest, "Autorizačný token nesmie byť prázdny.")
                End If

                If String.IsNullOrWhiteSpace(myPeppolId) Then
                    Log($"GetDocumentReceiveID(): Error - participant je prázdny, documentId={documentId}")
                    Return APISAPIResult(Of DocRecDocResponse).Failure(HttpStatusCode.BadRequest, "Identifikátor účastníka nesmie byť prázdny.")
                End If

                If String.IsNullOrWhiteSpace(documentId) Then
                    Log($"GetDocumentReceiveID(): Error - documentId je prázdny, participant={myPeppolId}")
                    Return APISAPIResult(Of DocRecDocResponse).Failure(HttpStatusCode.BadRequest, "ID dokumentu nesmie byť prázdny.")
                End If

                Dim url As String = $"{EndPoints.DocumentReceiveUrl}/{documentId}"
                Dim request As New HttpRequestMessage(HttpMethod.Get, url)
                request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)
                request.Headers.Add("X-Peppol-Participant-Id", myPeppolId)

                Return Await SendAndParseAsync(Of DocRecDocResponse)(request, $"Nepodarilo sa stiahnuť detail dokumentu {documentId}", Nothing).ConfigureAwait(False)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Log($"GetDocumentReceiveID(): Error, participant={myPeppolId}, documentId={documentId} - {ex}")
                Return APISAPIResult(Of DocRecDocResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie: {ex.Message}", ex, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Marks a received document as taken over by posting to the document's acknowledge
        ''' sub-path.
        ''' </summary>
        Public Overridable Async Function PostDocumentReceiveAcknowledge(accessToken As String,
                                                                        myPeppolId As String,
                                                                        documentId As String) As Task(Of APISAPIResult(Of DocRecAckResponse))
            Try
                If String.IsNullOrWhiteSpace(accessToken) Then
                    Log($"PostDocumentReceiveAcknowledge(): Error - autorizačný token je prázdny, documentId={documentId}")
                    Return APISAPIResult(Of DocRecAckResponse).Failure(HttpStatusCode.BadRequest, "Autorizačný token nesmie byť prázdny.")
                End If

                If String.IsNullOrWhiteSpace(myPeppolId) Then
                    Log($"PostDocumentReceiveAcknowledge(): Error - participant je prázdny, documentId={documentId}")
                    Return APISAPIResult(Of DocRecAckResponse).Failure(HttpStatusCode.BadRequest, "Identifikátor účastníka nesmie byť prázdny.")
                End If

                If String.IsNullOrWhiteSpace(documentId) Then
                    Log($"PostDocumentReceiveAcknowledge(): Error - documentId je prázdny, participant={myPeppolId}")
                    Return APISAPIResult(Of DocRecAckResponse).Failure(HttpStatusCode.BadRequest, "ID dokumentu nesmie byť prázdny.")
                End If

                Dim url As String = $"{EndPoints.DocumentReceiveUrl}/{documentId}/acknowledge"
                Dim request As New HttpRequestMessage(HttpMethod.Post, url)
                ' An explicit empty JSON body is attached, so the POST carries a content type with
                ' zero-length content.
                request.Content = New StringContent("", Encoding.UTF8, "application/json")
                request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)
                request.Headers.Add("X-Peppol-Participant-Id", myPeppolId)

                Return Await SendAndParseAsync(Of DocRecAckResponse)(request, $"Nepodarilo sa potvrdiť prevzatie dokumentu {documentId}", Nothing).ConfigureAwait(False)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Log($"PostDocumentReceiveAcknowledge(): Error, participant={myPeppolId}, documentId={documentId} - {ex}")
                Return APISAPIResult(Of DocRecAckResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie pri potvrdzovaní dokumentu: {ex.Message}", ex, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Follows page tokens until the server stops returning one and merges every page into one
        ''' DocRecListResponse with an empty NextPageToken. A failed page returns that page's own
        ''' result and discards the pages already read. For example, pages of 50, 50 and 20 headers
        ''' linked by two tokens take three requests and give TotalCount 120 with the URL of the
        ''' third request.
        ''' </summary>
        Public Async Function NacitanieVsetkychHlaviciekDokumentovAsync(accessToken As String,
                                                                       myPeppolId As String,
                                                                       Optional statusFilter As String = "RECEIVED") As Task(Of APISAPIResult(Of DocRecListResponse))
            ' Caps the number of requests, so a server that keeps issuing new tokens cannot keep
            ' the loop running. Reaching the cap returns InternalServerError with nothing merged.
            Const maxPocetStran As Integer = 1000
            Try
                Log($"NacitanieVsetkychHlaviciekDokumentovAsync(): začiatok, participant={myPeppolId}, status={statusFilter}")

                ' The first request uses an empty token, which GetReceivedDocumentsAsync leaves
                ' out of the query. That empty token is still recorded in pouziteTokeny, like each
                ' later one.
                Dim pageToken As String = String.Empty
                Dim pouziteTokeny As New HashSet(Of String)(StringComparer.Ordinal)
                Dim pocetStran As Integer = 0
                Dim pocetDokumentov As Integer = 0
                Dim vsetkyDokumenty As New List(Of ReceivedDocumentHeader)()
                Dim vysledkyStran As New List(Of APISAPIResult(Of DocRecListResponse))()

                Do
                    If Not pocetStran < maxPocetStran Then
                        Log($"NacitanieVsetkychHlaviciekDokumentovAsync(): Error - dosiahnutý limit {maxPocetStran} strán, participant={myPeppolId}")
                        Return APISAPIResult(Of DocRecListResponse).Failure(HttpStatusCode.InternalServerError, $"Načítavanie dokumentov bolo zastavené po dosiahnutí limitu {maxPocetStran} strán.")
                    End If

                    ' HashSet.Add returns False for a token that was already sent. A server that
                    ' cycles between pages stops here instead of re-reading the same documents.
                    If Not pouziteTokeny.Add(pageToken) Then
                        Log($"NacitanieVsetkychHlaviciekDokumentovAsync(): Error - opakovaný page token, participant={myPeppolId}, strana={pocetStran + 1}")
                        Return APISAPIResult(Of DocRecListResponse).Failure(HttpStatusCode.InternalServerError, $"Server opakovane vrátil stránkovací token '{pageToken}'.")
                    End If

                    pocetStran += 1
                    Dim vysledokStrany As APISAPIResult(Of DocRecListResponse) = Await GetReceivedDocumentsAsync(accessToken, myPeppolId, statusFilter, pageToken)
                    vysledkyStran.Add(vysledokStrany)

                    ' A success whose Value or Documents is Nothing is treated as a failure, and
                    ' that page result is returned unchanged.
                    If vysledokStrany.IsSuccess AndAlso vysledokStrany.Value IsNot Nothing AndAlso vysledokStrany.Value.Documents IsNot Nothing Then
                        Dim strana As DocRecListResponse = vysledokStrany.Value
                        For Each hlavicka As ReceivedDocumentHeader In strana.Documents
                            vsetkyDokumenty.Add(hlavicka)
                            pocetDokumentov += 1
                        Next

                        ' A whitespace-only NextPageToken counts as no next page and ends the
                        ' loop.
                        If Not String.IsNullOrWhiteSpace(strana.NextPageToken) Then
                            ' This is checked before the next request, so a repeated token is
                            ' reported together with the page number that returned it.
                            If pouziteTokeny.Contains(strana.NextPageToken) Then
                                Log($"NacitanieVsetkychHlaviciekDokumentovAsync(): Error - server vrátil už použitý page token, participant={myPeppolId}, strana={pocetStran}")
                                Return APISAPIResult(Of DocRecListResponse).Failure(HttpStatusCode.InternalServerError, $"Server vrátil už použitý stránkovací token '{strana.NextPageToken}'.")
                            End If
                            pageToken = strana.NextPageToken
                        Else
                            Exit Do
                        End If
                    Else
                        Log($"NacitanieVsetkychHlaviciekDokumentovAsync(): Error, participant={myPeppolId}, strana={pocetStran}, status={CInt(vysledokStrany.StatusCode)}, správa={vysledokStrany.ErrorMessage}")
                        Return vysledokStrany
                    End If
                Loop

                ' TotalCount is the number of headers actually collected, not a count reported by
                ' the server.
                Dim vysledokSpolu As New DocRecListResponse With {
                    .Documents = vsetkyDokumenty,
                    .TotalCount = pocetDokumentov,
                    .NextPageToken = String.Empty
                }

                Dim poslednaUrl As String = String.Empty
                If vysledkyStran.Any() Then poslednaUrl = vysledkyStran.Last().URL

                Log($"NacitanieVsetkychHlaviciekDokumentovAsync(): OK, participant={myPeppolId}, strán={pocetStran}, dokumentov={pocetDokumentov}")
                ' requestObject is Nothing because the merged result stands for several requests.
                Return APISAPIResult(Of DocRecListResponse).Success(vysledokSpolu, HttpStatusCode.OK, poslednaUrl, Nothing)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Log($"NacitanieVsetkychHlaviciekDokumentovAsync(): Error, participant={myPeppolId} - {ex}")
                Return APISAPIResult(Of DocRecListResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie: {ex.Message}", ex, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Async flow behind the synchronous wrapper: get a token, using the participant id as part
        ''' of the cache key, then read all RECEIVED headers. If the token step fails, the result is
        ''' converted with AsFailure and no listing request is made.
        ''' </summary>
        Public Async Function NacitajHlavickyNovychPrijatychEfakturAsync(myPeppolId As String) As Task(Of APISAPIResult(Of DocRecListResponse))
            Log($"NacitajHlavickyNovychPrijatychEfakturAsync(): začiatok, participant={myPeppolId}")

            Dim tokenVysledok As APISAPIResult(Of String) = Await NacitanieValidAccessTokenAsync(myPeppolId)
            If Not tokenVysledok.IsSuccess Then
                Log($"NacitajHlavickyNovychPrijatychEfakturAsync(): Error pri získaní tokenu, participant={myPeppolId}, status={CInt(tokenVysledok.StatusCode)}, správa={tokenVysledok.ErrorMessage}")
                Return tokenVysledok.AsFailure(Of DocRecListResponse)("")
            End If

            Dim zoznamVysledok As APISAPIResult(Of DocRecListResponse) = Await NacitanieVsetkychHlaviciekDokumentovAsync(tokenVysledok.Value, myPeppolId, "RECEIVED")
            If Not zoznamVysledok.IsSuccess Then
                Log($"NacitajHlavickyNovychPrijatychEfakturAsync(): Error pri načítaní zoznamu, participant={myPeppolId}, status={CInt(zoznamVysledok.StatusCode)}, správa={zoznamVysledok.ErrorMessage}")
                Return zoznamVysledok
            End If

            Log($"NacitajHlavickyNovychPrijatychEfakturAsync(): OK, participant={myPeppolId}, dokumentov={If(zoznamVysledok.Value Is Nothing, 0, zoznamVysledok.Value.TotalCount)}")
            Return zoznamVysledok
        End Function

        ''' <summary>
        ''' Reads one page of the received-documents list. Query values are escaped: status RECEIVED
        ''' and token abc== give ?status=RECEIVED&amp;pageToken=abc%3D%3D. When both are empty, the
        ''' bare URL is used.
        ''' </summary>
        Private Async Function GetReceivedDocumentsAsync(accessToken As String,
                                                         myPeppolId As String,
                                                         Optional statusFilter As String = "RECEIVED",
                                                         Optional pageToken As String = "") As Task(Of APISAPIResult(Of DocRecListResponse))
            Try
                If String.IsNullOrWhiteSpace(accessToken) Then
                    Log("GetReceivedDocumentsAsync(): Error - autorizačný token je prázdny")
                    Return APISAPIResult(Of DocRecListResponse).Failure(HttpStatusCode.BadRequest, "Autorizačný token nesmie byť prázdny.")
                End If

                If String.IsNullOrWhiteSpace(myPeppolId) Then
                    Log("GetReceivedDocumentsAsync(): Error - participant je prázdny")
                    Return APISAPIResult(Of DocRecListResponse).Failure(HttpStatusCode.BadRequest, "Identifikátor účastníka nesmie byť prázdny.")
                End If

                Dim url As String = EndPoints.DocumentReceiveUrl
                Dim parametre As New List(Of String)()
                If Not String.IsNullOrEmpty(statusFilter) Then parametre.Add($"status={Uri.EscapeDataString(statusFilter)}")
                If Not String.IsNullOrEmpty(pageToken) Then parametre.Add($"pageToken={Uri.EscapeDataString(pageToken)}")
                If parametre.Count > 0 Then url = url & "?" & String.Join("&", parametre)

                Dim request As New HttpRequestMessage(HttpMethod.Get, url)
                request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", accessToken)
                request.Headers.Add("X-Peppol-Participant-Id", myPeppolId)

                Return Await SendAndParseAsync(Of DocRecListResponse)(request, "Nepodarilo sa načítať zoznam prichádzajúcich dokumentov", Nothing).ConfigureAwait(False)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Log($"GetReceivedDocumentsAsync(): Error, participant={myPeppolId}, status={statusFilter} - {ex}")
                Return APISAPIResult(Of DocRecListResponse).Failure(HttpStatusCode.InternalServerError, $"Neočakávaná chyba aplikácie: {ex.Message}", ex, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Default entry point, which parses a successful body into T with Newtonsoft. A body of
        ''' JSON null yields Nothing as the value, and the result still counts as a success.
        ''' </summary>
        Protected Async Function SendAndParseAsync(Of T)(request As HttpRequestMessage,
                                                         errorFriendlyMessage As String,
                                                         Optional requestObject As Object = Nothing) As Task(Of APISAPIResult(Of T))
            Return Await SendAndParseResponseAsync(Of T)(request, errorFriendlyMessage, requestObject,
                                                         Function(text As String) JsonConvert.DeserializeObject(Of T)(text)).ConfigureAwait(False)
        End Function

        ''' <summary>
        ''' Sends one request and turns every outcome into an APISAPIResult. A non-success status
        ''' goes through ParseError, and a success goes through parseResponse. An
        ''' HttpRequestException, TaskCanceledException or any other exception, including one thrown
        ''' by parseResponse, becomes FailureUncertain with 503, 408 or 500. The method takes
        ''' ownership of the request and disposes it; each path stops the stopwatch and logs the
        ''' elapsed milliseconds.
        ''' </summary>
        Protected Async Function SendAndParseResponseAsync(Of T)(request As HttpRequestMessage,
                                                                 errorFriendlyMessage As String,
                                                                 requestObject As Object,
                                                                 parseResponse As Func(Of String, T)) As Task(Of APISAPIResult(Of T))
            Dim url As String = request.RequestUri?.AbsoluteUri?.ToString()
            Dim metoda As String = request.Method.Method
            ' A path containing /auth/ or /v1/integrators/, in any letter case, counts as
            ' protected. Its error bodies are neither parsed nor logged, its success log shows
            ' only the type name, and its exceptions are masked by BezpecnaTransportnaChyba.
            Dim chranenaKomunikacia As Boolean = request.RequestUri.AbsolutePath.IndexOf("/auth/", StringComparison.OrdinalIgnoreCase) >= 0 OrElse
                                                 request.RequestUri.AbsolutePath.IndexOf("/v1/integrators/", StringComparison.OrdinalIgnoreCase) >= 0
            Dim stopky As Stopwatch = Stopwatch.StartNew()

            ' Using disposes the request, and its content with it, on every return path below.
            Using request
                Const logZakazEfakt As Boolean = False
                If JeServerovaRegistracia AndAlso logZakazEfakt Then
                    Return APISAPIResult(Of T).Failure(HttpStatusCode.ServiceUnavailable, "eFaktúra je v tejto verzii dočasne vypnutá.", DirectCast(Nothing, APIError), url, requestObject)
                End If

                Log($"HTTP START, method={metoda}, url={url}, request={DajRequestPopisPreLog(requestObject)}")
                ' The diagnostic record may be Nothing, so each use of it is guarded.
                Dim diagnostika As SAPIHttpDiagnostika.Zaznam = Await SAPIHttpDiagnostika.ZacniAsync(request).ConfigureAwait(False)

                Try
                    Using response As HttpResponseMessage = Await Client.SendAsync(request).ConfigureAwait(False)
                        Dim jsonResult As String

                        ' If reading the body fails, the diagnostic record is still closed without
                        ' a body before the exception reaches the catches below.
                        Try
                            jsonResult = Await response.Content.ReadAsStringAsync().ConfigureAwait(False)
                        Catch
                            If diagnostika IsNot Nothing Then diagnostika.Dokonci(response, Nothing)
                            Throw
                        End Try

                        If diagnostika IsNot Nothing Then diagnostika.Dokonci(response, jsonResult)

                        If Not response.IsSuccessStatusCode Then
                            Dim chybovaSprava As String = $"{errorFriendlyMessage} ({CInt(response.StatusCode)})."

                            ' For a protected endpoint only the body length is logged, and the
                            ' result carries no APIError. Server text from these endpoints
                            ' therefore reaches neither this log line nor the caller.
                            If chranenaKomunikacia Then
                                stopky.Stop()
                                Log($"HTTP ERROR, method={metoda}, url={url}, status={CInt(response.StatusCode)}, trvanieMs={stopky.ElapsedMilliseconds}, chránená odpoveď znakov={jsonResult.Length}")
                                Return APISAPIResult(Of T).FailureUncertain(response.StatusCode, chybovaSprava, Nothing, url, True, requestObject)
                            End If

                            ' Error bodies from other endpoints are parsed for an APIError, and
                            ' the parsed detail is written to the HTTP ERROR line.
                            Dim chybaVysledok As APISAPIResult(Of T) = ParseError(Of T)(chybovaSprava, response, jsonResult, url, requestObject)
                            stopky.Stop()
                            Log($"HTTP ERROR, method={metoda}, url={url}, status={CInt(response.StatusCode)}, trvanieMs={stopky.ElapsedMilliseconds}, response znakov={jsonResult.Length}, {DajChybuPreLog(chybaVysledok)}")
                            Return chybaVysledok
                        End If

                        ' This runs inside the Try, so a parse exception from parseResponse is
                        ' reported by the general catch as InternalServerError, even though the
                        ' HTTP status was a success.
                        Dim hodnota As T = parseResponse(jsonResult)
                        stopky.Stop()
                        Log($"HTTP OK, method={metoda}, url={url}, status={CInt(response.StatusCode)}, trvanieMs={stopky.ElapsedMilliseconds}, response={If(chranenaKomunikacia, GetType(T).Name & " (chránená odpoveď)", DajResponsePopisPreLog(hodnota, jsonResult.Length))}")
                        Return APISAPIResult(Of T).SuccessFromResponse(hodnota, response.StatusCode, url, requestObject)
                    End Using
                Catch ex As HttpRequestException
                    If diagnostika IsNot Nothing Then diagnostika.ZapisChybu(ex)
                    stopky.Stop()
                    ' BezpecnaTransportnaChyba is called separately for the error log, the log
                    ' line and the result. For a protected call, each of these gets its own new
                    ' InvalidOperationException.
                    GlobalDataError.WriteErrorLog(BezpecnaTransportnaChyba(ex, chranenaKomunikacia), ADE)
                    Log($"HTTP EXCEPTION, method={metoda}, url={url}, trvanieMs={stopky.ElapsedMilliseconds} - {BezpecnaTransportnaChyba(ex, chranenaKomunikacia)}")
                    Return APISAPIResult(Of T).FailureUncertain(HttpStatusCode.ServiceUnavailable, "Nepodarilo sa nadviazať spojenie so serverom ePoštára. Skontrolujte pripojenie na internet.", BezpecnaTransportnaChyba(ex, chranenaKomunikacia), url, False, requestObject)
                Catch ex As TaskCanceledException
                    If diagnostika IsNot Nothing Then diagnostika.ZapisChybu(ex)
                    stopky.Stop()
                    GlobalDataError.WriteErrorLog(BezpecnaTransportnaChyba(ex, chranenaKomunikacia), ADE)
                    Log($"HTTP TIMEOUT, method={metoda}, url={url}, trvanieMs={stopky.ElapsedMilliseconds} - {BezpecnaTransportnaChyba(ex, chranenaKomunikacia)}")
                    Return APISAPIResult(Of T).FailureUncertain(HttpStatusCode.RequestTimeout, "Požiadavka na server ePoštára vypršala (Timeout). Server neodpovedal včas.", BezpecnaTransportnaChyba(ex, chranenaKomunikacia), url, False, requestObject)
                Catch ex As Exception
                    If diagnostika IsNot Nothing Then diagnostika.ZapisChybu(ex)
                    stopky.Stop()
                    GlobalDataError.WriteErrorLog(BezpecnaTransportnaChyba(ex, chranenaKomunikacia), ADE)
                    Log($"HTTP EXCEPTION, method={metoda}, url={url}, trvanieMs={stopky.ElapsedMilliseconds} - {BezpecnaTransportnaChyba(ex, chranenaKomunikacia)}")
                    Return APISAPIResult(Of T).FailureUncertain(HttpStatusCode.InternalServerError, $"Neočakávaná chyba pri komunikácii s ePoštárom: {BezpecnaTransportnaChyba(ex, chranenaKomunikacia).Message}", BezpecnaTransportnaChyba(ex, chranenaKomunikacia), url, False, requestObject)
                End Try
            End Using
        End Function

        End Class
