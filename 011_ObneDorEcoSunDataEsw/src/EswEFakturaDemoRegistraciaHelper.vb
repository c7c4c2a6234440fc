' Runs the demo registration workflow over requests stored in LHostingDemoUlozisko. Registruj
' picks due requests, takes a per-tax-ID lock on each and runs LHostingDemoRegistracnyPostup. Once
' credentials exist, it mails the customer, and it alerts the internal mailbox about errors or
' steps stuck too long. Manual admin commands go through VykonajPokyn under the same lock, so they
' never overlap the worker on one request. The workflow's token step uses a headless Edge session
' that reuses a browser profile signed in beforehand through PrvotneOdlozenieCookiesPreSelenium.
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Edge
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class EswEFakturaDemoRegistraciaHelper

    ''' <summary>
    ''' Snapshot returned to the UI; it copies only the phase, message and notification status from
    ''' the stored state.
    ''' </summary>
    Public Class PrehladRegistracie

        Public Property Faza As eLHostingDemoFaza
        Public Property Sprava As String
        Public Property Notifikacia As String

    End Class

    Private ReadOnly ADE As AplikaciaDataEcosun
    Private ReadOnly config As LHostingDemoIntegratorNastavenia
    Private Const KomuObnedorNotifikacia As String = "podpora@dodavatel.example"
    ''' <summary>
    ''' Shared by all instances in the process: maps the fingerprint of a global error text to the
    ''' UTC time it was last mailed, for the one-hour dedup in NotifikujGlobalnuChybu.
    ''' </summary>
    Private Shared ReadOnly PosledneGlobalneChyby As New Dictionary(Of String, DateTime)

    Public Sub New(ADE As AplikaciaDataEcosun, Optional config As LHostingDemoIntegratorNastavenia = Nothing)

        Me.ADE = ADE
        ' Without explicit settings they are loaded once here, so storage, the integrator client
        ' and both browser paths in this instance use the same values.
        Me.config = If(config, LHostingDemoIntegratorNastavenia.Nacitaj())

    End Sub

    ''' <summary>
    ''' Vráti používateľovi zrozumiteľný prehľad stavu a notifikácie žiadosti.
    ''' </summary>
    Public Function DajPrehlad(ziadost As tEswEFakturaDemoRegistracia) As PrehladRegistracie

        ' OverenaZiadost throws when the selected request no longer matches the stored state, so
        ' the UI gets an error instead of another request's overview.
        Dim stav = OverenaZiadost(New LHostingDemoUlozisko(ADE, config), ziadost)
        Return New PrehladRegistracie() With {.Faza = stav.Faza, .Sprava = stav.Sprava, .Notifikacia = stav.Notifikacia}

    End Function

    ''' <summary>
    ''' Používateľ obnovil prístup k dátovému skladu a governance; spustí ďalší pokus bez nového secretu.
    ''' </summary>
    Public Sub PotvrdNevykonanieOperacie(ziadost As tEswEFakturaDemoRegistracia)

        VykonajPokyn(ziadost, "retry")

    End Sub

    ''' <summary>
    ''' Row-level governance je správne nastavené; povolí obnovu secretu bez reset callu.
    ''' </summary>
    Public Sub PovolObnovuSecretu(ziadost As tEswEFakturaDemoRegistracia)

        ' Recover only sets a flag. The next Registruj pass sees ObnovaPovolena through
        ' MaSpracovat and passes it to SpracujAsync.
        VykonajPokyn(ziadost, "recover")

    End Sub

    ''' <summary>
    ''' Admin chce okamžite zopakovať odoslanie notifikácie, aj keď predchádzajúca koncová chyba vypršala.
    ''' </summary>
    Public Sub PovolOpakovanieNotifikacie(ziadost As tEswEFakturaDemoRegistracia)
        ' Clearing Notifikacia and returning to PripravenePoverenia makes MaSpracovat treat the
        ' request as due at once, so the next worker pass resends the customer mail.
        VykonajPokyn(ziadost, "notify")
    End Sub

    ''' <summary>
    ''' Vykoná ručný zásah v rovnakom durable lease ako automatický worker, aby sa UI a background flow neprekrývali.
    ''' </summary>
    Private Sub VykonajPokyn(ziadost As tEswEFakturaDemoRegistracia, pokyn As String)

        Dim ulozisko As New LHostingDemoUlozisko(ADE, config)
        ' Validation runs before locking, but the state is loaded again under the lock, because
        ' another process may change it in between.
        OverenaZiadost(ulozisko, ziadost)
        Using zamok = ulozisko.SkusZamknut(ziadost.ZakaznikDIC)
            ' SkusZamknut returns Nothing while another holder owns the lease. Manual commands
            ' fail immediately, whereas Registruj just skips the request.
            If zamok Is Nothing Then Throw New InvalidOperationException("Žiadosť spracúva iný proces. Skúste neskôr.")
            Dim aktualny = zamok.Nacitaj()
            ' Audit identity: the application login name, or the OS user when there is none, plus
            ' the machine name, e.g. "user@HOST".
            Dim pouzivatel = $"{If(CType(ADE.AktualnyUzivatel, tUzivatelBase)?.LoginMeno, Environment.UserName)}@{Environment.MachineName}"
            Select Case pokyn
                Case "retry"
                    Dim postup = VytvorPostup(zamok)
                    postup.PotvrdNevykonanieOperacie(aktualny, pouzivatel)
                Case "recover"
                    ' Recovery is accepted only while the request waits for client verification
                    ' and activation has already been confirmed.
                    If aktualny.Faza <> eLHostingDemoFaza.VyziadujeOverenieKlienta OrElse Not aktualny.AktivaciaPotvrdena Then Throw New InvalidOperationException("Obnova secretu nie je v tomto stave povolená.")
                    aktualny.ObnovaPovolena = True
                    aktualny.ObnovuPovolil = pouzivatel
                    zamok.Uloz(aktualny)
                Case "notify"
                    ' The customer mail is resent only when credentials already exist.
                    If Not aktualny.MaPoverenia() Then Throw New InvalidOperationException("Prístup zatiaľ nie je pripravený.")
                    aktualny.Notifikacia = Nothing
                    aktualny.Faza = eLHostingDemoFaza.PripravenePoverenia
                    zamok.Uloz(aktualny)
                Case Else
                    Throw New InvalidOperationException("Neznámy pokyn demo registrácie.")
            End Select
        End Using

    End Sub

    ''' <summary>
    ''' Loads the state by the request's tax ID and requires its Id to equal the request's Oid. A
    ''' state stored under the same tax ID for a different request is rejected, not reused.
    ''' </summary>
    Private Shared Function OverenaZiadost(ulozisko As LHostingDemoUlozisko, ziadost As tEswEFakturaDemoRegistracia) As LHostingDemoRegistracnyPostup.StavRegistracie

        If ziadost Is Nothing Then Throw New InvalidOperationException("Chýba vybraná žiadosť.")
        Dim stav = ulozisko.Nacitaj(ziadost.ZakaznikDIC)
        If stav Is Nothing OrElse stav.Id <> ziadost.Oid Then Throw New InvalidOperationException("Vybraná žiadosť nepatrí aktuálnemu testovaciemu prostrediu. Staré prístupy sa neobnovujú automaticky.")
        Return stav

    End Function

    ''' <summary>
    ''' Builds the workflow against the fixed test base address. The token step wraps the
    ''' synchronous RegistrujVpdsDemoToken in a completed Task, and zamok.Uloz is the save callback,
    ''' so every save the workflow makes goes through the held lock.
    ''' </summary>
    Protected Overridable Function VytvorPostup(zamok As LHostingDemoUlozisko.ZamokRegistracie) As LHostingDemoRegistracnyPostup

        Dim testBaseUrl = "https://test-sapisk.datahosting.sk"
        Dim integrator = New LHostingIntegratorClient(testBaseUrl, config.IntegratorId, config.XIntegratorToken, ADE, Nothing)
        Return New LHostingDemoRegistracnyPostup(integrator, config, Function(stav) Task.FromResult(RegistrujVpdsDemoToken(stav)), AddressOf zamok.Uloz, Nothing)

    End Function

    ''' <summary>
    ''' Nothing processes every due request; a list limits the pass to requests whose Oid is in it.
    ''' </summary>
    Public Sub Registruj(Optional registrujIbaTieto As List(Of tEswEFakturaDemoRegistracia) = Nothing)

        Try
            Dim ulozisko As New LHostingDemoUlozisko(ADE, config)
            Dim cielovePodanie As HashSet(Of Guid) = If(registrujIbaTieto Is Nothing, Nothing, New HashSet(Of Guid)(registrujIbaTieto.Select(Function(x) x.Oid)))
            ' Only due requests are kept, oldest ZmenaUtc first, and at most 10 per call. Example:
            ' with 25 due requests and no list, the 10 least recently changed are handled; with a
            ' list of 3, at most those 3.
            Dim sBezSecretom As List(Of LHostingDemoRegistracnyPostup.StavRegistracie) = ulozisko.NacitajVsetky().Where(Function(x) MaSpracovat(x) AndAlso (cielovePodanie Is Nothing OrElse cielovePodanie.Contains(x.Id))).OrderBy(Function(x) x.ZmenaUtc).Take(10).ToList()
            For Each prihlasenie As LHostingDemoRegistracnyPostup.StavRegistracie In sBezSecretom
                Try
                    Using zamok = ulozisko.SkusZamknut(prihlasenie.Dic)
                        ' Another process holds this request; it is skipped and picked up again by
                        ' a later pass.
                        If zamok Is Nothing Then Continue For
                        Dim stav = zamok.Nacitaj()
                        ' Checked again on the state loaded under the lock, because the
                        ' NacitajVsetky snapshot may already be stale.
                        If Not MaSpracovat(stav) Then Continue For
                        Try
                            Dim postup = VytvorPostup(zamok)
                            ' Blocks on the async workflow. The stored recovery permission becomes
                            ' the workflow's recovery flag.
                            postup.SpracujAsync(stav, stav.ObnovaPovolena).GetAwaiter().GetResult()
                            'Notifikácia sa spúšťa až po každom kroku postupu, aj ukončenom, aby zákazník dostal email pri nasadení credentials alebo potvrdení aktivácie.
                            If stav.MaPoverenia() Then Notifikuj(stav, zamok)
                        Catch ex As Exception
                            ' Reloaded instead of reusing stav, because the workflow may have
                            ' saved progress through zamok.Uloz. Only the exception type name is
                            ' recorded, so no exception message is stored.
                            Dim aktualny = zamok.Nacitaj()
                            aktualny.PoslednaChyba = $"Spracovanie kroku {aktualny.Faza} zlyhalo ({ex.GetType().Name})."
                            aktualny.Sprava = aktualny.PoslednaChyba
                            zamok.Uloz(aktualny)
                        Finally
                            Dim aktualny = zamok.Nacitaj()
                            ' Stuck check: no error recorded, no credentials yet, and the phase
                            ' was entered more than 15 minutes ago. Example: FazaOdUtc 10:00 and
                            ' now 10:16 sets the message; at 10:14 nothing changes.
                            If String.IsNullOrWhiteSpace(aktualny.PoslednaChyba) AndAlso Not aktualny.MaPoverenia() AndAlso DateTime.UtcNow.Subtract(aktualny.FazaOdUtc) > TimeSpan.FromMinutes(15) Then aktualny.PoslednaChyba = $"Registrácia zostáva v kroku {aktualny.Faza} dlhšie ako 15 minút."
                            ' Does nothing when there is no error; otherwise it alerts at most
                            ' once per hour for the same phase and error.
                            NotifikujObnedor(aktualny, zamok)
                            ' NotifikujObnedor may already have saved; this save also keeps
                            ' the stuck message written above.
                            zamok.Uloz(aktualny)
                        End Try
                    End Using
                Catch ex As Exception
                    ' Failures outside the workflow call, such as locking, loading or saving,
                    ' become a deduplicated global alert, and the loop continues with the next
                    ' request.
                    NotifikujGlobalnuChybu($"Databázové spracovanie registrácie zlyhalo ({ex.GetType().Name}).")
                End Try
            Next
        Catch ex As Exception
            ' Failures before or around the loop are alerted and then rethrown to the caller.
            NotifikujGlobalnuChybu($"Kontrola registračných žiadostí zlyhala ({ex.GetType().Name}).")
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Clock used by MaSpracovat and Notifikuj. A derived class can override it to control the
    ''' one-minute retry and the phase timestamps.
    ''' </summary>
    Protected Overridable ReadOnly Property TerazUtc As DateTime
        Get
            Return DateTime.UtcNow
        End Get
    End Property

    ''' <summary>
    ''' Decides whether a request is due. In the verification phase it is due only when recovery is
    ''' permitted. In the ready and done phases it is due when no notification was attempted, or
    ''' when the status is Failed, Sending or NeedsCheck and the last change is at least a minute
    ''' old. Sent or any other status is never due. Every other phase is always due.
    ''' </summary>
    Private Function MaSpracovat(stav As LHostingDemoRegistracnyPostup.StavRegistracie) As Boolean

        Select Case stav.Faza
            Case eLHostingDemoFaza.VyziadujeOverenieKlienta
                Return stav.ObnovaPovolena
            Case eLHostingDemoFaza.PripravenePoverenia, eLHostingDemoFaza.Vybavena
                If String.IsNullOrEmpty(stav.Notifikacia) Then Return True
                ' Example: status Failed with ZmenaUtc 10:00:30 is not due at 10:01:00 (30 s) but
                ' is due at 10:01:30.
                If stav.Notifikacia = "Failed" OrElse stav.Notifikacia = "Sending" OrElse stav.Notifikacia = "NeedsCheck" Then Return TerazUtc.Subtract(stav.ZmenaUtc) >= TimeSpan.FromMinutes(1)
                Return False
            Case Else
                Return True
        End Select

    End Function

    Private Sub NotifikujObnedor(stav As LHostingDemoRegistracnyPostup.StavRegistracie, zamok As LHostingDemoUlozisko.ZamokRegistracie)

        If String.IsNullOrWhiteSpace(stav.PoslednaChyba) Then Return
        Dim odtlacok = LHostingDemoProtokol.Odtlacok($"{stav.Faza}|{stav.PoslednaChyba}")
        ' The fingerprint covers the phase and the error, so a new error or phase mails at once,
        ' while an identical pair within the hour is suppressed.
        If stav.ObnedorNotifikaciaHash = odtlacok AndAlso DateTime.UtcNow.Subtract(stav.ObnedorNotifikaciaUtc) < TimeSpan.FromHours(1) Then Return
        stav.ObnedorNotifikaciaHash = odtlacok
        stav.ObnedorNotifikaciaUtc = DateTime.UtcNow
        ' The dedup stamp is saved before sending, so a failed send is not retried within the hour
        ' either.
        zamok.Uloz(stav)
        Dim telo = $"Žiadosť: {stav.Id:D}{vbCrLf}Krok: {stav.Faza}{vbCrLf}{stav.PoslednaChyba}{vbCrLf}Podrobnosti sú v ESW prehľade demo registrácií."
        PosliMailNam($"ERROR - eFaktúra demo registrácia - {stav.Faza}", telo)

    End Sub

    Private Sub NotifikujGlobalnuChybu(sprava As String)

        'Globálne chyby bez Guid sa posielajú osobitným kľúčom; spamovú slučku uhasí hodinový dedup.
        Dim odtlacok = LHostingDemoProtokol.Odtlacok($"{config.DataEnvironmentId}|{config.IntegratorId}|{sprava}")
        ' The dictionary is shared across instances and threads. The check and the update happen
        ' together under the lock, so two concurrent callers cannot both send the same alert.
        SyncLock PosledneGlobalneChyby
            Dim posledna As DateTime
            If PosledneGlobalneChyby.TryGetValue(odtlacok, posledna) AndAlso DateTime.UtcNow.Subtract(posledna) < TimeSpan.FromHours(1) Then Return
            PosledneGlobalneChyby(odtlacok) = DateTime.UtcNow
        End SyncLock
        PosliMailNam("ERROR - eFaktúra demo registrácia", sprava)

    End Sub

    ''' <summary>
    ''' Exceptions and the send result are both ignored, so internal alerts never change
    ''' registration state or interrupt the worker.
    ''' </summary>
    Private Sub PosliMailNam(predmet As String, telo As String)

        Try
            OdosliNotifikaciu(KomuObnedorNotifikacia, predmet, telo)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Sends the customer mail once. The status is set to Sending and saved before mailing, so an
    ''' interruption leaves Sending, which MaSpracovat retries after a minute.
    ''' </summary>
    Private Sub Notifikuj(stav As LHostingDemoRegistracnyPostup.StavRegistracie, zamok As LHostingDemoUlozisko.ZamokRegistracie)

        If stav.Notifikacia = "Sent" Then Return
        ' Sent and any unknown status end here; only empty, Failed, Sending and NeedsCheck
        ' continue.
        If Not String.IsNullOrEmpty(stav.Notifikacia) AndAlso stav.Notifikacia <> "Failed" AndAlso stav.Notifikacia <> "Sending" AndAlso stav.Notifikacia <> "NeedsCheck" Then Return
        ' The phase clock restarts only on entering PripravenePoverenia, so repeated retries do
        ' not reset the 15-minute stuck timer.
        If stav.Faza <> eLHostingDemoFaza.PripravenePoverenia Then stav.FazaOdUtc = TerazUtc
        stav.Faza = eLHostingDemoFaza.PripravenePoverenia
        stav.Notifikacia = "Sending"
        zamok.Uloz(stav)
        Dim zakaznikOdoslany = PosliMailZakaznik(stav)
        'Notifikacia sleduje výsledok zákazníckeho mailu; interné alerty idú cez OBNEDOR notifikačnú schránku.
        stav.Notifikacia = If(zakaznikOdoslany, "Sent", "Failed")
        ' On success the request moves to Vybavena with a fresh phase time. On failure it stays in
        ' PripravenePoverenia with status Failed and an error, so it is retried after a minute and
        ' the Finally block alerts internally.
        If zakaznikOdoslany Then stav.FazaOdUtc = TerazUtc
        stav.Faza = If(zakaznikOdoslany, eLHostingDemoFaza.Vybavena, eLHostingDemoFaza.PripravenePoverenia)
        stav.Sprava = If(zakaznikOdoslany, "Demo prístup je pripravený; notifikácia bola odoslaná.", "Demo prístup je pripravený; neúspešné odoslanie notifikácie sa automaticky zopakuje.")
        stav.PoslednaChyba = If(zakaznikOdoslany, Nothing, "Odoslanie zákazníckej notifikácie zlyhalo.")
        zamok.Uloz(stav)

    End Sub

    Private Function PosliMailZakaznik(stav As LHostingDemoRegistracnyPostup.StavRegistracie) As Boolean

        Try
            ' A missing address counts as a failed send and is retried on later passes like any
            ' other failure.
            If String.IsNullOrWhiteSpace(stav.Email) Then Return False
            ' Parsing the address throws for an invalid format; the Catch turns that into a failed
            ' send.
            Dim email = New System.Net.Mail.MailAddress(stav.Email)
            Dim telo = String.Join(vbCrLf, "Dobrý deň,", "", "demo prístup k eFaktúram v EcoSune je pripravený.", "V pôvodnom dátovom prostredí otvorte Systém -> OASIS -> eFaktúra a znova použite tlačidlo registrácie demo účtu. EcoSun bezpečne načíta pripravené prihlasovacie údaje.", "", "Tento mail neobsahuje heslo ani registračný kľúč.")
            ' Requests from the online variant replace the whole body with instructions for that
            ' product.
            If stav.ZEcoSunOnline Then telo = String.Join(vbCrLf, "Dobrý deň,", "", "demo prístup k eFaktúram v EcoSun Online je pripravený.", "V EcoSun Online sa vráťte do nastavení eFaktúry v dátovom prostredí, z ktorého ste odoslali žiadosť.", "", "Tento mail neobsahuje heslo ani registračný kľúč.")
            Dim produktovyNazov = If(stav.ZEcoSunOnline, "EcoSun Online", "EcoSun")
            Return OdosliNotifikaciu(stav.Email, $"{produktovyNazov} eFaktúra – demo prístup pripravený", telo)
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Odošle notifikáciu synchrónne a vráti, či sa ju podarilo odoslať.
    ''' </summary>
    Protected Overridable Function OdosliNotifikaciu(email As String, predmet As String, telo As String) As Boolean

        MailyEcoSun.Start(ADE)
        ' A web application sends through the relay service; otherwise mail goes directly. Item1
        ' of the returned tuple is the success flag.
        Dim sposobOdoslania = If(ADE.SpolocneAppData.JeWebApp, eMailySposobOdoslania.odoslatPostouPomocouPoternejSluzby, eMailySposobOdoslania.odoslatPostouPriamo)
        Return MailyEcoSun.PosliSynchronneVratVysledok(email, String.Empty, String.Empty, predmet, telo, eMailyFormatTela.html, sposobOdoslania, New FileInfo() {}).Item1

    End Function

    ''' <summary>
    ''' One-time interactive setup. It opens a visible Edge window on the worker's persistent
    ''' profile at the token page so a user can sign in. It then blocks until the window is closed,
    ''' leaving the session cookies in the profile for RegistrujVpdsDemoToken.
    ''' </summary>
    Public Sub PrvotneOdlozenieCookiesPreSelenium()

        ' The path must be absolute, because the headless worker opens the same directory later.
        If String.IsNullOrWhiteSpace(config.OverTokenProfilAdresar) OrElse Not Path.IsPathRooted(config.OverTokenProfilAdresar) Then Throw New InvalidOperationException("V konfigurácii nastavte absolútnu cestu Edge profilu workera.")
        Directory.CreateDirectory(config.OverTokenProfilAdresar)
        Dim options As New EdgeOptions
        options.AddArgument($"--user-data-dir={config.OverTokenProfilAdresar}")
        Dim driver As EdgeDriver = Nothing
        Try
            driver = New EdgeDriver(options)
            driver.Navigate().GoToUrl("https://www.overtoken.sk/generate")
            'Používateľ dá Close alebo Quit; cookies sa zapíšu do explicitne zdieľaného Edge profilu.
            Do
                Threading.Thread.Sleep(500)
                Try
                    ' Polled every 500 ms. Zero open windows or a WebDriverException (the browser
                    ' is already gone) ends the wait.
                    If driver.WindowHandles.Count = 0 Then Exit Do
                Catch ex As WebDriverException
                    Exit Do
                End Try
            Loop
        Finally
            If driver IsNot Nothing Then
                Try
                    ' Quit errors are ignored, but Dispose runs regardless.
                    driver.Quit()
                Catch ex As WebDriverException
                Finally
                    driver.Dispose()
                End Try
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Token step for the workflow. It returns False when the profile directory is missing, the
    ''' logged-in page is not detected, or anything throws. The webhook status fields are reset
    ''' first, so values from an earlier attempt do not remain.
    ''' </summary>
    Private Function RegistrujVpdsDemoToken(stav As LHostingDemoRegistracnyPostup.StavRegistracie) As Boolean

        stav.WebhookHttpStatus = 0
        stav.WebhookPrijimacStatus = 0
        If Not Directory.Exists(config.OverTokenProfilAdresar) Then Return False
        ' Anonymous object serialized as the webhook body; its property names become the JSON
        ' keys.
        Dim webhook = New With {.url = config.WebhookUrl, .secret = config.WebhookSecret, .dic1 = "DIC_PLACEHOLDER", .dic2 = stav.Dic, .legalName = stav.Nazov, .companyEmail = config.KontaktEmail, .companyPhone = config.KontaktTelefon}
        Dim options As New EdgeOptions
        options.AddArgument($"--user-data-dir={config.OverTokenProfilAdresar}")
        options.AddArgument("--headless=new")
        Try
            Using driver As New EdgeDriver(options)
                driver.Manage().Timeouts().PageLoad = TimeSpan.FromSeconds(60)
                driver.Manage().Timeouts().AsynchronousJavaScript = TimeSpan.FromSeconds(60)
                driver.Navigate().GoToUrl("https://www.overtoken.sk/generate")
                Dim dashboardNacitany As Boolean = False
                ' Up to 30 checks 500 ms apart (about 15 s plus script time) for a logout button,
                ' which shows that the saved profile session is still signed in.
                For i As Integer = 1 To 30
                    dashboardNacitany = Convert.ToBoolean(CType(driver, IJavaScriptExecutor).ExecuteScript("return Array.from(document.querySelectorAll('button')).some(b => (b.textContent || '').trim() === 'Odhlásiť sa' || b.querySelector('svg.lucide-log-out'));"))
                    If dashboardNacitany Then Exit For
                    Threading.Thread.Sleep(500)
                Next
                If Not dashboardNacitany Then Return False

                'Webhook dôveruje uloženej session prehliadača.
                Dim payload = JsonConvert.SerializeObject(webhook)
                Dim diagnostika = SAPIHttpDiagnostika.Zacni("POST", "https://www.overtoken.sk/api/v1/webhook-send", New Dictionary(Of String, IEnumerable(Of String)) From {{"Content-Type", {"application/json"}}}, payload, Nothing)
                ' The request runs inside the page with same-origin credentials, so the browser's
                ' stored session authenticates it. Selenium passes the completion callback as the
                ' last argument. A network error reports status 0 with the error text instead of
                ' rejecting. The wait is bounded by the 60-second async script timeout set above.
                Dim script = "const json = arguments[0]; const done = arguments[arguments.length-1];" &
                "fetch('/api/v1/webhook-send',{method:'POST',credentials:'same-origin',headers:{'Content-Type':'application/json'},body:json})" &
                ".then(async r=>{const text=await r.text();let b={};try{b=JSON.parse(text);}catch{}done(JSON.stringify({status:r.status,upstreamStatus:b.upstream?.status||0,responseBody:text,responseHeaders:Object.fromEntries(r.headers.entries())}));})" &
                ".catch(e=>done(JSON.stringify({status:0,upstreamStatus:0,error:String(e)})));"
                Dim response As JObject
                Dim vysledok As String
                Try
                    response = JObject.Parse(Convert.ToString(CType(driver, IJavaScriptExecutor).ExecuteAsyncScript(script, payload)))
                    Dim hlavicky = New Dictionary(Of String, IEnumerable(Of String))
                    If TypeOf response("responseHeaders") Is JObject Then
                        For Each hlavicka As JProperty In DirectCast(response("responseHeaders"), JObject).Properties()
                            hlavicky(hlavicka.Name) = {CStr(hlavicka.Value)}
                        Next
                    End If
                    ' The diagnostic record gets the response body, or the error text when no body
                    ' came back.
                    diagnostika?.Dokonci(CInt(response("status")), hlavicky, If(CStr(response("responseBody")), CStr(response("error"))), Nothing, Nothing)
                    ' Reduced to the two numeric statuses. A missing upstream status is already 0
                    ' from the script.
                    vysledok = JsonConvert.SerializeObject(New With {.status = CInt(response("status")), .upstreamStatus = CInt(response("upstreamStatus"))})
                Catch ex As Exception
                    diagnostika?.ZapisChybu(ex)
                    Throw
                End Try
                ' Statuses are copied to the stored state only when the keys exist, so a request
                ' that fails before this point keeps the zeros set at the start.
                Dim ok = JsonConvert.DeserializeObject(Of Dictionary(Of String, Integer))(vysledok)
                If ok IsNot Nothing Then
                    If ok.ContainsKey("status") Then stav.WebhookHttpStatus = ok("status")
                    If ok.ContainsKey("upstreamStatus") Then stav.WebhookPrijimacStatus = ok("upstreamStatus")
                End If
                ' Delivery is judged by SAPILHosting.OverTokenWebhookDoruceny from these two
                ' statuses alone, not from the response body.
                Return SAPILHosting.OverTokenWebhookDoruceny(Convert.ToString(vysledok))
            End Using
        Catch
            Return False
        End Try

    End Function

End Class
