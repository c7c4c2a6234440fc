' Uses the Google Maps Distance Matrix API over HTTP to check that an API key works and to get the
' driving distance, time and fuel cost between two places. GoogleMapsVzdialenost keeps one key and
' one HttpClient, and every call shares them. Each async method builds a query URL, sends a GET
' request with its own timeout and parses the JSON with Newtonsoft. It then turns the status or
' any exception into a result object (VysledokOvereniaApi or VysledokTrasy) instead of throwing.
' The sync wrappers block on the async versions, and Option Compare Text makes every status
' comparison case-insensitive.
Option Compare Text

Imports System.Net.Http
Imports System.Threading
Imports Newtonsoft.Json.Linq

''' <summary>Výsledok overenia API kľúča.</summary>
Public Class VysledokOvereniaApi
    Public Property JeOk As Boolean

    Public Property Sprava As String
End Class

''' <summary>Výsledok výpočtu trasy.</summary>
Public Class VysledokTrasy
    ''' <summary>Vzdialenosť v metroch.</summary>
    Public Property Vzdialenost_m As Long

    ''' <summary>Vzdialenosť v kilometroch.</summary>
    Public Property Vzdialenost_km As Double

    ''' <summary>Odhadovaný čas v sekundách.</summary>
    Public Property Cas_s As Long

    ''' <summary>Odhadovaný čas ako text.</summary>
    Public Property Cas_Text As String

    ''' <summary>Odhadovaná cena paliva.</summary>
    Public Property CenaPaliva As Decimal

    ''' <summary>Odhadovaná spotreba v litroch.</summary>
    Public Property Spotreba_L As Decimal

    ''' <summary>Chybová hláška, ak request zlyhal.</summary>
    Public Property Chyba As String

    ''' <summary>True ak je výpočet úspešný.</summary>
    Public ReadOnly Property JeOk As Boolean
        Get
            ' Success depends only on Chyba, so setting any message marks a failure. The numeric
            ' fields stay zero in that case.
            Return String.IsNullOrEmpty(Chyba)
        End Get
    End Property
End Class

''' <summary>Parametre pre výpočet ceny paliva.</summary>
Public Class ParametrePaliva
    ''' <summary>Spotreba v l/100km (default 7.5).</summary>
    Public Property Spotreba As Decimal = 7.5D

    ''' <summary>Cena paliva za liter v EUR (default 1.65).</summary>
    Public Property CenaZaLiter As Decimal = 1.65D
End Class

''' <summary>
''' Helper pre výpočet vzdialeností a trás pomocou Google Maps Distance Matrix API.
''' </summary>
Public Class GoogleMapsVzdialenost
    Implements IDisposable

    ''' <summary>
    ''' Both requests add their query string to this endpoint, and each one puts the key into the
    ''' URL in plain form.
    ''' </summary>
    Private Const BaseUrl As String = "https://maps.googleapis.com/maps/api/distancematrix/json"
    Private ReadOnly _apiKluc As String
    Private ReadOnly _httpClient As HttpClient

    ''' <param name="apiKluc">
    ''' Google Maps API kľúč.
    ''' </param>
    Public Sub New(apiKluc As String, Optional timeoutSekund As Integer = 15)
        ' The key is checked only here. Null, empty and whitespace-only keys are rejected before
        ' any request is sent.
        If String.IsNullOrWhiteSpace(apiKluc) Then Throw New ArgumentException("API kľúč nesmie byť prázdny.", NameOf(apiKluc))
        _apiKluc = apiKluc
        ' This client-wide timeout runs alongside the per-call token, and whichever is shorter
        ' cancels first. Both raise an OperationCanceledException, so both end in the same timeout
        ' message.
        _httpClient = New HttpClient() With {.Timeout = TimeSpan.FromSeconds(timeoutSekund)}
    End Sub

#Region "Overenie API kľúča"

    Public Function OverApiKluc(Optional timeoutSekund As Integer = 15) As VysledokOvereniaApi
        ' Task.Run starts the async method on the thread pool, so blocking here cannot deadlock
        ' against a captured synchronization context. The async method catches all of its
        ' exceptions, so this call returns a result instead of throwing.
        Return Task.Run(Function() OverApiKlucAsync(timeoutSekund)).GetAwaiter().GetResult()
    End Function

    Public Async Function OverApiKlucAsync(Optional timeoutSekund As Integer = 15) As Task(Of VysledokOvereniaApi)
        Dim vysledok As New VysledokOvereniaApi()
        Using cts = New CancellationTokenSource(TimeSpan.FromSeconds(timeoutSekund))
            Try
                ' Minimálny testovací request — jeden riadok, jedna destinácia
                Dim url = $"{BaseUrl}?origins=Zilina&destinations=Bratislava" &
                          $"&mode=driving&key={_apiKluc}"
                ' The token limits only the sending of the request and the receiving of the
                ' response.
                Dim response = Await _httpClient.GetAsync(url, cts.Token)
                ' A non-2xx HTTP status throws HttpRequestException, which is reported as a
                ' network error.
                response.EnsureSuccessStatusCode()
                Dim json = Await response.Content.ReadAsStringAsync()
                Dim data = JObject.Parse(json)
                ' If the status field is missing, status is Nothing, which falls through to Case
                ' Else with an empty status in the message.
                Dim status = data("status")?.ToString()

                Select Case status
                    ' ZERO_RESULTS still counts as valid, because Google accepted the key even
                    ' though it found no route.
                    Case "OK", "ZERO_RESULTS"
                        vysledok.JeOk = True
                        vysledok.Sprava = "API kľúč je platný a Distance Matrix API je povolená."
                    Case "REQUEST_DENIED"
                        vysledok.JeOk = False
                        vysledok.Sprava = $"Prístup zamietnutý – API nie je povolená pre tento kľúč. {data("error_message")?.ToString()}"
                    Case "INVALID_REQUEST"
                        vysledok.JeOk = False
                        vysledok.Sprava = "Neplatná požiadavka – skontroluj parametre."
                    Case "OVER_DAILY_LIMIT", "OVER_QUERY_LIMIT"
                        vysledok.JeOk = False
                        vysledok.Sprava = "Prekročený limit requestov."
                    Case Else
                        vysledok.JeOk = False
                        vysledok.Sprava = $"Neznámy status: {status}"
                End Select

            Catch ex As OperationCanceledException
                ' Catches are ordered from the most specific to the most general. A later general
                ' catch would otherwise swallow these cases.
                vysledok.JeOk = False
                vysledok.Sprava = "Časový limit vypršal – Google služba nedostupná."
            Catch ex As HttpRequestException
                vysledok.JeOk = False
                vysledok.Sprava = $"Chyba siete: {ex.Message}"
            Catch ex As Exception
                vysledok.JeOk = False
                vysledok.Sprava = $"Neočakávaná chyba: {ex.Message}"
            End Try
        End Using

        Return vysledok
    End Function

#End Region

#Region "Výpočet trasy"

    Public Function VypocitajTrasu(odkial As String, kam As String,
                                   Optional palivo As ParametrePaliva = Nothing,
                                   Optional timeoutSekund As Integer = 15) As VysledokTrasy
        Return Task.Run(Function() VypocitajTrasuAsync(odkial, kam, palivo, timeoutSekund)).GetAwaiter().GetResult()
    End Function

    Public Async Function VypocitajTrasuAsync(odkial As String, kam As String,
                                              Optional palivo As ParametrePaliva = Nothing,
                                              Optional timeoutSekund As Integer = 15) As Task(Of VysledokTrasy)
        Dim vysledok As New VysledokTrasy()
        ' Without parameters, the defaults of 7.5 l/100km and 1.65 EUR per litre apply.
        If palivo Is Nothing Then palivo = New ParametrePaliva()

        Using cts = New CancellationTokenSource(TimeSpan.FromSeconds(timeoutSekund))
            Try
                ' Escaping handles spaces and diacritics in place names. A null argument makes
                ' EscapeDataString throw, which ends in the generic "Neočakávaná chyba" message.
                Dim url = $"{BaseUrl}?origins={Uri.EscapeDataString(odkial)}" &
                          $"&destinations={Uri.EscapeDataString(kam)}" &
                          "&mode=driving&language=sk" &
                          $"&key={_apiKluc}"

                Dim response = Await _httpClient.GetAsync(url, cts.Token)
                response.EnsureSuccessStatusCode()

                Dim json = Await response.Content.ReadAsStringAsync()
                Dim data = JObject.Parse(json)

                Dim status = data("status")?.ToString()
                ' The top-level status covers the whole request, while each element has its own
                ' status checked below.
                If status <> "OK" Then
                    vysledok.Chyba = $"Google API chyba: {status} – {data("error_message")?.ToString()}"
                    Return vysledok
                End If

                ' Only the first row and element are read, matching the single origin and
                ' destination sent. Empty arrays make the indexing throw, which the general catch
                ' handles.
                Dim element = data("rows")(0)("elements")(0)
                Dim elementStatus = element("status")?.ToString()
                If elementStatus <> "OK" Then
                    vysledok.Chyba = $"Trasa nenájdená: {elementStatus}"
                    Return vysledok
                End If

                vysledok.Vzdialenost_m = element("distance")("value").Value(Of Long)()
                ' For example, 201345 m becomes 201.345 km, which rounds to 201.3 km.
                vysledok.Vzdialenost_km = Math.Round(vysledok.Vzdialenost_m / 1000.0, 1)
                vysledok.Cas_s = element("duration")("value").Value(Of Long)()
                vysledok.Cas_Text = element("duration")("text")?.ToString()

                ' Fuel is computed from the already rounded kilometres. For example, 201.3 × 7.5 /
                ' 100 = 15.0975, which rounds to 15.10 L.
                vysledok.Spotreba_L = Math.Round((CDec(vysledok.Vzdialenost_km) * palivo.Spotreba) / 100D, 2)
                ' The cost uses the rounded litres. Decimal Math.Round rounds a midpoint to the
                ' even digit, so 15.10 × 1.65 = 24.915 becomes 24.92.
                vysledok.CenaPaliva = Math.Round(vysledok.Spotreba_L * palivo.CenaZaLiter, 2)

            Catch ex As OperationCanceledException
                vysledok.Chyba = "Časový limit vypršal – Google služba nedostupná."
            Catch ex As HttpRequestException
                vysledok.Chyba = $"Chyba siete: {ex.Message}"
            Catch ex As Exception
                vysledok.Chyba = $"Neočakávaná chyba: {ex.Message}"
            End Try
        End Using

        ' Every path returns the object. On failure only Chyba is set, because the early returns
        ' and catches skip the numeric fields.
        Return vysledok
    End Function

#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Once disposed, the shared client cannot send requests, so later calls come back as
        ' unexpected-error results.
        _httpClient?.Dispose()
    End Sub

End Class
