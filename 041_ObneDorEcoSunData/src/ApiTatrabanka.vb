Imports System.Configuration
Imports System.Net.Http
Imports System.Security.Cryptography
Imports System.Threading.Tasks
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

' Written from its callers (014 frmMDIEcoSunMain.4, parPuApiTatrabanka; 012's bank windows name more members):
' the Tatra banka PREMIUM API connector. The tokens and their validity are kept in tNastaveniaPuGlobal (APITB_*),
' the linked accounts in tBanka / tAgendaPenaznyDennik (APITB_PlatnyPristup, APITB_AccountId).
' The API address and the program's client id/secret come from the application settings (appSettings keys
' ApiTatrabanka.Url, ApiTatrabanka.ClientId, ApiTatrabanka.ClientSecret); without them no call is made.
Public Class ApiTatrabanka

    ''' <summary>The program's client id at the bank (setting ApiTatrabanka.ClientId).</summary>
    Public Shared ReadOnly Property clientId As String
        Get
            Return If(ConfigurationManager.AppSettings("ApiTatrabanka.ClientId"), "")
        End Get
    End Property

    ''' <summary>The program's client secret at the bank (setting ApiTatrabanka.ClientSecret).</summary>
    Public Shared ReadOnly Property clientSecret As String
        Get
            Return If(ConfigurationManager.AppSettings("ApiTatrabanka.ClientSecret"), "")
        End Get
    End Property

    ''' <summary>Base address of the API for the version in the settings ("production"/"sandbox"); "" when not set.</summary>
    Public Shared Function DajAdresu(lNastavenia As tNastaveniaPuGlobal) As String
        Dim lUrl As String = ConfigurationManager.AppSettings("ApiTatrabanka.Url")
        If String.IsNullOrEmpty(lUrl) Then Return ""
        Dim lVerzia As String = If(String.IsNullOrEmpty(lNastavenia.APITB_VerziaApiTB), "production", lNastavenia.APITB_VerziaApiTB)
        Return $"{lUrl.TrimEnd("/"c)}/{lVerzia}"
    End Function

    ''' <summary>Answer of the token endpoint.</summary>
    Public Class TokenResponse
        <JsonProperty("access_token")> Public Property AccessToken As String
        <JsonProperty("refresh_token")> Public Property RefreshToken As String
        <JsonProperty("token_type")> Public Property TokenType As String
        <JsonProperty("expires_in")> Public Property ExpiresIn As Integer
        <JsonProperty("scope")> Public Property Scope As String
    End Class

    ''' <summary>Answer of the consent request: its id (bound into the authorisation scope) and state.</summary>
    Public Class ConsentStatusResponse
        <JsonProperty("consentId")> Public Property ConsentId As String
        <JsonProperty("consentStatus")> Public Property ConsentStatus As String
    End Class

    ''' <summary>True when the API access is set up: an access token is stored and the refresh token is still valid.</summary>
    Public Shared Function AktivneApiTB(lAplikaciaData As AplikaciaDataEcosun) As Boolean
        If lAplikaciaData Is Nothing Then Return False
        Dim lNastavenia As tNastaveniaPuGlobal = lAplikaciaData.Nastavenia.GlobalPu
        If lNastavenia Is Nothing Then Return False
        Return Not String.IsNullOrEmpty(lNastavenia.APITB_AccessToken) AndAlso lNastavenia.APITB_DatumPlatnostiRT > Date.Now
    End Function

    ''' <summary>
    ''' At the start of the program: when the access token has run out, a new pair is taken with the refresh token
    ''' (validity as the settings page sets it: 180 / 365 days) and saved. Each step goes to the logger.
    ''' </summary>
    Public Shared Sub RefreshDatzBanky(lNastavenia As tNastaveniaPuGlobal, lLogger As ObneDor.Fw.Data.ILogger)
        Try
            If lNastavenia.APITB_DatumPlatnostiAT > Date.Now Then
                lLogger?.ReportInfo($"Access token platný do {lNastavenia.APITB_DatumPlatnostiAT:dd.MM.yyyy}.")
                Return
            End If
            Dim lToken As TokenResponse = ObnovToken(lNastavenia).GetAwaiter().GetResult()
            If lToken Is Nothing OrElse String.IsNullOrEmpty(lToken.AccessToken) Then
                lLogger?.ReportError("Access token sa nepodarilo obnoviť.")
                Return
            End If
            lNastavenia.APITB_AccessToken = lToken.AccessToken
            If Not String.IsNullOrEmpty(lToken.RefreshToken) Then lNastavenia.APITB_RefreshToken = lToken.RefreshToken
            lNastavenia.APITB_DatumPlatnostiAT = Date.Now.AddDays(180)
            lNastavenia.APITB_DatumPlatnostiRT = Date.Now.AddDays(365)
            lNastavenia.SaveAndCommit()
            lLogger?.ReportInfo("Access token obnovený.")
        Catch ex As Exception
            lLogger?.ReportError(ex)
        End Try
    End Sub

    ''' <summary>Basic authorisation value of the program's client credentials.</summary>
    Private Shared Function ZakladnaAutorizacia() As String
        Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(clientId & ":" & clientSecret))
    End Function

    ''' <summary>Token by the client-credentials grant for the scope (e.g. PREMIUM_AIS); Nothing when the bank refuses.</summary>
    Public Shared Async Function GetToken(lNastavenia As tNastaveniaPuGlobal, scope As String) As Task(Of TokenResponse)
        Return Await PosliNaToken(lNastavenia, New Dictionary(Of String, String) From {{"grant_type", "client_credentials"}, {"scope", scope}})
    End Function

    ''' <summary>New token pair from the stored refresh token; Nothing when the bank refuses.</summary>
    Public Shared Async Function ObnovToken(lNastavenia As tNastaveniaPuGlobal) As Task(Of TokenResponse)
        Return Await PosliNaToken(lNastavenia, New Dictionary(Of String, String) From {
            {"refresh_token", lNastavenia.APITB_RefreshToken}, {"grant_type", "refresh_token"}, {"scope", "PREMIUM_AIS"}})
    End Function

    Private Shared Async Function PosliNaToken(lNastavenia As tNastaveniaPuGlobal, lData As Dictionary(Of String, String)) As Task(Of TokenResponse)
        Dim lAdresa As String = DajAdresu(lNastavenia)
        If lAdresa.Length = 0 Then Return Nothing
        Using client As New HttpClient()
            client.DefaultRequestHeaders.Add("Authorization", $"Basic {ZakladnaAutorizacia()}")
            Dim response As HttpResponseMessage = Await client.PostAsync($"{lAdresa}/auth/oauth/v2/token", New FormUrlEncodedContent(lData))
            If Not response.IsSuccessStatusCode Then Return Nothing
            Return JsonConvert.DeserializeObject(Of TokenResponse)(Await response.Content.ReadAsStringAsync())
        End Using
    End Function

    ''' <summary>PKCE code verifier: 32 random bytes, base64url.</summary>
    Public Shared Function GenerateCodeVerifier() As String
        Dim lBajty(31) As Byte
        Using rng = RandomNumberGenerator.Create()
            rng.GetBytes(lBajty)
        End Using
        Return Base64Url(lBajty)
    End Function

    ''' <summary>PKCE code challenge: base64url of the SHA-256 of the verifier's ASCII bytes.</summary>
    Public Shared Function Base64UrlEncodeSHA256(text As String) As String
        Using sha = SHA256.Create()
            Return Base64Url(sha.ComputeHash(System.Text.Encoding.ASCII.GetBytes(text)))
        End Using
    End Function

    Private Shared Function Base64Url(lBajty As Byte()) As String
        Return Convert.ToBase64String(lBajty).TrimEnd("="c).Replace("+"c, "-"c).Replace("/"c, "_"c)
    End Function

    ''' <summary>Value of a query parameter of the address (decoded); Nothing when it is not there.</summary>
    Public Shared Function GetQueryParam(url As String, name As String) As String
        If String.IsNullOrEmpty(url) Then Return Nothing
        Dim lOtaznik As Integer = url.IndexOf("?"c)
        If lOtaznik < 0 Then Return Nothing
        Dim lQuery As String = url.Substring(lOtaznik + 1)
        Dim lKriz As Integer = lQuery.IndexOf("#"c)
        If lKriz >= 0 Then lQuery = lQuery.Substring(0, lKriz)
        Return System.Web.HttpUtility.ParseQueryString(lQuery)(name)
    End Function

    ''' <summary>
    ''' Links the bank accounts (tBanka, or the money-journal bank agendas tAgendaPenaznyDennik when lJU) to the
    ''' accounts the access token reaches, matched by IBAN: APITB_PlatnyPristup and APITB_AccountId. With
    ''' vymazatPrepojenia the old links are cleared first. Item1 success, Item2 the message.
    ''' </summary>
    Public Shared Function NastavBankySPristupom(lAplikaciaData As AplikaciaDataEcosun, vymazatPrepojenia As Boolean, lJU As Boolean) As (Boolean, String)
        Dim lNastavenia As tNastaveniaPuGlobal = lAplikaciaData.Nastavenia.GlobalPu
        Dim lAdresa As String = DajAdresu(lNastavenia)
        If lAdresa.Length = 0 Then Return (False, "Adresa API Tatrabanky nie je nastavená.")
        If String.IsNullOrEmpty(lNastavenia.APITB_AccessToken) Then Return (False, "Chýba access token.")
        Dim lUcty As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Try
            Using client As New HttpClient()
                client.DefaultRequestHeaders.Add("Authorization", $"Bearer {lNastavenia.APITB_AccessToken}")
                client.DefaultRequestHeaders.Add("X-Request-ID", Guid.NewGuid.ToString())
                Dim response As HttpResponseMessage = client.GetAsync($"{lAdresa}/v3/accounts").GetAwaiter().GetResult()
                Dim lTelo As String = response.Content.ReadAsStringAsync().GetAwaiter().GetResult()
                If Not response.IsSuccessStatusCode Then Return (False, $"{CInt(response.StatusCode)} {response.ReasonPhrase}: {lTelo}")
                For Each a As JToken In If(JObject.Parse(lTelo)("accounts"), New JArray())
                    Dim lIban As String = CStr(a("iban"))
                    If Not String.IsNullOrEmpty(lIban) Then lUcty(lIban.Replace(" ", "")) = CStr(a("resourceId"))
                Next
            End Using
        Catch ex As Exception
            Return (False, ex.Message)
        End Try

        Using uow As New UnitOfWorkEcoSun(lAplikaciaData)
            Dim lTyp As Type = If(lJU, GetType(tAgendaPenaznyDennik), GetType(tBanka))
            For Each o As Object In New XPCollection(uow, lTyp)
                Dim lIban As String = If(CStr(o.BankaIBAN), "").Replace(" ", "")
                Dim lId As String = Nothing
                If lIban.Length > 0 AndAlso lUcty.TryGetValue(lIban, lId) Then
                    o.APITB_PlatnyPristup = True
                    o.APITB_AccountId = lId
                ElseIf vymazatPrepojenia Then
                    o.APITB_PlatnyPristup = False
                    o.APITB_AccountId = Nothing
                End If
            Next
            uow.CommitChanges()
        End Using
        Return (True, "")
    End Function

End Class
