' Downloads orders for a date range from an HTTP API page by page, retrying the whole run on
' failure. StiahniVsetkyObjednavkyAsync drives up to five attempts, and each attempt calls
' StiahniObjednavkyAsync, which walks the pages through GenerateUrl. The HeliosDownloadResult it
' returns carries a NextPageOffset that tells the next attempt where to resume. Orders from every
' attempt, failed ones included, are gathered into one list, and each step is written to a text
' log through LogZapisInfo.
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Text
Imports System.Web

Public Class HeliosAPIClient
    Implements IHeliosAPIClient

    Private ReadOnly _ade As AplikaciaDataEcosun
    Private ReadOnly _baseUrl As String
    Private ReadOnly _apiKey As String
    ''' <summary>
    ''' Serves both as the page size requested and as the test for the last page: a page with fewer
    ''' orders than this ends the paging.
    ''' </summary>
    Private ReadOnly _pageSize As Integer = 1000
    Private Const LoggerFileName As String = "HeliosAPI"
    Sub New(baseUrl As String, apiKey As String, ADE As AplikaciaDataEcosun, Optional inLog As Boolean = False)
        _ade = ADE
        _baseUrl = baseUrl
        _apiKey = apiKey
    End Sub

    Public Function StiahniVsetkyObjednavky(datumOd As Date, datumDo As Date) As (Boolean, List(Of HeliosOrderResponse)) Implements IHeliosAPIClient.StiahniVsetkyObjednavky
        ' Blocks the calling thread until the async download finishes.
        Return AsyncHelper.RunSync(Function() StiahniVsetkyObjednavkyAsync(datumOd, datumDo))
    End Function

    Private Function GenerateUrl(currentOffset As Integer, datumOd As Date, datumDo As Date) As String
        Dim path As String = "GetSetV2"
        Dim baseApiUri As New Uri(_baseUrl)
        Dim fullApiUri As New Uri(baseApiUri, path)
        Dim urlBuilder As New UriBuilder(fullApiUri)
        ' Starts from an empty parsed collection because its ToString URL-encodes the names and
        ' values into a query string.
        Dim query = System.Web.HttpUtility.ParseQueryString(String.Empty)
        query("typ") = "1"
        query("objname") = "orders"
        query("pagesize") = _pageSize.ToString()
        query("pageoffset") = currentOffset.ToString()
        ' Only the date part is sent, so any time of day in the arguments is dropped.
        query("fdatod") = datumOd.ToString("yyyy-MM-dd")
        query("fdatdo") = datumDo.ToString("yyyy-MM-dd")
        urlBuilder.Query = query.ToString()
        Return urlBuilder.ToString()
    End Function

    Private Sub LogZapisInfo(text As String)
        ' A logger is opened and disposed for every message.
        Using log As ObneDor.Fw.Data.IFileLogger = ObneDor.EcoSun.Data.Logger.GetLogger(_ade, LoggerFileName, False, True, True, "txt", "")
            log.ReportInfo(text)
        End Using
    End Sub

    Public Async Function StiahniVsetkyObjednavkyAsync(datumOd As Date, datumDo As Date) As Task(Of (Boolean, List(Of HeliosOrderResponse))) Implements IHeliosAPIClient.StiahniVsetkyObjednavkyAsync
        ' A reversed range returns a Nothing list rather than an empty one, so callers must check
        ' the flag before using the list.
        If datumOd > datumDo Then Return (False, Nothing)
        Dim currentOffset As Integer = 0
        Dim isSuccess As Boolean = False
        Dim maxPokusov As Integer = 5
        Dim pokus As Integer = 0
        Dim cakajMs As Integer = 3000
        Dim allOrders As New List(Of HeliosOrderResponse)
        Dim result As HeliosDownloadResult
        LogZapisInfo("Začiatok sťahovanie objednávok z API")
        Do
            result = Await StiahniObjednavkyAsync(currentOffset, datumOd, datumDo)
            ' Orders from a failed attempt are kept, and the next attempt resumes after them, so
            ' pages already stored are not requested again.
            If result.Orders.Count > 0 Then allOrders.AddRange(result.Orders)
            If result.IsSuccess Then
                isSuccess = True
                Exit Do
            End If
            pokus += 1
            ' Resumes at the first page not yet stored: if the pages at offsets 0 and 1000
            ' succeeded and 2000 failed, NextPageOffset is 2000.
            currentOffset = result.NextPageOffset
            If pokus < maxPokusov Then
                Await Task.Delay(cakajMs)
            Else
                ' Only an error status response sets HttpStatusCode; an exception leaves it empty,
                ' and that is how the two kinds of failure are told apart here.
                If result.HttpStatusCode.HasValue Then
                    LogZapisInfo($"Sťahovanie objednávok zlyhalo po dosiahnutí limitu pokusov. StatusCode: {result.HttpStatusCode } NextPageOffset: {result.NextPageOffset}")
                Else
                    LogZapisInfo($"Sťahovanie objednávok bolo prerušené sieťovou chybou. {result.NextPageOffset } ")
                End If
            End If
        Loop Until pokus >= maxPokusov OrElse isSuccess
        LogZapisInfo($"Koniec sťahovanie objednávok z API výsledok: {isSuccess}")
        Return (isSuccess, allOrders)
    End Function

    Private Async Function StiahniObjednavkyAsync(initOffset As Integer, datumOd As Date, datumDo As Date) As Task(Of HeliosDownloadResult)
        Dim result As New HeliosDownloadResult
        Dim currentOffset As Integer = initOffset
        Dim hasMoreData As Boolean = True
        ' Set at once so that a failure on the first page reports the starting offset rather than
        ' zero.
        result.NextPageOffset = currentOffset
        Using httpClient = New HttpClient()
            httpClient.DefaultRequestHeaders.Add("x-api-key", _apiKey)
            System.Net.ServicePointManager.ServerCertificateValidationCallback =
         New System.Net.Security.RemoteCertificateValidationCallback(
             Function(sender, certificate, chain, sslPolicyErrors)
                 ' Allow if SSL policy is good
                 If sslPolicyErrors = System.Net.Security.SslPolicyErrors.None Then Return True
                 Dim webRequest = TryCast(sender, System.Net.HttpWebRequest)
                 If webRequest IsNot Nothing AndAlso
                    webRequest.RequestUri.Host.Contains("orders-host.example") Then
                     Return True
                 End If
                 Return False
             End Function)

            Do While hasMoreData
                Dim apiUrl As String = GenerateUrl(currentOffset, datumOd, datumDo)
                Try
                    Dim jsonEmpty = New StringContent("", Encoding.UTF8, "application/json")
                    Dim response As HttpResponseMessage = Await httpClient.PostAsync(apiUrl, jsonEmpty)
                    Dim infoAboutPoint = System.Net.ServicePointManager.FindServicePoint(New System.Uri(_baseUrl))
                    If response.IsSuccessStatusCode Then
                        Dim jsonString As String = Await response.Content.ReadAsStringAsync()
                        Dim ordersData As HeliosOrdersData = JsonConvert.DeserializeObject(Of HeliosOrdersData)(jsonString)
                        If ordersData IsNot Nothing AndAlso ordersData.Orders IsNot Nothing AndAlso ordersData.Orders.Count > 0 Then
                            For Each order In ordersData.Orders
                                result.Orders.Add(order)
                            Next
                            ' The offset advances only after a page is stored, so the page that
                            ' fails is the one retried. With 2500 orders the pages at 0, 1000 and
                            ' 2000 return 1000, 1000 and 500, and the short page stops the loop
                            ' with NextPageOffset 3000.
                            currentOffset += _pageSize
                            result.NextPageOffset = currentOffset
                            If ordersData.Orders.Count < _pageSize Then
                                hasMoreData = False
                            End If
                        Else
                            ' A null or empty body ends paging as a success; with exactly 2000
                            ' orders, the third request at 2000 comes back empty and stops here.
                            hasMoreData = False
                        End If
                        LogZapisInfo($"URL: {apiUrl} statusCode {response.StatusCode}")
                        LogZapisInfo($"Vratil: { jsonString}")
                    Else
                        result.IsSuccess = False
                        result.HttpStatusCode = response.StatusCode
                        result.ErrorMessage = $"Server vrátil chybový kód: {response.StatusCode} ({response.ReasonPhrase})."
                        hasMoreData = False
                        LogZapisInfo($"Chyba URL: {apiUrl} statusCode {response.StatusCode} responPhrase ({ response.ReasonPhrase}) ")
                    End If
                Catch ex As Exception
                    result.IsSuccess = False
                    result.ErrorMessage = $"Chyba počas spracovania: {ex.Message}"
                    hasMoreData = False
                    LogZapisInfo($"Exception: { ex.Message}")
                End Try
            Loop
        End Using
        Return result
    End Function

End Class
