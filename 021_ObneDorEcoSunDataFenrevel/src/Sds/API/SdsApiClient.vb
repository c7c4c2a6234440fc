' Wraps a shipping transport REST API that returns country and currency lists, shipment tracking
' and label files, and accepts new shipment orders. Every public call goes through one of three
' private helpers that send the request on a single shared HttpClient, write the request and
' response to an "SDS_" text log, and turn any exception into an error DataResult instead of
' throwing. The constructor fixes the base address and the Basic authorization header once, so
' later calls pass only relative paths. CanExecute reports whether credentials were supplied; the
' client is built and sends the header either way.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Net.Http.Json
Imports System.Text
Imports System.Text.Encodings.Web
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports ObneDor.EcoSun.Data.Fenrevel.Sds.API.Models
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Sds.API

    Public Class SdsApiClient

        Private ReadOnly ade As AplikaciaDataEcosun
        Private ReadOnly haveApiCredentials As Boolean
        Private ReadOnly logFolder As String
        Private ReadOnly httpClient As HttpClient

        Public Sub New(username As String, password As String, ade As AplikaciaDataEcosun)

            Me.ade = ade

            ' Non-short-circuit And, but both sides are plain checks; the flag is True only when
            ' both values are non-empty, e.g. username "a" with password "" gives False.
            haveApiCredentials = Not String.IsNullOrEmpty(username) And Not String.IsNullOrEmpty(password)
            logFolder = ade.Cesty.LogDir


            ' The trailing slash on the base address matters: a relative path such as
            ' "List/Countries" is appended after "json/" instead of replacing the last segment.
            httpClient = New HttpClient With {.BaseAddress = New Uri("https://sdstransportapi.dodejto.eu/api/v1/json/")}
            With httpClient.DefaultRequestHeaders
                .Accept.Clear()
                .Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
                ' Basic authentication: the text "username:password" is encoded to bytes with the
                ' platform default encoding, then Base64-encoded into the header value.
                Dim base64Credentials As String = Convert.ToBase64String(Encoding.Default.GetBytes(String.Format("{0}:{1}", username, password)))
                .Add("Authorization", String.Format("Basic {0}", base64Credentials))
            End With

        End Sub

        Public ReadOnly Property CanExecute As Boolean
            Get
                Return haveApiCredentials
            End Get
        End Property

        Public Function GetCountries() As Task(Of DataResult(Of List(Of CountryData)))
            Return ExecuteGetApiResponse(Of List(Of CountryData))("List/Countries")
        End Function

        Public Function GetCurrencies() As Task(Of DataResult(Of List(Of CurrencyData)))
            Return ExecuteGetApiResponse(Of List(Of CurrencyData))("List/Currencies")
        End Function

        ''' <summary>
        ''' Reads the body straight into TrackingData rather than the GetApiResponse envelope, so
        ''' success here depends only on the request and deserialization not throwing.
        ''' </summary>
        Public Function GetTracking(transactionNum As ULong) As Task(Of DataResult(Of TrackingData))
            Return ExecuteGet(Of TrackingData)(String.Format("Tracking/{0}", transactionNum))
        End Function

        ''' <summary>
        ''' A new file logger is opened and disposed for each entry, so every message is written
        ''' independently.
        ''' </summary>
        Private Sub LogData(apiData As String)

            Using apiLogger As IFileLogger = Logger.GetLogger(ade, "SDS_", False, True, True, "txt", "")

                apiLogger.ReportInfo(apiData)

            End Using

        End Sub

        Private Sub LogRequestData(requestUri As String, data As Object)

            ' Serialized with default options, not jsonOptions, so the logged text can differ from
            ' the camelCase, null-omitting body actually sent.
            Dim jsonDataString As String = JsonSerializer.Serialize(data)

            Using apiLogger As IFileLogger = Logger.GetLogger(ade, "SDS_", False, True, True, "txt", "")

                apiLogger.ReportInfo(String.Format("request: URL: {0} DATA: {1}", requestUri, jsonDataString))

            End Using

        End Sub

        Private Sub LogResponseData(response As Object)

            Dim jsonDataString As String = JsonSerializer.Serialize(response)

            Using apiLogger As IFileLogger = Logger.GetLogger(ade, "SDS_", False, True, True, "txt", "")

                apiLogger.ReportInfo(String.Format("response: {0}", jsonDataString))

            End Using

        End Sub

        Public Async Function GetLabels(transactionNum As ULong) As Task(Of DataResult(Of Byte()))

            Dim labelsResponse As DataResult(Of LabelsData) = Await ExecuteGet(Of LabelsData)(String.Format("Labels/{0}", transactionNum))

            If labelsResponse.HaveData Then
                ' The API delivers the label file as a Base64 string in Result. This decode runs
                ' outside the helper's Try, so malformed or missing data surfaces as an exception
                ' from the returned task.
                Return DataResult(Of Byte()).Create(Convert.FromBase64String(labelsResponse.Data.Result))
            Else
                Return DataResult(Of Byte()).CreateWithErrorMessage(labelsResponse.ErrorMessage)
            End If

        End Function

        Public Async Function PostOrder(order As ShipmentOrderData) As Task(Of DataResult(Of IOrderData))

            Dim postOrderApiResponse As DataResult(Of OrderApiResponse) = Await ExecutePost(Of ShipmentOrderData, PostErrorData, OrderApiResponse)("Order", order)

            If postOrderApiResponse.HaveData Then
                ' The order response is returned through its IOrderData interface; errors are
                ' already flattened into one message by ExecutePost.
                Return DataResult(Of IOrderData).Create(postOrderApiResponse.Data)
            Else
                Return DataResult(Of IOrderData).CreateWithErrorMessage(postOrderApiResponse.ErrorMessage)
            End If

        End Function

        Private Async Function ExecuteGetApiResponse(Of T)(requestUri As String) As Task(Of DataResult(Of T))

            Try

                LogData("GET " & requestUri)

                ' GetFromJsonAsync throws on a non-success status code, which lands in the Catch
                ' and becomes the exception message.
                Dim api As GetApiResponse(Of T, ErrorData) = Await httpClient.GetFromJsonAsync(Of GetApiResponse(Of T, ErrorData))(requestUri)
                LogResponseData(api)

                If api.HaveData Then
                    Return DataResult(Of T).Create(api.Data)
                Else
                    ' When the envelope carries no data, its Title is used as the error text.
                    Return DataResult(Of T).CreateWithErrorMessage(api.Title)
                End If

            Catch ex As Exception

                GlobalDataError.WriteErrorLog(ex, ade)

                LogData("ERROR - " & ex.Message)

                Return DataResult(Of T).CreateWithErrorMessage(ex.Message)

            End Try

        End Function

        Private Async Function ExecuteGet(Of T)(requestUri As String) As Task(Of DataResult(Of T))

            Try

                LogData("GET " & requestUri)

                Dim api As T = Await httpClient.GetFromJsonAsync(Of T)(requestUri)
                LogResponseData(api)

                Return DataResult(Of T).Create(api)

            Catch ex As Exception

                GlobalDataError.WriteErrorLog(ex, ade)

                LogData("ERROR - " & ex.Message)

                Return DataResult(Of T).CreateWithErrorMessage(ex.Message)

            End Try

        End Function

        ''' <summary>
        ''' PR must derive from ApiResponseBase(Of E), which supplies HaveErrors and GetAllErrors
        ''' used below.
        ''' </summary>
        Private Async Function ExecutePost(Of R, E As IErrorDescription, PR As ApiResponseBase(Of E))(requestUri As String, data As R) As Task(Of DataResult(Of PR))

            Try

                LogRequestData(requestUri, data)

                Dim apiPostResponse As HttpResponseMessage = Await httpClient.PostAsJsonAsync(Of R)(requestUri, data, jsonOptions)

                ' The status code is never checked; the body is parsed into PR whatever the
                ' status, and HaveErrors alone decides failure.
                Dim response As PR = Await apiPostResponse.Content.ReadFromJsonAsync(Of PR)()
                LogResponseData(response)

                If response.HaveErrors Then

                    ' klasicka chyba na zadanej url
                    Return DataResult(Of PR).CreateWithErrorMessage(response.GetAllErrors())

                Else

                    ' OK
                    Return DataResult(Of PR).Create(response)

                End If


            Catch ex As Exception

                ' Errors go to both the global error log and the SDS log, and are not rethrown.
                GlobalDataError.WriteErrorLog(ex, ade)

                LogData("ERROR - " & ex.Message)

                Return DataResult(Of PR).CreateWithErrorMessage(ex.Message)

            End Try

        End Function

        ''' <summary>
        ''' Shared by all instances and used only for POST bodies: property names go out in
        ''' camelCase and null properties are omitted.
        ''' </summary>
        Private Shared ReadOnly jsonOptions As JsonSerializerOptions = New JsonSerializerOptions() With {
        .DefaultIgnoreCondition = JsonIgnoreCondition.WhenWritingNull,
        .PropertyNamingPolicy = JsonNamingPolicy.CamelCase
        }

    End Class

End Namespace
