' Wraps one Daktela REST API v6 instance behind a single HttpClient. It authenticates either with
' an access token it is given or by logging in with a user name and password while the object is
' being constructed. Each public call builds an endpoint with the token as a query parameter and
' sends it through an Execute*Request helper, which logs the request and the response.
' SpracujHttpResponse then turns the response into a pair of status code and typed JSON body.
' Transport errors are logged and come back as Nothing instead of being thrown.
Imports System.Net
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Net.Http.Json
Imports System.Text.Json
Imports System.Threading.Tasks
Imports ObneDor.EcoSun.Data.Daktela.API.Models
Imports ObneDor.Fw.Data

Namespace Daktela.API

    Public Class DaktelaApiClient

        Private ReadOnly Property ADE As AplikaciaDataEcosun
        Private ReadOnly Property httpClient As HttpClient
        Private ReadOnly Property baseAddress As String
        Private ReadOnly Property accessTokenPrefix As String = "?accessToken="
        Private ReadOnly Property accessToken As String
        ''' <summary>
        ''' Base name of the log file; PostActivity appends the activity type to it, so activities
        ''' get their own log files.
        ''' </summary>
        Public ReadOnly Property logFileNazov As String = "Daktela_log"
        Private Property myLogger As ILogger

        Private Sub New(ADE As AplikaciaDataEcosun, baseAddressInstance As String)
            Me.ADE = ADE
            Me.baseAddress = $"https://{baseAddressInstance}.daktela.com/api/v6/"
            Me.httpClient = New HttpClient With {
                                .BaseAddress = New Uri(Me.baseAddress)
            }
            ' Requests that run longer than 120 seconds fail, and the helpers' catch blocks turn
            ' that failure into Nothing.
            httpClient.Timeout = TimeSpan.FromSeconds(120)
            With httpClient.DefaultRequestHeaders
                .Accept.Clear()
                .Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
            End With
        End Sub

        Public Sub New(ADE As AplikaciaDataEcosun, baseAddressInstance As String, accessToken As String)
            Me.New(ADE, baseAddressInstance)
            Me.accessToken = accessToken
        End Sub

        Public Sub New(ADE As AplikaciaDataEcosun, baseAddressInstance As String, menoPouzivatela As String, hesloPouzivatela As String)
            Me.New(ADE, baseAddressInstance)
            ' This constructor makes a blocking network call, so building the object waits for the
            ' login round trip.
            Me.accessToken = ZiskajAccessTokenCezMenoAHeslo(menoPouzivatela, hesloPouzivatela)
        End Sub


        ''' <summary>
        ''' Blocking counterpart of ExecutePostRequest that waits on .Result. Only the login path
        ''' uses it, because a constructor cannot await. Any exception is logged and yields Nothing.
        ''' </summary>
        Private Function ExecutePostRequestSync(endpoint As String, requestBody As Object) As HttpResponseMessage
            Try

                LogRequest(endpoint, requestBody)
                Dim response As HttpResponseMessage = httpClient.PostAsJsonAsync(Of Object)(endpoint, requestBody).Result

                LogResponse(response)

                Return response

            Catch ex As Exception
                Log($"Error pri ExecutePostRequest. Endpoint: {endpoint}, Request: {requestBody}, Error: {ex.Message}")
                Return Nothing
            End Try
        End Function

        Private Function ZiskajAccessTokenCezMenoAHeslo(menoPouzivatela As String, hesloPouzivatela As String) As String
            Dim endpoint = "login.json"
            Dim loginRequest = New LoginRequest With {
                                               .username = menoPouzivatela,
                                               .password = hesloPouzivatela,
                                               .only_token = 1
            }
            ' Only when both values are empty does it skip the request and return this fixed
            ' string as the token. If just one is empty, the login request is still sent.
            If menoPouzivatela.IsEmpty AndAlso hesloPouzivatela.IsEmpty Then
                Log($"Chyba pri ZiskajAccessTokenCezMenoAHeslo: meno a heslo sú prázdne")
                Return "nie_je_vyplnene_meno_a_heslo"
            End If

            Dim response As HttpResponseMessage = ExecutePostRequestSync(endpoint, loginRequest)
            ' Blocks on the async parse, and Item2 is the deserialized LoginResponse, whose result
            ' field is stored as the access token.
            Return SpracujHttpResponse(Of LoginResponse)(response).Result.Item2.result
        End Function

        ''' <summary>
        ''' Every endpoint carries the token in its query string, so request, response and error
        ''' text passes through here and each occurrence of the token becomes ***. Null or empty
        ''' input, or a missing token, leaves the text unchanged.
        ''' </summary>
        Private Function SkryAccessToken(text As String) As String
            If String.IsNullOrEmpty(text) OrElse String.IsNullOrEmpty(Me.accessToken) Then Return text
            Return text.Replace(Me.accessToken, "***")
        End Function

        Private Sub Log(logText As String)
            Using myLogger = Logger.GetLogger(ADE, logFileNazov, False)
                myLogger.ReportInfo(SkryAccessToken(logText))
            End Using
        End Sub

        ''' <summary>
        ''' Writes the text exactly as given, without masking, to the named log file. The date/time
        ''' flag is forwarded to the logger.
        ''' </summary>
        Private Sub Log(logText As String, logFileNazov As String, vrataneDatumuACasu As Boolean)
            Using myLogger = Logger.GetLogger(ADE, logFileNazov, vrataneDatumuACasu, vrataneDatumuACasu, True)
                myLogger.ReportInfo(logText)
            End Using
        End Sub

        Private Sub LogRequest(endpoint As String, data As Object)
            ' A LoginRequest is logged as an empty string, so the user name and password never
            ' reach the log.
            Dim serializedData = If(TypeOf data Is LoginRequest, String.Empty, System.Text.Json.JsonSerializer.Serialize(data))
            Using myLogger = Logger.GetLogger(ADE, Me.logFileNazov, False)
                ' For a GET, data is String.Empty, which serializes to "", and TrimEnd strips
                ' those trailing quotes so the line ends with "data- ".
                myLogger.ReportInfo(SkryAccessToken($"request: endpoint- {endpoint} data- {serializedData}".TrimEnd("""")))
            End Using
        End Sub

        Private Sub LogResponse(response As Object)
            ' Serializes the HttpResponseMessage object itself, giving status and header metadata.
            ' The response body is not read at this point.
            Dim serializedResponse = JsonSerializer.Serialize(response)
            Using myLogger = Logger.GetLogger(ADE, Me.logFileNazov, False)
                myLogger.ReportInfo(SkryAccessToken($"Response: {serializedResponse}"))
            End Using
        End Sub

        Private Async Function ExecutePostRequest(endpoint As String, requestBody As Object) As Task(Of HttpResponseMessage)
            Try

                LogRequest(endpoint, requestBody)
                Dim response As HttpResponseMessage = Await httpClient.PostAsJsonAsync(Of Object)(endpoint, requestBody)

                LogResponse(response)

                Return response

            Catch ex As Exception
                Log($"Error pri ExecutePostRequest. Endpoint: {endpoint}, Request: {requestBody}, Error: {ex.Message}")
                Return Nothing
            End Try
        End Function

        Private Async Function ExecuteGetRequest(endpoint As String) As Task(Of HttpResponseMessage)
            Try
                LogRequest(endpoint, String.Empty)
                Dim response As HttpResponseMessage = Await httpClient.GetAsync(endpoint)
                LogResponse(response)

                Return response
            Catch ex As Exception
                Log($"Error pri ExecuteGetRequest. Endpoint: {endpoint}, Error: {ex.Message}")
                Return Nothing
            End Try
        End Function

        ''' <returns>T? - ak ocakavam navratovy typ, pouzijem "Of T", pre ostatnzch pouzijem "Of Object"</returns>
        Private Async Function SpracujHttpResponse(Of T)(response As HttpResponseMessage) As Task(Of (HttpStatusCode, T))

            '   https://www.daktela.com/docs/rest/rest-api

            Dim statusCode As HttpStatusCode = response.StatusCode

            Try

                ' If the body cannot be read as T, the catch keeps the real status code and
                ' returns Nothing for the body, so callers can still check the status.
                Dim objectData As T = Await response.Content.ReadFromJsonAsync(Of T)()
                Return (statusCode, objectData)

            Catch ex As Exception
                Log($"Error pri SpracujHttpResponse. Response: {response}, Typ: {GetType(T)}, Error: {ex.Message}")
                Return (statusCode, Nothing)
            End Try
        End Function

        'Tieto overovacie testy su prvotnom tuturiali https://www.daktela.com/docs/tutorials/first-steps-rest-api
        Public Async Function TestKomunikacie() As Task(Of Boolean)
            ' The connectivity test succeeds only on HTTP 200. The parsed body is ignored.
            Dim endpoint = $"users.json{Me.accessTokenPrefix}{Me.accessToken}"
            Dim response As HttpResponseMessage = Await ExecuteGetRequest(endpoint)
            Dim username As (httpStatusCode As HttpStatusCode, zoznam As Object) = Await SpracujHttpResponse(Of Object)(response)
            Return username.httpStatusCode = HttpStatusCode.OK
        End Function

        Public Async Function PostActivity(aktivita As ActivityRequestSMS) As Task(Of (Boolean, String))
            Dim endpoint = $"activities.json{Me.accessTokenPrefix}{Me.accessToken}"
            Dim response As HttpResponseMessage = Await ExecutePostRequest(endpoint, aktivita)
            Dim responseObject As (httpStatusCode As HttpStatusCode, response As ActivityResponse) = Await SpracujHttpResponse(Of ActivityResponse)(response)
            ' Creating an activity counts as success only on 201 Created; any other status,
            ' including 200, gives False.
            Dim isOK As Boolean = responseObject.httpStatusCode = HttpStatusCode.Created
            Dim msgLog As String = aktivita.ToString(isOK)

            ' With activity type "x", this logs to "Daktela_log_x". Line breaks are removed first,
            ' so each activity takes a single log line.
            Dim logFileNazov = Me.logFileNazov & "_" & aktivita.type
            Log(msgLog.Replace(vbCrLf, "").Replace(vbLf, ""), logFileNazov, False)
            Return (isOK, msgLog)
        End Function

    End Class

End Namespace
