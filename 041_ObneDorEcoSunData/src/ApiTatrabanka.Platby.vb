Imports System.Net.Http
Imports System.Threading.Tasks
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

' Written from its callers (014 EditPrikaz.3: UhradSepaCezAPI, UhradSepaCezApiHromadne): the payment part of the
' Tatra banka PREMIUM API connector. The address and the program's client id/secret are the ones ApiTatrabanka
' already reads from the settings (DajAdresu, clientId, clientSecret); without an address no call is made.
Partial Public Class ApiTatrabanka

    ''' <summary>Answer of a payment initiation: the payment's id and state, its authorisation id and the links of the next steps.</summary>
    Public Class PaymentResponse
        <JsonProperty("paymentId")> Public Property PaymentId As String
        <JsonProperty("transactionStatus")> Public Property TransactionStatus As String
        <JsonProperty("authorisationId")> Public Property AuthorizationId As String
        <JsonProperty("_links")> Public Property _links As Dictionary(Of String, LinkInfo)
        ''' <summary>True for the batch (bulk) payment: the confirmation goes to the bulk endpoint.</summary>
        <JsonIgnore> Public Property Hromadna As Boolean
        ''' <summary>True for an instant payment.</summary>
        <JsonIgnore> Public Property Okamzita As Boolean
    End Class

    ''' <summary>One link of an answer (href).</summary>
    Public Class LinkInfo
        <JsonProperty("href")> Public Property Href As String
    End Class

    Private Shared Function DruhPlatby(okamzitaPlatba As Boolean) As String
        Return If(okamzitaPlatba, "instant-sepa-credit-transfers", "sepa-credit-transfers")
    End Function

    Private Shared Async Function PosliPlatbu(lNastavenia As tNastaveniaPuGlobal, accessToken As String, lAdresaCesta As String, lObsah As HttpContent, lLogger As ObneDor.Fw.Data.IFileLogger) As Task(Of String)
        Dim lAdresa As String = DajAdresu(lNastavenia)
        If lAdresa.Length = 0 Then
            lLogger?.ReportError("Adresa API Tatrabanky nie je nastavená.")
            Return Nothing
        End If
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Add("Authorization", $"Bearer {accessToken}")
            client.DefaultRequestHeaders.Add("X-Request-ID", Guid.NewGuid.ToString())
            Dim response As HttpResponseMessage = Await client.PostAsync($"{lAdresa}{lAdresaCesta}", lObsah)
            Dim lTelo As String = Await response.Content.ReadAsStringAsync()
            If Not response.IsSuccessStatusCode Then
                lLogger?.ReportError($"{lAdresaCesta}: {CInt(response.StatusCode)} {response.ReasonPhrase}: {lTelo}")
                Return Nothing
            End If
            lLogger?.ReportInfo($"{lAdresaCesta}: {lTelo}")
            Return lTelo
        End Using
    End Function

    ''' <summary>Initiates one SEPA payment (the JSON of the payment); Nothing when the bank refuses.</summary>
    Public Shared Async Function InicializujPlatbu(lNastavenia As tNastaveniaPuGlobal, accessToken As String, jsonContent As String, lLogger As ObneDor.Fw.Data.IFileLogger, hromadna As Boolean, okamzitaPlatba As Boolean) As Task(Of PaymentResponse)
        Try
            Dim lCesta As String = If(hromadna, "/v1/bulk-payments/", "/v1/payments/") & DruhPlatby(okamzitaPlatba)
            Dim lTelo As String = Await PosliPlatbu(lNastavenia, accessToken, lCesta, New StringContent(jsonContent, System.Text.Encoding.UTF8, "application/json"), lLogger)
            If lTelo Is Nothing Then Return Nothing
            Dim lOdpoved As PaymentResponse = JsonConvert.DeserializeObject(Of PaymentResponse)(lTelo)
            lOdpoved.Hromadna = hromadna
            lOdpoved.Okamzita = okamzitaPlatba
            Return lOdpoved
        Catch ex As Exception
            lLogger?.ReportError(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>Initiates a batch payment from the order's pain.001 XML; Nothing when the bank refuses.</summary>
    Public Shared Async Function InicializujPlatbuDavkovu(lNastavenia As tNastaveniaPuGlobal, accessToken As String, xmlContent As String, lLogger As ObneDor.Fw.Data.IFileLogger, okamzitaPlatba As Boolean) As Task(Of PaymentResponse)
        Try
            Dim lCesta As String = "/v1/bulk-payments/pain.001-" & DruhPlatby(okamzitaPlatba)
            Dim lTelo As String = Await PosliPlatbu(lNastavenia, accessToken, lCesta, New StringContent(xmlContent, System.Text.Encoding.UTF8, "application/xml"), lLogger)
            If lTelo Is Nothing Then Return Nothing
            Dim lOdpoved As PaymentResponse = JsonConvert.DeserializeObject(Of PaymentResponse)(lTelo)
            lOdpoved.Hromadna = True
            lOdpoved.Okamzita = okamzitaPlatba
            Return lOdpoved
        Catch ex As Exception
            lLogger?.ReportError(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Token for delivering an authorised payment: the authorisation code the bank gave after the user's consent,
    ''' exchanged with its PKCE verifier; the scope binds the payment's authorisation id. Nothing when the bank refuses.
    ''' </summary>
    Public Shared Async Function GetToken(lNastavenia As tNastaveniaPuGlobal, authorizationId As String, code As String, codeVerifier As String) As Task(Of TokenResponse)
        Return Await PosliNaToken(lNastavenia, New Dictionary(Of String, String) From {
            {"code", code}, {"grant_type", "authorization_code"},
            {"redirect_uri", "https://developer.tatrabanka.sk/oauth2-redirect.html"},
            {"scope", $"PREMIUM_PIS:{authorizationId}"}, {"code_verifier", codeVerifier}})
    End Function

    ''' <summary>Confirms the authorised payment with the payment token; the bank's transaction status (e.g. ACSC) or Nothing.</summary>
    Public Shared Async Function ZadajPlatbu(lNastavenia As tNastaveniaPuGlobal, accessToken As String, lPlatba As PaymentResponse, lLogger As ObneDor.Fw.Data.IFileLogger, hromadna As Boolean, okamzitaPlatba As Boolean) As Task(Of String)
        Try
            If lPlatba Is Nothing Then Return Nothing
            Dim lCesta As String = If(hromadna, "/v1/bulk-payments/", "/v1/payments/") & If(hromadna, "pain.001-", "") & DruhPlatby(okamzitaPlatba) & "/" & lPlatba.PaymentId & "/submit"
            Dim lTelo As String = Await PosliPlatbu(lNastavenia, accessToken, lCesta, New StringContent("", System.Text.Encoding.UTF8, "application/json"), lLogger)
            If String.IsNullOrEmpty(lTelo) Then Return Nothing
            Return CStr(JObject.Parse(lTelo)("transactionStatus"))
        Catch ex As Exception
            lLogger?.ReportError(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The order's rules for a batch sent through the API: an order with items, the debtor account's IBAN,
    ''' each item with the creditor's IBAN, a positive amount and one currency (EUR). Item1 False with the reason in Item2.
    ''' </summary>
    Public Shared Function SkontrolujPorusenePravidlaPreHromadnuPlatbu(prikazHlavicka As tPrikazHlavicka, polozky As ObneDor.Fw.Data.XPCollectionSun) As (Boolean, String)
        If prikazHlavicka Is Nothing OrElse polozky Is Nothing OrElse polozky.Count = 0 Then Return (False, "Príkaz nemá položky.")
        If prikazHlavicka.BankovyUcetOdkial Is Nothing OrElse String.IsNullOrEmpty(prikazHlavicka.BankovyUcetOdkial.IBAN) Then Return (False, "Chýba IBAN účtu príkazcu.")
        For Each p As tPrikazPolozka In polozky
            If p.BankovyUcetKam Is Nothing OrElse String.IsNullOrEmpty(p.BankovyUcetKam.IBAN) Then Return (False, $"Položka {p.Cislo}: chýba IBAN príjemcu.")
            If p.Ciastka <= 0 Then Return (False, $"Položka {p.Cislo}: suma musí byť kladná.")
            If p.Mena IsNot Nothing AndAlso Not String.Equals(p.Mena.KodMeny, "EUR", StringComparison.OrdinalIgnoreCase) Then Return (False, $"Položka {p.Cislo}: mena {p.Mena.KodMeny} nie je EUR.")
        Next
        Return (True, "")
    End Function

End Class
