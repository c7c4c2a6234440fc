Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports System.Net.Http.Json
Imports System.Text.Json
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Fenrevel.Calririo.API.Models

Namespace Calririo.API
    ''' <summary>
    ''' klient pre komunikaciu s calririo
    ''' </summary>
    Public Class CalririoAPIClient

        Private ReadOnly ade As AplikaciaDataEcosun
        Private ReadOnly haveApiCredentials As Boolean
        Private ReadOnly useDemo As Boolean
        Private myLogger As ILogger
        Private ReadOnly httpClient As HttpClient

        ''' <summary>
        ''' These options apply only to request bodies. Null properties are left out and names are
        ''' sent in camelCase. The log methods use their own options, so a logged request can show
        ''' different names and extra nulls compared with the JSON that was sent.
        ''' </summary>
        Private Shared ReadOnly jsonOptions As JsonSerializerOptions = New JsonSerializerOptions() With {
              .DefaultIgnoreCondition = Serialization.JsonIgnoreCondition.WhenWritingNull,
              .PropertyNamingPolicy = JsonNamingPolicy.CamelCase
            }

        Public Sub New(XCalririoApiKey As String, ade As AplikaciaDataEcosun)
            Me.ade = ade
            haveApiCredentials = Not String.IsNullOrEmpty(XCalririoApiKey)
            ' This setting picks the endpoint and also feeds CanExecuteDemo.
            useDemo = ade.Nastavenia.GlobalOasis.CalririoUseDemoUrl
            httpClient = New HttpClient() With {
            .BaseAddress = New Uri(If(useDemo,
                                      "https://private-anon-992e32a79d-calririo.apiary-proxy.com/v1/",
                                      "https://api.calririo.sk/v1/"))}
            With httpClient.DefaultRequestHeaders
                .Accept.Clear()
                .Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
                .Add($"x-calririo-apikey", $"{XCalririoApiKey}")
            End With
        End Sub

        Public Sub New(XCalririoApiKey As String, ade As AplikaciaDataEcosun, useDemo As Boolean)
            Me.ade = ade
            haveApiCredentials = Not String.IsNullOrEmpty(XCalririoApiKey)
            httpClient = New HttpClient() With {
            .BaseAddress = New Uri(If(useDemo,
                                      "https://private-anon-992e32a79d-calririo.apiary-proxy.com/v1/",
                                      "https://api.calririo.sk/v1/"))}
            With httpClient.DefaultRequestHeaders
                .Accept.Clear()
                .Accept.Add(New MediaTypeWithQualityHeaderValue("application/json"))
                .Add($"x-calririo-apikey", $"{XCalririoApiKey}")
            End With
        End Sub

        ''' <summary>
        ''' Ci vieme spustit spojenie na web slube CALRIRIO
        ''' </summary>
        Public ReadOnly Property CanExecute As Boolean
            Get
                ' With the demo endpoint in developer mode, this is true even when the API key is
                ' empty.
                Return haveApiCredentials OrElse CanExecuteDemo
            End Get
        End Property

        ''' <summary>
        ''' Ci vieme spustit DEMO spojenie na web slube CALRIRIO
        ''' </summary>
        Public ReadOnly Property CanExecuteDemo As Boolean
            Get
                ' The demo connection counts only in developer mode, even when the demo URL is
                ' configured.
                Return Systemove.VyvojarskyMod AndAlso useDemo
            End Get
        End Property

        ''' <summary>
        ''' Ziskanie zoznamu dostupnych kuriprov
        ''' </summary>
        ''' <returns></returns>
        Public Function GetListOfConfigurations() As Task(Of DataResult(Of List(Of CalririoConfiguration)))
            Return ExecuteGet(Of List(Of CalririoConfiguration))("configurations/couriers")
        End Function

        ''' <summary>
        ''' Ziskanie trackovacieho statusu pre danu spravu
        ''' </summary>
        ''' <param name="Id">ID calririo objedbnavky</param>
        ''' <returns></returns>
        Public Function GetTracking(Id As String) As Task(Of DataResult(Of CalririoTrackingData))
            Return ExecuteGet(Of CalririoTrackingData)($"shipping-orders/{Id}")
        End Function

        ''' <summary>
        ''' Nacitanie stavu trackovania podla daneho vstupu
        ''' </summary>
        ''' <param name="createdFrom">Filtering by Created At. Only orders created since (incl.) given value will be returned. Both createdFrom and createdTo will be filtered by UTC dates</param>
        ''' <param name="createdTo">Filtering by Created At. Only orders created before (incl.) given value will be returned. Both createdFrom and createdTo will be filtered by UTC dates</param>
        ''' <param name="referenceNumbers">Filtering by Reference Number. If specified will return only orders containing orders with given reference numbers. Multiple values are supported</param>
        ''' <param name="ids">Filtering by Id. If specified will return only orders containing orders with given Ids. Multiple values are supported</param>
        ''' <param name="shippingNumbers">Filtering by Parcel Tracking Number. If specified will return only orders containing orders with given Parcel Tracking Numbers. Multiple values are supported</param>
        ''' <param name="status">Filtering by Status. If specified will return only orders containing orders with given Statusees. Multiple values are supported</param>
        ''' <param name="courier">Filtering by Courier.</param>
        ''' <param name="courierProfile">Filtering by Courier Profile. If specified will return only orders containing orders with given Courier Profiles. Multiple values are supported</param>
        ''' <param name="page">Pagination: Page Number. Note: maxiumum pageSize * page results is 9999</param>
        ''' <param name="pageSize">Pagination: Page Size (Min 1, max 100)</param>
        ''' <returns></returns>
        Public Function GetTrackingToOrders(createdFrom As Date, createdTo As Date, referenceNumbers() As String,
                                            ids() As String, shippingNumbers() As String, status() As String,
                                            courier As String, courierProfile() As String, page As Decimal,
                                            pageSize As Decimal) _
                                            As Task(Of DataResult(Of CalririoTrackingData))
            Return ExecuteGet(Of CalririoTrackingData) _
              ($"shipping-orders/shipping-orders?createdFrom={createdFrom}&createdTo={createdTo}&referenceNumbers=" &
            $"{referenceNumbers}&ids={ids}&shippingNumbers={shippingNumbers}&status={status}&courier={courier}" &
            $"&courierProfile={courierProfile}&page={page}&pageSize={pageSize}")
        End Function

#Region "Log"
        Private Sub LogData(apiData As String, dataOf As String)
            Using log As IFileLogger = Logger.GetLogger(ade, "Calririo_API_DATA_FROM_")
                log.ReportInfo(apiData)
            End Using
        End Sub

        Private Sub LogRequestData(requestUri As String, data As Object)
            Dim opt = New JsonSerializerOptions() With {
                 .Encoder = Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping
            }
            ' Default naming is used here, so properties appear with their declared names and null
            ' values are included.
            Dim jsonString = JsonSerializer.Serialize(data, opt)
            Using log As IFileLogger = Logger.GetLogger(ade, "Calririo_API_DATA_FROM_")
                log.ReportInfo($"request: {requestUri}{jsonString}")
            End Using
        End Sub

        Private Sub LogResponseData(response As Object)
            Dim opt = New JsonSerializerOptions() With {
                 .Encoder = Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping
            }
            Dim jsonString = JsonSerializer.Serialize(response, opt)
            Using log As IFileLogger = Logger.GetLogger(ade, "Calririo_API_DATA_FROM_")
                log.ReportInfo($"Response: {jsonString}")
            End Using
        End Sub

#End Region

#Region "Validate"
        Public Async Function ValidateOrder(
                                courier_id As String,
                                profile As String,
                                order As CalririoShipmentData) _
                                As Task(Of DataResult(Of CalririoOrdersApiResponse))

            ' The order is validated first and posted only when validation passes. If validation
            ' fails, its errors are returned and no shipping order is created.
            Dim validationResult = Await ExecuteValidate(
                $"validation/{courier_id}?profile={profile}",
                order)

            If validationResult.HaveData Then
                ' This uses the same courier and profile as the validation call, so the created
                ' order matches what was validated.
                Dim result = Await ExecutePost(Of CalririoShipmentData, CalririoPostErrorData, CalririoOrdersApiResponse) _
                (
                    $"shipping-orders/{courier_id}?profile={profile}",
                    order
                )

                If result.HaveData Then
                    Return DataResult(Of CalririoOrdersApiResponse).Create(result.Data)
                Else
                    Return DataResult(Of CalririoOrdersApiResponse) _
                      .CreateWithErrorMessage(result.ErrorMessage)
                End If

            Else
                Return DataResult(Of CalririoOrdersApiResponse) _
                  .CreateWithErrorMessage(validationResult.ErrorMessage)
            End If
        End Function

        ''' <summary>
        ''' Odoslanie daneho objektu na vytvorenie novych zasielok
        ''' </summary>
        ''' <param name="courier_id">ID kuriera</param>
        ''' <param name="profile">kurierske profily</param>
        ''' <param name="order">objekt na odoslanie</param>
        ''' <returns></returns>
        Public Async Function PostOrder(
                          courier_id As String,
                          profile As String,
                          order As CalririoShipmentData) _
                          As Task(Of DataResult(Of CalririoOrdersApiResponse))

            Dim result = Await ExecutePost(Of CalririoShipmentData, CalririoPostErrorData, CalririoOrdersApiResponse) _
              (
                $"shipping-orders/{courier_id}?profile={profile}",
                order
              )
            If result.HaveData Then
                Return DataResult(Of CalririoOrdersApiResponse).Create(result.Data)
            Else
                Return DataResult(Of CalririoOrdersApiResponse).CreateWithErrorMessage(result.ErrorMessage)
            End If
        End Function

#End Region

#Region "Remove"
        ''' <summary>
        ''' Vymazanie danej objednavky
        ''' </summary>
        ''' <param name="Ids">Filtering by Id. If specified will return only orders containing orders with given Ids. Multiple values are supported</param>
        ''' <returns></returns>
        Public Async Function RemoveOrders(Ids() As String) As Task(Of DataResult(Of Boolean))
            ' Ids are passed only for the request log. DeleteAsync sends no body.
            Dim result = Await ExecuteRemoveOrder(Of String())(
                           $"shipping-orders/{Ids}",
                           Ids)

            If result.HaveData Then
                Return DataResult(Of Boolean).Create(result.Data)
            Else
                Return DataResult(Of Boolean).CreateWithErrorMessage(result.ErrorMessage)
            End If
        End Function
#End Region

#Region "Print Labels"
        ''' <summary>
        ''' Odoslanie dat pre ziskanie labelov
        ''' </summary>
        ''' <param name="courier_id">kuriersku sluzbu</param>
        ''' <param name="profile">profil kurierskej sluzby</param>
        ''' <returns></returns>
        Public Async Function PostLabels(courier_id As String,
                                   profile As String,
                                   label As CalririoLabelsData) _
                              As Task(Of DataResult(Of Byte()))

            Return Await ExecutePostLabel(
                $"shipping-labels/{courier_id}?profile={profile}",
                label)
        End Function

#End Region

#Region "Execute"
        Private Async Function ExecuteGet(Of T)(requestUri As String) As Task(Of DataResult(Of T))
            Try
                ' The full URI is built only for the log; the request itself uses the relative
                ' path against BaseAddress.
                Dim fullUri As String = If(httpClient.BaseAddress Is Nothing, requestUri,
               New Uri(httpClient.BaseAddress, requestUri).ToString())
                LogData(fullUri, "request")
                ' GetFromJsonAsync throws on a non-success status code. The catch turns that into
                ' an error result carrying the exception message.
                Dim result = Await httpClient.GetFromJsonAsync(Of T)(requestUri)

                ' This logs the deserialized object serialized again, not the raw response text.
                LogResponseData(result)

                Return DataResult(Of T).Create(result)
            Catch ex As Exception
                ' Exceptions never reach the caller. Every failure comes back as a DataResult with
                ' an error message.
                GlobalDataError.WriteErrorLog(ex, ade)
                Return DataResult(Of T).CreateWithErrorMessage(ex.Message)
            End Try
        End Function

        Private Async Function ExecuteRemoveOrder(Of R)(requestUri As String, data As R) As Task(Of DataResult(Of Boolean))
            Try
                LogRequestData(requestUri, data)
                Dim response = Await httpClient.DeleteAsync(requestUri)

                Dim txt = Await response.Content.ReadAsStringAsync()

                LogResponseData(txt)

                ' The status code is not checked here. The result is True when the response body
                ' is non-empty and False for an empty body.
                Return DataResult(Of Boolean).Create(txt.Length > 0)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ade)
                Return DataResult(Of Boolean).CreateWithErrorMessage(ex.Message)
            End Try
        End Function

        Private Async Function ExecutePostLabel(Of R)(requestUri As String,
                                                data As R) As Task(Of DataResult(Of Byte()))
            Try
                LogRequestData(requestUri, data)
                Dim response = Await httpClient.PostAsJsonAsync(requestUri, data,
                    jsonOptions)

                ' The body is returned as raw bytes whatever the status code.
                Dim bytes = Await response.Content.ReadAsByteArrayAsync()

                ' System.Text.Json writes a byte array as a base64 string, so the log holds the
                ' label in base64 form.
                LogResponseData(bytes)

                Return DataResult(Of Byte()).Create(bytes)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ade)
                Return DataResult(Of Byte()).CreateWithErrorMessage(ex.Message)
            End Try
        End Function

        Private Async Function ExecuteValidate(Of R)(requestUri As String, data As R) As Task(Of DataResult(Of CalririoPostErrorData))
            Try
                LogRequestData(requestUri, data)

                ' Validation is sent with the vendor media type
                ' "application/cham.shipping-order+json", not the plain application/json that
                ' PostAsJsonAsync uses. The body still uses the shared camelCase options.
                Dim content = New StringContent(JsonSerializer.Serialize(data, jsonOptions),
                        Encoding.UTF8, "application/cham.shipping-order+json")
                Dim response = Await httpClient.PostAsync(requestUri, content)

                ' The body is read whatever the status code, because validation problems come back
                ' as error data in the body.
                Dim result = Await response.Content.ReadFromJsonAsync(Of CalririoPostErrorData)()

                LogResponseData(result)

                ' Only a status of "OK" counts as a passed validation. Any other value returns the
                ' collected errors.
                If result?.status = "OK" Then
                    Return DataResult(Of CalririoPostErrorData).Create(result)
                Else
                    Return DataResult(Of CalririoPostErrorData) _
                      .CreateWithErrorMessage(result.GetAllErrors)
                End If
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ade)
                Return DataResult(Of CalririoPostErrorData).CreateWithErrorMessage(ex.Message)
            End Try
        End Function

        Private Async Function ExecutePost(Of R, E As CalririoIErrorDescription, PR As CalririoApiResponseBase(Of E))(requestUri As String, data As R) As Task(Of DataResult(Of PR))
            ' Declared outside the Try so the catch can add the raw response body to the error
            ' message, for example when deserialization fails after the body was read.
            Dim responseStr = String.Empty
            Try
                LogRequestData(requestUri, data)
                Dim response = Await httpClient.PostAsJsonAsync(requestUri, data, jsonOptions)

                ' The content is read twice, once as text and once as JSON. This works because
                ' HttpClient buffers the whole response by default. Switching to
                ' ResponseHeadersRead streaming would break the second read.
                responseStr = Await response.Content.ReadAsStringAsync()

                LogResponseData(responseStr)

                Dim result = Await response.Content.ReadFromJsonAsync(Of PR)()

                LogResponseData(result)

                ' Success is decided by the errors in the response body, not by the HTTP status
                ' code.
                If result.HaveErrors Then
                    Return DataResult(Of PR).CreateWithErrorMessage(result.GetAllErrors)
                Else
                    Return DataResult(Of PR).Create(result)
                End If
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ade)
                Return DataResult(Of PR).CreateWithErrorMessage($"{responseStr}; {ex.Message}")
            End Try
        End Function
#End Region

    End Class
End Namespace
