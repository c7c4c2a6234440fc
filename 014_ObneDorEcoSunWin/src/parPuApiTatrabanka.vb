Option Compare Text

Imports DevExpress.XtraSpreadsheet.Commands
Imports System.ComponentModel.DataAnnotations
Imports Newtonsoft.Json
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Edge
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.ApiTatrabanka
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Threading
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.IO.Compression
Imports System.Net.Http
Imports Microsoft.Win32
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class parPuApiTatrabanka
    Inherits _parEcoSun

    ''' <summary>
    ''' These are the client credentials as "id:secret" in UTF-8, base64-encoded once per form
    ''' instance. They are used as the Basic Authorization header for both the code exchange and the
    ''' refresh.
    ''' </summary>
    Dim credentials As String = EcoSun.Data.ApiTatrabanka.clientId & ":" & EcoSun.Data.ApiTatrabanka.clientSecret
    Dim base64String As String = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(credentials))

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Nothing on this page blocks saving.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function


    ''' <summary>
    ''' This decides whether linked accounts are tAgendaPenaznyDennik rows or tBanka rows. Listing,
    ''' querying and linking all follow it.
    ''' </summary>
    Public Function JU() As Boolean
        Return DirectCast(NastaveniaOasisGlobal.oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU
    End Function

    'Nastav hodnoty do prvkov
    Private Sub parPU_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer, global settings are not touched.
        If Systemove.IsDesignMode Then Return
        Dim UOW As UnitOfWorkEcoSun = NastaveniaOasisGlobal.Uow

        ' The validity dates are read-only editors bound to the stored token expiry.
        BDateEditPlatnostAT.DataBindings.Add(New Binding("EditValue", NastaveniaPuGlobal, "APITB_DatumPlatnostiAT", True))
        BDateEditPlatnostRT.DataBindings.Add(New Binding("EditValue", NastaveniaPuGlobal, "APITB_DatumPlatnostiRT", True))

        BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.DataBindings.Add(New Binding("EditValue", NastaveniaPuGlobal, "APITB_SpojitPolozkyNaPrikazeNaJednoApiVolanie", True))
        BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.Enabled = True

        ' Predlzi Pristup
        If NastaveniaPuGlobal.APITB_DatumPlatnostiRT.Date > Date.Now AndAlso NastaveniaPuGlobal.APITB_DatumPlatnostiAT.Date < Date.Now Then BSimpleButtonPredlzitPristup.Enabled = True


        'nastavi v pripade ze verzia nie je vyplnena na predvolenu
        If String.IsNullOrEmpty(NastaveniaPuGlobal.APITB_VerziaApiTB) Then
            ' An empty version defaults to live service.
            NastaveniaPuGlobal.APITB_VerziaApiTB = "production"
            BCheckEditSandboxVerzia.Checked = False 'aby netrebalo dvakrat ulozit aby sa to nastavilo - solution: ak je prazdne tak vsetko prekresli (nie iba udalost)
        End If


        ' Vyber verzie TB (produkcia alebo sandbox) len vo vyvojarskom mode
        If Not Systemove.VyvojarskyMod Then
            BCheckEditSandboxVerzia.Checked = False
            ' The sandbox switch is shown only in developer mode.
            BLayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' Pocet licencii
        If Licencie.Nove24 Then
            lblLicencie.Text = String.Format(My.Resources.Resources.NastaveniaparPuApiTatrabankaPocetLicenciiPrepojenychUctov0, ADE.Licencie.AppApiTbPocetUctov)
        Else
            lblLicencie.Text = " "
        End If
        ' Nastav prepojene ucty
        NastavGrid()
        ' This runs after the defaults above. Setting Checked raises CheckedChanged, which writes
        ' the matching version string back.
        NastavCheckBoxPreVerziu()
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub


    'Oznam pouzivatelovi co sa stane pri ziskavani pristupu
    Private Sub BSimpleButtonUdelitPristup_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUdelitPristup.Click
        'Opäť by sme chceli upozorniť klientov, aby si skontrolovali – pred stlačením súhlasu pre Tatrabanku,
        ' že majú nainštalovaný prehliadač Microsoft Edge Beta,nakoľko nami vydané Rozhranie API nepodporuje prehliadač Microsoft Edge,
        ' ktorý je dodnes štandardne používaný na všetkých počítačoch s OS Windows. Prepojenie s Rozhraním API Tatrabanky pomocou aktuálneho Edge je z nášho pohľadu po technickej stránke neuskutočniteľné.
        If Info.Yn(My.Resources.Resources.NastaveniaparPuApiTatrabankaUistiteSaZeMateNainstalovanyPrehliadacMicrosoftEdge & vbCrLf &
           My.Resources.Resources.NastaveniaparPuApiTatrabankaVPripadeZeAnoTakPoPresmerovaniNaStrankuTatrabankyVPrehliadaciJePotrebneSaZaregistrovatPrihlasitANasledneU & vbCrLf &
           My.Resources.Resources.BiPokracovatOtazka) Then


            ' Krok 1: Vezme request token
            ' Vezme access token
            ' Ak presiel vezme access token aj refresh token
            Dim Pocet As Boolean
            If JU() Then
                Pocet = NastaveniaOasisGlobal.Uow.Query(Of tAgendaPenaznyDennik)().Any(Function(u) u.APITB_PlatnyPristup = True)
            Else
                Pocet = NastaveniaOasisGlobal.Uow.Query(Of tBanka)().Any(Function(u) u.APITB_PlatnyPristup = True)
            End If


            ' True is carried through Krok1–Krok4 into NastavBankySPristupom, where it decides
            ' about existing links.
            Dim vymazatPrepojenia = True ' True = ziskam novy refresh a access token
            Krok1(vymazatPrepojenia)

        End If

    End Sub

    ' Krok 1: Vezme request token
    ' Vezme access token
    ' Ak presiel vezme access token aj refresh token
    Private Async Sub Krok1(vymazatPrepojenia As Boolean)


        ' Access token
        Dim tokenResponse As EcoSun.Data.ApiTatrabanka.TokenResponse = Await GetToken(NastaveniaPuGlobal, "PREMIUM_AIS") 'AIS
        ' A null token response stops the chain without further calls.
        If tokenResponse IsNot Nothing Then

            ' Krok2 is an Async Sub and is not awaited, so Krok1 returns before the consent
            ' exists. Steps 2–4 run as a fire-and-forget chain.
            Krok2(tokenResponse, vymazatPrepojenia)
        End If
    End Sub

    ' Krok 2: Vezme access token
    ' Vezme consent_id
    Private Async Sub Krok2(tokenResponse As EcoSun.Data.ApiTatrabanka.TokenResponse, vymazatPrepojenia As Boolean)
        ' Vytvoríme si adresu
        Dim url As String = $"https://api.tatrabanka.sk/premium/{NastaveniaPuGlobal.APITB_VerziaApiTB}/v3/consents"

        ' Pouzijeme Using, aby sa uvolnily zdroje
        Using client As New HttpClient()
            ' Pridáme si hlavičky a token
            client.DefaultRequestHeaders.Add("Authorization", $"Bearer {tokenResponse.AccessToken}")
            ' A new request id is generated for every request.
            client.DefaultRequestHeaders.Add("X-Request-ID", Guid.NewGuid.ToString())

            ' Vytvoríme si dáta, ide o Static Session-Based Consents Payload
            Dim content As New StringContent(JsonConvert.SerializeObject(New With {.RemoveConsentAfterExpiration = True}), System.Text.Encoding.UTF8, "application/json")

            ' Pošleme žiadosť a dáta
            Dim response As HttpResponseMessage = Await client.PostAsync(url, content)
            ' Ak bolo úspešné tak si precítame odpoveď ak nie ukážme chybu
            If response.IsSuccessStatusCode Then
                Dim responseBody As String = Await response.Content.ReadAsStringAsync()
                Dim consentResponse As EcoSun.Data.ApiTatrabanka.ConsentStatusResponse = JsonConvert.DeserializeObject(Of EcoSun.Data.ApiTatrabanka.ConsentStatusResponse)(responseBody)
                ' consentResponse carries the ConsentId used in the Krok3 scope.
                Krok3(consentResponse, vymazatPrepojenia)

            Else
                Dim errorReason As String = Await response.Content.ReadAsStringAsync()
                Info.Zakaz($"Error k2: {errorReason}")
            End If
        End Using
    End Sub

    'Krok 3: Presmerovanie žiadatelia na stránku
    'banky (identifikácia a autentifikácia)
    'Preberanie authorization_code
    Private Sub Krok3(consentResponse As EcoSun.Data.ApiTatrabanka.ConsentStatusResponse, vymazatPrepojenia As Boolean)

        Dim response_type As String = "code"
        ' This is already percent-encoded because it is inserted into the query string as it
        ' stands. Its decoded form must equal the redirect_uri sent in the token request in Krok4,
        ' or the code exchange is rejected.
        Dim redirect_uri As String = "https%3A%2F%2Fdeveloper.tatrabanka.sk%2Foauth2-redirect.html" 'https://developer.tatrabanka.sk/oauth2-redirect.html
        ' The consent id from Krok2 is bound into the scope, so the authorization covers that
        ' consent only.
        Dim scope As String = $"PREMIUM_AIS:{consentResponse.ConsentId}" 'AIS
        Dim state As String = "obnedor"

        ' PKCE pair. The verifier lives only in this call and is handed to Krok4. The challenge
        ' sent to the bank is the base64url SHA-256 of that exact verifier, so both must come from
        ' this one invocation.
        Dim code_verifier As String = EcoSun.Data.ApiTatrabanka.GenerateCodeVerifier()
        Dim code_challenge As String = EcoSun.Data.ApiTatrabanka.Base64UrlEncodeSHA256(code_verifier)
        Dim code_challenge_method As String = "S256"


        Dim code As String
        Dim authorization_endpoint As String = $"https://api.tatrabanka.sk/premium/{NastaveniaPuGlobal.APITB_VerziaApiTB}/auth/oauth/v2/authorize?client_id={EcoSun.Data.ApiTatrabanka.clientId}&response_type={response_type}&redirect_uri={redirect_uri}&scope={scope}&state={state}&code_challenge={code_challenge}&code_challenge_method={code_challenge_method}"

        ' Vytvorenie driveru pre prehliadaci
        Try 'Ak sa da otvorit a dalo sa ziskat rovno

            ' Nastavíme instanciu
            Dim service As EdgeDriverService = EdgeDriverService.CreateDefaultService()
            service.HideCommandPromptWindow = True

            Dim driver As IWebDriver = New EdgeDriver(service)
            driver.Navigate().GoToUrl(authorization_endpoint)

            ' Definícia timeoutu 10 minut na užívateľské akcie
            Dim lStart As DateTime = DateTime.Now
            Dim lTimeout As TimeSpan = TimeSpan.FromMinutes(10)

            ' Kontrola URL-ky počas 10 minút
            While code Is Nothing AndAlso (DateTime.Now - lStart) < lTimeout

                'malo by stačiť obmedziť čas medzi kontrolami na nejakých 500 milisekúnd (0,5 sekundy), čo je štandardná hodnota pre divácky čas pri monitorovaní stavov
                Thread.Sleep(500)

                ' Kontrola URL-ky a získanie code parametra
                Try
                    ' The bank redirects to redirect_uri with the authorization code in the query.
                    ' Reading it from driver.Url is the only way the code reaches this class.
                    code = EcoSun.Data.ApiTatrabanka.GetQueryParam(driver.Url, "code")
                    ' Skontrolovať, že code nie je prázdny
                    If Not String.IsNullOrEmpty(code) Then
                        driver.Quit()
                        driver.Dispose()
                        Exit While
                    End If
                Catch ex As WebDriverException ' Krok 6 ak existuje Microsoft web driver a verzia je OK takže vrati dialog s chybou
                    Info.Zakaz(My.Resources.Resources.NastaveniaparPuApiTatrabankaChyba + ex.Message)
                    driver.Quit()
                    driver.Dispose()
                    Return
                End Try
            End While

            ' Kontrola, či code nebol nájdený
            If String.IsNullOrEmpty(code) Then
                Info.Zakaz(My.Resources.Resources.Pro_EditPrikaz_CasNaUdeleniePristupuBolPrilisDlhy)
                driver.Quit()
                driver.Dispose()
                Return
            End If

            ' Vrati dialog s info ze sa podaril ziskat pristup v banke
            Info.Oznam(My.Resources.Resources.NastaveniaparPuApiTatrabankaUdeleniePristupuPrebehloUspesne)
            ' Pošleme code, code_verifier, flag či True alebo False vymazeme prepojene ucty daneho usera

            Krok4(code_verifier, code, vymazatPrepojenia)

        Catch ex As Exception

            'Detailnejšia chyba
            Dim s As String = My.Resources.Resources.NastaveniaparPuApiTatrabankaChybaPriPresmerovaniNaPortalTB & ex.Message
            Dim u As String = String.Empty

            ' These checks match English text from Selenium's exception messages. If that text
            ' differs, the user still gets the generic prefix plus ex.Message.
            If ex.Message.Contains("Error starting process:") AndAlso
                ex.Message.Contains("selenium-manager.exe --browser") Then


                s &= vbCrLf &
                     My.Resources.Resources.NastaveniaparPuApiTatrabankaSkusteStiahnutAktualnyDriverPreEdgeCezSystemNastaveniaPUAPIPripstupKBankeStiahnutAktualnuVerziu 'Skúste stiahnuť aktuálny driver pre Edge cez Systém –Nastavenia-PU-API- Prístup k banke- Stiahnuť Aktualnú verziu, prípadne ho nájdete pod príkazom ZISTIŤ AKTUALNÚ VERZIU.

            ElseIf ex.Message.Contains("This Version of Microsoft Edge WebDriver only supports Microsoft Edge version") AndAlso
                    ex.Message.Contains("Current browser version") Then
                ' s is replaced here, not appended to, so the generic prefix is dropped and the
                ' original message is added at the end instead.
                s = My.Resources.Resources.NastaveniaparPuApiTatrabankaAktualnaVerziaPrehliadacaEdgeJeVyssiaAkoEdgeOvladacANieJeMoznePokracovatNepodariloSaHoStiahnutAutomaticky

                s &= My.Resources.Resources.NastaveniaparPuApiTatrabankaStiahniteSiAktualnyDriverPreEdgeCezSystemNastaveniaPUAPIPripstupKBankeStiahnutAktualnuVerziu ' Stiahnite si aktuálny driver pre Edge cez Systém –Nastavenia-PU-API- Prístup k banke- Stiahnuť Aktualnú verziu, prípadne ho nájdete pod príkazom ZISTIŤ AKTUALNÚ VERZIU.
                s = s & vbCrLf & vbCrLf & ex.Message
            End If

            Info.Zakaz(s)
        End Try

    End Sub

    ' Krok 4: Vymeni authorization_code za access token a refresh token
    Private Async Sub Krok4(code_verifier As String, code As String, vymazatPrepojenia As Boolean)
        ' The same token endpoint serves both the code exchange here and the refresh. The path
        ' segment is "production" or "sandbox" from APITB_VerziaApiTB.
        Dim url As String = $"https://api.tatrabanka.sk/premium/{NastaveniaPuGlobal.APITB_VerziaApiTB}/auth/oauth/v2/token"

        Using client As New HttpClient()
            client.DefaultRequestHeaders.Add("Authorization", $"Basic {base64String}")

            ' code_verifier must be the one whose challenge went into the authorize URL.
            ' redirect_uri must match the authorize request.
            Dim formData As New Dictionary(Of String, String) From {
                {"code", code},
                {"grant_type", "authorization_code"},
                {"redirect_uri", "https://developer.tatrabanka.sk/oauth2-redirect.html"},
                {"scope", "PREMIUM_AIS"},
                {"code_verifier", code_verifier}
            }
            Dim content As New FormUrlEncodedContent(formData)

            Dim response As HttpResponseMessage = Await client.PostAsync(url, content)
            If response.IsSuccessStatusCode Then
                Dim responseBody As String = Await response.Content.ReadAsStringAsync()
                Dim tokenResponse As EcoSun.Data.ApiTatrabanka.TokenResponse = JsonConvert.DeserializeObject(Of EcoSun.Data.ApiTatrabanka.TokenResponse)(responseBody)
                ' The token response has no expiry read here. Validity is set locally to now + 180
                ' days for the access token and now + 365 days for the refresh token. The load
                ' handler compares these dates to enable the extend button.
                NastaveniaPuGlobal.APITB_AccessToken = tokenResponse.AccessToken
                NastaveniaPuGlobal.APITB_RefreshToken = tokenResponse.RefreshToken
                NastaveniaPuGlobal.APITB_DatumPlatnostiAT = Now.AddDays(180)
                NastaveniaPuGlobal.APITB_DatumPlatnostiRT = Now.AddDays(365)
                NastavPrepojeneUcty(vymazatPrepojenia)
            Else
                Info.Zakaz($"Error k4: {response.StatusCode} - {response.ReasonPhrase}")
            End If
        End Using
    End Sub

    ' Predlzi pristup pomocou refresh tokenu
    Private Async Sub BSimpleButtonPredlzitPristup_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPredlzitPristup.Click
        Dim url As String = $"https://api.tatrabanka.sk/premium/{NastaveniaPuGlobal.APITB_VerziaApiTB}/auth/oauth/v2/token"

        Using client As New HttpClient()
            client.DefaultRequestHeaders.Add("Authorization", $"Basic {base64String}")

            Dim formData As New Dictionary(Of String, String) From {
                {"refresh_token", $"{NastaveniaPuGlobal.APITB_RefreshToken}"},
                {"grant_type", "refresh_token"},
                {"scope", "PREMIUM_AIS"}
            }
            Dim content As New FormUrlEncodedContent(formData)

            Dim response As HttpResponseMessage = Await client.PostAsync(url, content)
            If response.IsSuccessStatusCode Then
                Dim responseBody As String = Await response.Content.ReadAsStringAsync()
                Dim tokenResponse As EcoSun.Data.ApiTatrabanka.TokenResponse = JsonConvert.DeserializeObject(Of EcoSun.Data.ApiTatrabanka.TokenResponse)(responseBody)
                NastaveniaPuGlobal.APITB_AccessToken = tokenResponse.AccessToken
                ' The stored refresh token is overwritten with the one returned, so the previous
                ' token is no longer kept.
                NastaveniaPuGlobal.APITB_RefreshToken = tokenResponse.RefreshToken
                NastaveniaPuGlobal.APITB_DatumPlatnostiAT = Now.AddDays(180)
                NastaveniaPuGlobal.APITB_DatumPlatnostiRT = Now.AddDays(365)
                ' The new tokens are committed before the accounts are relinked. False keeps the
                ' existing account links.
                NastaveniaPuGlobal.SaveAndCommit()
                EcoSun.Data.ApiTatrabanka.NastavBankySPristupom(NastaveniaPuGlobal.AplikaciaDataEcoSun, False, JU())
                NastavGrid()
            Else
                Info.Zakaz($"Error PP: {response.StatusCode} - {response.ReasonPhrase}")
            End If
        End Using
    End Sub

    Private Sub NastavPrepojeneUcty(vymazatPrepojenia As Boolean)
        ' Item1 is success and Item2 the message. The grid is refreshed before any error is shown.
        Dim vysledok As (Boolean, String) = EcoSun.Data.ApiTatrabanka.NastavBankySPristupom(NastaveniaPuGlobal.AplikaciaDataEcoSun, vymazatPrepojenia, JU())

        ' Obnov grid na ucty
        NastavGrid()
        If vysledok.Item1 = False Then
            ' Token bol vymazany alebo doslo k chybe pri refreshe access tokenu
            Info.Zakaz($"{vysledok.Item2}")
        End If

    End Sub
    ''' <summary>
    ''' The version string goes straight into every endpoint URL. Unchecked means "production".
    ''' </summary>
    Private Sub BCheckEditSandboxVerzia_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditSandboxVerzia.CheckedChanged
        If BCheckEditSandboxVerzia.Checked Then
            ' true = sandbox
            NastaveniaPuGlobal.APITB_VerziaApiTB = "sandbox"
        Else
            ' false 'alebo null production
            NastaveniaPuGlobal.APITB_VerziaApiTB = "production"
        End If


    End Sub

    Private Sub NastavGrid()

        Dim odkazAplikaciaWin = DirectCast(ADE.odkazAplikaciaWin, AplikaciaWin)
        Dim filter As CriteriaOperator
        Dim Uow As UnitOfWorkEcoSun
        Dim tmpLinqSource As XPServerCollectionSourceSun
        If JU() Then
            ' In the JU case only accounts with valid access whose Kod is eJUagenda.Ucet are
            ' listed.
            filter = CriteriaOperator.Parse($"[{NameOf(tAgendaPenaznyDennik.APITB_PlatnyPristup)}] = ? AND [{NameOf(tAgendaPenaznyDennik.Kod)}] = ?", True, eJUagenda.Banka)
            Uow = NastaveniaPuGlobal.Uow
            tmpLinqSource = New XPServerCollectionSourceSun(Uow, GetType(tAgendaPenaznyDennik), filter, False)
        Else
            filter = CriteriaOperator.Parse($"[{NameOf(tBanka.APITB_PlatnyPristup)}] = ?", True)
            Uow = NastaveniaPuGlobal.Uow
            tmpLinqSource = New XPServerCollectionSourceSun(Uow, GetType(tBanka), filter, False)
        End If

        tmpLinqSource.DisplayablePropertiesSun = $"{tBanka.Fields.Cislo};{tBanka.Fields.Nazov};{tBanka.Fields.Mena}"

        UPanelGridUcty.DC_Postfix = "ApiTB"
        UPanelGridUcty.NastavBarNadpis(My.Resources.Resources.NastaveniaparPuApiTatrabankaZoznamUctovSPlatnymPristupom)
        UPanelGridUcty.SchovajToolbar(False)
        UPanelGridUcty.BarStatic.Visible = False

        UPanelGridUcty.InitAsParent(tmpLinqSource, Nothing, odkazAplikaciaWin, False, False)

    End Sub

    Private Sub NastavCheckBoxPreVerziu()


        ' Option Compare Text makes this comparison case-insensitive, so "Sandbox" also selects
        ' the sandbox.
        If NastaveniaPuGlobal.APITB_VerziaApiTB = "sandbox" Then
            BCheckEditSandboxVerzia.Checked = True
        Else
            BCheckEditSandboxVerzia.Checked = False
        End If
    End Sub
    Private Sub BSimpleButtonAktPrepojeneUcty_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAktPrepojeneUcty.Click

        NastavPrepojeneUcty(False)

    End Sub

    '---------- Driver -------------

    Private ReadOnly path_localEdgeDrivers As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".cache", "selenium", "msedgedriver", "win64")
    ''' <summary>
    ''' This returns the latest stable driver version as text, sometimes with a byte order mark.
    ''' </summary>
    Private ReadOnly path_onlineLatestEdgeDriverVersion As String = "https://msedgewebdriverstorage.blob.core.windows.net/edgewebdriver/LATEST_STABLE"
    Private ReadOnly path_onlineDownloadEdgeDriverVersion_cisloVerziePlaceholder As String = "<cislo_verzie>"
    Private ReadOnly path_onlineDownloadEdgeDriverVersion As String = "https://msedgedriver.microsoft.com/" & path_onlineDownloadEdgeDriverVersion_cisloVerziePlaceholder & "/edgedriver_win64.zip"

    ''' <summary>
    ''' The folder is created if missing. Explorer is opened on it either way.
    ''' </summary>
    Private Sub btnSkontrolovatStiahnutyDriver_Click(sender As Object, e As EventArgs) Handles btnSkontrolovatStiahnutyDriver.Click

        ' Cesta k lokálnym Edge driverom
        Dim userFolder As String = path_localEdgeDrivers

        ' Overiť, či priečinok existuje
        If Not System.IO.Directory.Exists(userFolder) Then
            Try
                ' Vytvoriť priečinok, ak neexistuje
                System.IO.Directory.CreateDirectory(userFolder)
                Info.Oznam(My.Resources.Resources.NastaveniaparPuApiTatrabankaPriecinokVytvoreny, userFolder)
            Catch ex As Exception
                ' Zobrazenie chybovej správy, ak sa nepodarilo vytvoriť priečinok
                Info.Vystraha(My.Resources.Resources.NastaveniaparPuApiTatrabankaNepodariloSaVytvoritPriecinok, userFolder)
            End Try
        End If

        ' Otvorenie priečinka v prieskumníkovi Windows
        Process.Start("explorer.exe", userFolder)
    End Sub

    Private Sub btnZistitAktualnuVerziu_Click(sender As Object, e As EventArgs) Handles btnZistitAktualnuVerziu.Click

        Dim edgeVerzia As String = String.Empty
        Dim lokalDrivers As String = String.Empty
        Dim onlineLatestDriverVersion As String = String.Empty

        edgeVerzia = DajEdgeVerziu()
        ' At most three local versions are shown.
        lokalDrivers = String.Join(", ", DajLokalDrivers(3))
        onlineLatestDriverVersion = DajLatestStableDriverVersion()

        ' Vrátenie výsledkov
        Info.Oznam(String.Format(My.Resources.Resources.NastaveniaparPuApiTatrabankaLokalnaVerziaEdge0, edgeVerzia),
                   String.Format(My.Resources.Resources.NastaveniaparPuApiTatrabankaLokalnyDriver0, lokalDrivers),
                   String.Format(My.Resources.Resources.NastaveniaparPuApiTatrabankaOnlineNajnovsiDostupnyDriver0, onlineLatestDriverVersion))

    End Sub

    Public Function DajEdgeVerziu() As String
        Dim registryPaths As String() = New String() {
            "HKEY_CURRENT_USER\Software\Microsoft\Edge\BLBeacon",
            "HKEY_LOCAL_MACHINE\Software\Microsoft\Edge\BLBeacon",
            "HKEY_LOCAL_MACHINE\Software\WOW6432Node\Microsoft\Edge\BLBeacon"
        }

        For Each registryPath As String In registryPaths
            Try
                ' Pokus o čítanie hodnoty
                Dim edgeVerzia As Object = Registry.GetValue(registryPath, "version", Nothing)
                If edgeVerzia IsNot Nothing Then
                    Return edgeVerzia.ToString()
                End If
            Catch
                ' Ignorovanie chyby a pokračovanie na ďalšiu cestu
            End Try
        Next

        Return String.Empty
    End Function

    Private Function DajLokalDrivers(Optional poslednychX As Integer = 0) As List(Of String)
        Dim driverVersions As New List(Of String)

        If Directory.Exists(path_localEdgeDrivers) Then
            For Each dir As String In Directory.GetDirectories(path_localEdgeDrivers)
                driverVersions.Add(Path.GetFileName(dir))
            Next
        End If

        ' Ak je zadané poslednychX, zobrazí iba posledných x verzií
        If poslednychX <> 0 AndAlso driverVersions.Count > poslednychX Then
            ' This sorts the folder names as strings, not as versions. For example "99.0.1" sorts
            ' above "130.0.1" because '9' > '1'. When the count is at most poslednychX, the list
            ' is returned in the order GetDirectories gave it, unsorted. Zero means no limit.
            driverVersions = driverVersions.OrderByDescending(Function(v) v).Take(poslednychX).ToList()
        End If

        Return driverVersions
    End Function

    Private Function DajLatestStableDriverVersion() As String
        Try
            Dim onlinelastestEdgeDriverVersion As String = path_onlineLatestEdgeDriverVersion
            Using client As New HttpClient()

                ' This blocks synchronously until the download completes.
                Dim fileBytes As Byte() = client.GetByteArrayAsync(onlinelastestEdgeDriverVersion).GetAwaiter().GetResult()

                ' Pokúsime sa dekódovať ako UTF-16 (typické pre PowerShell 5.x)
                Dim content As String
                ' Bytes FF FE at the start mark UTF-16 little-endian. Any other content is read as
                ' UTF-8.
                If fileBytes.Length >= 2 AndAlso fileBytes(0) = &HFF AndAlso fileBytes(1) = &HFE Then
                    ' BOM pre UTF-16 LE
                    content = System.Text.Encoding.Unicode.GetString(fileBytes)
                Else
                    ' Ak nie je UTF-16, skúsime UTF-8
                    content = System.Text.Encoding.UTF8.GetString(fileBytes)
                End If

                ' UTF8.GetString and Unicode.GetString keep a byte order mark as the character
                ' U+FEFF, and Trim does not remove it, so TrimStart strips it. Otherwise the
                ' version string would fail Version.TryParse and would end up in the download URL
                ' and folder name.
                Dim onlineLatestDriverVersion As String = content.Trim().TrimStart(ChrW(&HFEFF))

                Return onlineLatestDriverVersion
            End Using
        Catch ex As Exception
            ' Any network or decoding failure yields an empty string. Callers treat that as no
            ' version found.
            Return String.Empty
        End Try
    End Function

    Private Sub btnStiahnutAktualnuVerziu_Click(sender As Object, e As EventArgs) Handles btnStiahnutAktualnuVerziu.Click


        ' Zistíme dostupné driver verzie

        Dim onlinelastestEdgeDriverVersion As String = DajLatestStableDriverVersion()

        Dim parsedDriverVersion As Version = Nothing
        ' Version.TryParse rejects anything that is not a dotted number, such as an error page.
        ' The unparsed string is what builds the URL and folder name.
        If onlinelastestEdgeDriverVersion.IsEmpty OrElse Not Version.TryParse(onlinelastestEdgeDriverVersion, parsedDriverVersion) Then
            Info.Zakaz(My.Resources.Resources.NastaveniaparPuApiTatrabankaCielovaVerziaNenajdena)
            Exit Sub
        End If

        Dim onlineDownloadEdgeDriverVersion As String = path_onlineDownloadEdgeDriverVersion.Replace(path_onlineDownloadEdgeDriverVersion_cisloVerziePlaceholder, onlinelastestEdgeDriverVersion)

        ' 1. Stiahnutie aktuálneho edgedriver s validaciou (uložíme do temp priečinka, budme pracovať lokálne)
        AplikaciaWin.WaitCursorStart()

        Dim zipPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "edgedriver_" & onlinelastestEdgeDriverVersion & ".zip")

        Try
            Using client As New HttpClient()
                Dim fileBytes As Byte() = client.GetByteArrayAsync(onlineDownloadEdgeDriverVersion).GetAwaiter().GetResult()
                IO.File.WriteAllBytes(zipPath, fileBytes)
            End Using
            Thread.Sleep(12000)
        Catch ex As Exception
            Info.Zakaz(My.Resources.Resources.NastaveniaparPuApiTatrabankaChybaPriStahovaniSuboru & ex.Message)
            ' Finally still runs on Exit Sub, so the wait cursor is ended on failure too.
            Exit Sub
        Finally
            AplikaciaWin.WaitCursorEnd()
        End Try
        ' The cursor is started again for the extraction phase, which has its own Finally.
        AplikaciaWin.WaitCursorStart()

        ' 2. Kde chceme nakoniec rozbaliť driver (adresu poskladáme z našej znalosti, nehľadáme ho, nehľadáme verzii napriklad pre edge)
        Dim driverTargetPath As String = IO.Path.Combine(path_localEdgeDrivers, onlinelastestEdgeDriverVersion)

        Try
            ' Vytvorenie cieľového priečinka
            If Not IO.Directory.Exists(driverTargetPath) Then
                IO.Directory.CreateDirectory(driverTargetPath)
                Thread.Sleep(1000)
            End If

            ' ExtractToDirectory nefunguje (väčšinou kvôli bezpečnostným obmedzeniam v .NET Framework 4.6.2)

            Dim psi As New ProcessStartInfo() With {
                .FileName = "powershell.exe",
                .Arguments =
                    "-NoProfile -ExecutionPolicy Bypass -Command ""Expand-Archive -Force -LiteralPath '" & zipPath.Replace("'", "''") & "' -DestinationPath '" & driverTargetPath.Replace("'", "''") & "'""",
                .UseShellExecute = False,
                .CreateNoWindow = True
            }
            Using p As Process = Process.Start(psi)
                p.WaitForExit()
                If p.ExitCode <> 0 Then
                    Info.Zakaz("Zip: " & p.ExitCode)
                End If
            End Using

        Catch ex As Exception
            Info.Zakaz(My.Resources.Resources.NastaveniaparPuApiTatrabankaChybaPriRozbalovaniSuboru & ex.Message)
            Exit Sub

        Finally
            ' The temporary zip is deleted whether extraction succeeded or not.
            AplikaciaWin.WaitCursorEnd()

            ' 3. Vymazať dočasný ZIP
            If IO.File.Exists(zipPath) Then IO.File.Delete(zipPath)
        End Try

        ' 3. Aktualizovať konfiguráciu 
        ' nemame dokumentaviu ako sa to ma pouzit tak sme ju v app uplne vypustili len oznamime ze bol uspesne stiahnuty pokial to cakal o cokolvek v appke tak to odmaze, niekedy bude plus sa to nanovo naintaluje a ok tak pojde dalej
        Info.Oznam(My.Resources.Resources.NastaveniaparPuApiTatrabankaEdgeDriverBolUspesneStiahnuty, driverTargetPath)

    End Sub

    Private Sub btnStiahnutAktualnuVerziuV2_Click(sender As Object, e As EventArgs) Handles btnStiahnutAktualnuVerziuV2.Click
        Info.Oznam(My.Resources.Resources.NastaveniaparPuApiTatrabankaAkVamPoZatvoreniTohtoOkienkaOtvoriObnedorSkStrankuDriverJeUspesneStiahnuty)
        ' Creating a driver through the default service lets Selenium resolve a matching driver
        ' itself. If the page opens, a working driver is in place.
        Dim service As EdgeDriverService = EdgeDriverService.CreateDefaultService()
        service.HideCommandPromptWindow = True
        Dim driver As IWebDriver = New EdgeDriver(service)
        driver.Navigate().GoToUrl("https://obnedor.sk/")
    End Sub
    Private Sub btnManualneStiahnutDriver_Click(sender As Object, e As EventArgs) Handles btnManualneStiahnutDriver.Click

        Dim lSprava As String = My.Resources.Resources.NastaveniaparPuApiTatrabankaVPripadeZeMicrosoftSchovaInformaciuOPoslednejVerziiJePotrebneJuNajstAStiahnutRucne & vbCrLf & vbCrLf &
                      My.Resources.Resources.NastaveniaparPuApiTatrabanka1ZiskanieSpravnejVerzieStiahnutieStableChannelX64ZHttpsDeveloperMicrosoftComEnUsMicrosoftEdgeToolsWebdriv & vbCrLf &
                          My.Resources.Resources.NastaveniaparPuApiTatrabanka2VytvorimePriecinokPreVerziu2aVojdemeDoPriecinkaCUsersPouzivatelskeMenoPCCacheSeleniumMsedgedriverWin64Zj & vbCrLf &
                      My.Resources.Resources.NastaveniaparPuApiTatrabanka2bVytvorimeNovyPriecinokAPremenujemeHoAbyVNazveMalCisloVerzieZBodu1NadX64JeTextAkoNaprVersion1470391298Ta & vbCrLf &
                          My.Resources.Resources.NastaveniaparPuApiTatrabanka3ObsahStiahnutehoZipSuboruZBodu1SkopirujemeDoPriecinkaVytvorenehoVBode2TakzeBudemeMatCUsersPouzivatelskeM
        Info.ZobrazitText(My.Resources.Resources.NastaveniaparPuApiTatrabankaStiahnutieEdgeDriveru, lSprava, False, False)

        System.Diagnostics.Process.Start("https://developer.microsoft.com/en-us/microsoft-edge/tools/webdriver/#downloads")
        ' The cache folder is opened only when this call had to create it.
        If Not Directory.Exists(path_localEdgeDrivers) Then
            Try
                IO.Directory.CreateDirectory(path_localEdgeDrivers)
                System.Threading.Thread.Sleep(100)
                Process.Start(path_localEdgeDrivers)
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
