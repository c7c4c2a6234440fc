' Gives derived e-invoice windows a common base: it picks the endpoint and client credentials,
' builds the SAPILHosting client, writes a text log, and turns each API result into a
' tEfakturaUdalost record. A derived class calls InicializujApiClient with baseUrl, clientID and
' clientSecret and performs a request. It then passes the APISAPIResult to ZapisUdalosti, together
' with the timing, attachment and export data held in EfakturaSapiUdalostParametre. ZapisUdalosti
' fills the record through DajVysvetlenieStatusKodu, NacitajReqestParam, NacitajResponseParam and
' DajKorektnyRetazec, then optionally commits. The logger, the client and the status texts all use
' the ADE instance passed to the constructor.
Imports System.IO
Imports System.Net
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' MustInherit, so the protected endpoint, logging and event-recording helpers are reachable only
''' from derived classes.
''' </summary>
Public MustInherit Class EfakturyBaseWin

    ' ------------------------------------------------------------------------------------------------------------------------------------------
    ' rozhranie do ADE, ADE je Základ pre prácu
    Private Property ADE As AplikaciaDataEcosun
    ' ------------------------------------------------------------------------------------------------------------------------------------------
    ' nastavenia ADE, či sa používa demo prostredie
    Private Property PouzitDemo As Boolean
    ' ------------------------------------------------------------------------------------------------------------------------------------------
    ' URL demo prostredia
    Private ReadOnly demo_baseUrl As String = "https://test-sapisk.datahosting.sk/sapi/"
    ' ------------------------------------------------------------------------------------------------------------------------------------------
    ' API kľúče demo prostredia, načítajú sa z nastavení
    Private demo_clientID As String = String.Empty
    ' ------------------------------------------------------------------------------------------------------------------------------------------
    Private demo_clientSecret As String = String.Empty
    ' ------------------------------------------------------------------------------------------------------------------------------------------
    Private ReadOnly ostre_baseUrl As String = ""
    ' ------------------------------------------------------------------------------------------------------------------------------------------
    Private ostre_clientID As String = ""
    ' ------------------------------------------------------------------------------------------------------------------------------------------
    Private ostre_clientSecret As String = ""

    ''' <summary>
    ''' The endpoint is chosen by PouzitDemo; because the constructor rejects a non-demo
    ''' configuration, any existing instance resolves to demo_baseUrl.
    ''' </summary>
    Protected ReadOnly Property baseUrl As String
        Get
            Return If(PouzitDemo, demo_baseUrl, ostre_baseUrl)
        End Get
    End Property

    Protected ReadOnly Property JeDemoRezim As Boolean
        Get
            Return PouzitDemo
        End Get
    End Property

    ''' <summary>
    ''' Client ID and secret follow the same demo switch as baseUrl; the constructor copies the demo
    ''' pair from the settings.
    ''' </summary>
    Protected ReadOnly Property clientID As String
        Get
            Return If(PouzitDemo, demo_clientID, ostre_clientID)
        End Get
    End Property

    Protected ReadOnly Property clientSecret As String
        Get
            Return If(PouzitDemo, demo_clientSecret, ostre_clientSecret)
        End Get
    End Property

    ' ------------------------------------------------------------------------------------------------------------------------------------------
    ' rozhranie ADE, je Základ pre prácu
    ' ------------------------------------------------------------------------------------------------------------------------------------------
    Sub New(pAplikaciaDataEcoSun As AplikaciaDataEcosun)
        MyBase.New()

        ' The demo flag is checked before any field is assigned, so a configuration without it
        ' fails at once: the error goes to the command-line log and InvalidOperationException
        ' leaves no usable instance.
        If Not pAplikaciaDataEcoSun.Nastavenia.GlobalOasis.eFakturaDemo Then
            'zatial nepovolujeme ostre rezimy
            LogPrikazovehoRiadka.Chyba($"V parametroch eFaktúry nie je povolený testovací režim.")
            Throw New InvalidOperationException("eFaktúry je zatiaľ možné spracovať výlučne v testovacom režime.")
        End If

        Me.ADE = pAplikaciaDataEcoSun
        'pri inicializácii ADE sa nastavia demo premenné
        PouzitDemo = Me.ADE.Nastavenia.GlobalOasis.eFakturaDemo
        ' Only the demo credentials are read, and only here, so later changes to the settings take
        ' effect only in a new instance.
        Me.demo_clientID = Me.ADE.Nastavenia.GlobalOasis.eFakturaDemoClientID
        Me.demo_clientSecret = Me.ADE.Nastavenia.GlobalOasis.eFakturaDemoClientSecret

        ' Logs the resolved mode once per constructed instance.
        Log($"EfakturyBaseWin.New(), demo={PouzitDemo}")
    End Sub

#Region "Log"

    ''' <summary>
    ''' Shared switch: when False, LogEcosun returns immediately for every instance.
    ''' </summary>
    Private Shared logovat As Boolean = True
    ' zamok pre zapisovanie logu
    Private Shared ReadOnly logZamok As New Object

    ' ------------------------------------------------------------------------------------------------------------------------------------------
    ' uloží informáciu do logu
    ' ------------------------------------------------------------------------------------------------------------------------------------------
    Protected Sub Log(text As String)
        ' Instance shortcut that hands this instance's ADE to the shared logger.
        LogEcosun(text, Me.ADE)
    End Sub

    ''' <summary>
    ''' Shared, so callers without an instance can log with their own ADE.
    ''' </summary>
    Friend Shared Sub LogEcosun(text As String, ADE As AplikaciaDataEcosun)
        If Not logovat Then Exit Sub

        Try
            ' The shared lock serializes directory creation and file writes across all instances
            ' and threads.
            SyncLock logZamok
                ' Entries go into an eFaktura subfolder of the log folder from
                ' DataSpolFun.dajCestuLogu; CreateDirectory does nothing when the folder already
                ' exists.
                Dim adresarEFakury As String = Path.Combine(DataSpolFun.dajCestuLogu(ADE, Nothing), "eFaktura")
                Directory.CreateDirectory(adresarEFakury)

                ' The logger is disposed after a single entry, so each call opens and releases it
                ' inside the lock.
                Using filelogger As ObneDor.EcoSun.Data.IFileLogger = Logger.GetLogger(ADE, "Ecosun", False, True, True, "txt", adresarEFakury)
                    filelogger.ReportInfo(text)
                End Using
            End SyncLock
        Catch ex As Exception
            ' Logging failures go to the error log and are swallowed, so a broken log path never
            ' interrupts an API operation.
            GlobalDataError.WriteErrorLog(ex, ADE)
        End Try
    End Sub

    ''' <summary>
    ''' Bundles what the caller gathered around one API call: start time, duration in milliseconds,
    ''' the related attachment, the unit of work that owns the new record, and the export parameters
    ''' used when a send request is summarized.
    ''' </summary>
    Public Structure EfakturaSapiUdalostParametre
        Public DateStart As Date
        Public TrvanieMs As Long
        Public Priloha As tPrilohaRocna
        Public Uow As UnitOfWorkEcoSun
        Public ParametreExportu As EfakturaKontrolaZmien.ParametreOdoslania
    End Structure

    ''' <summary>
    ''' Records one API call as a tEfakturaUdalost. Only tEfakturaOdoslana and tEfakturaPrijata are
    ''' linked; any other TEfa leaves both links empty. With commit False the record stays
    ''' uncommitted in parameter.Uow, so the caller can commit it later together with other changes.
    ''' </summary>
    Protected Sub ZapisUdalosti(Of T, TEfa As XpoEcoSunRocna)(
            parameter As EfakturaSapiUdalostParametre,
            efa As TEfa,
            api As APISAPIResult(Of T),
            Optional kontextRequestu As Object = Nothing,
            Optional commit As Boolean = True
        )
        ' odpovede z cache sa nezapisuju
        If api.IsFromCache Then
            ' Cached results produce neither an event record nor a commit.
            Exit Sub
        End If

        ' The event is created in the caller's unit of work, so it is saved together with whatever
        ' else that unit holds at commit time.
        Dim eventUdalost As New tEfakturaUdalost(parameter.Uow)

        ' Základné údaje
        eventUdalost.FullURL = api.URL
        eventUdalost.DatumVolania = parameter.DateStart
        eventUdalost.Duration = parameter.TrvanieMs

        ' Odpoveď
        eventUdalost.Success = api.IsSuccess
        ' The status is stored as its numeric text; for example, HttpStatusCode.NotFound becomes
        ' "404".
        eventUdalost.StatusCode = CInt(api.StatusCode).ToString()
        eventUdalost.VysvetlenieStatusKodu = DajVysvetlenieStatusKodu(ADE, api)
        eventUdalost.ErrorMessage = DajKorektnyRetazec(api.ErrorMessage)
        ' FullError and Exception become an empty string when absent; texts that are present pass
        ' through DajKorektnyRetazec before storage.
        eventUdalost.FullError = If(api.FullError Is Nothing, String.Empty, DajKorektnyRetazec(api.FullErrorStr))
        eventUdalost.Exception = If(api.Exception Is Nothing, String.Empty, DajKorektnyRetazec(api.Exception.ToString()))

        ' Metóda získania parametrov request a response
        eventUdalost.RequestValue =
            If(kontextRequestu Is Nothing,
               NacitajReqestParam(api, parameter.ParametreExportu),
               JsonConvert.SerializeObject(kontextRequestu))
        ' RequestValue holds kontextRequestu serialized as JSON when the caller supplies one,
        ' otherwise the summary from NacitajReqestParam; the response is stored only for the
        ' response types that NacitajResponseParam accepts.
        eventUdalost.ResponseValue = NacitajResponseParam(api)

        ' Prilozeny súbor
        eventUdalost.PrilohaXML = parameter.Priloha

        ' Prepojenie na vstupný objekt
        If TypeOf efa Is tEfakturaOdoslana Then
            eventUdalost.EfakturaUdalostOdoslana = TryCast(efa, tEfakturaOdoslana)
        ElseIf TypeOf efa Is tEfakturaPrijata Then
            eventUdalost.EfakturaUdalostPrijata = TryCast(efa, tEfakturaPrijata)
        End If

        ' Only the commit is guarded: a failure is logged with the result type and status, then
        ' rethrown unchanged so the caller can react.
        Try
            ' Ulož a potvrď
            If commit Then parameter.Uow.CommitChanges()
        Catch ex As Exception
            Log($"ZapisUdalosti(): Error, typ={GetType(T).Name}, success={api.IsSuccess}, status={CInt(api.StatusCode)} - {ex}")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Builds the Slovak user message stored in VysvetlenieStatusKodu. The operation (list,
    ''' download, acknowledge, send, status query) is inferred from T, and sends also from the
    ''' request object; the text is then chosen by HTTP status. The ADE argument, not the property,
    ''' decides the 403 hint.
    ''' </summary>
    Protected Function DajVysvetlenieStatusKodu(Of T)(ADE As AplikaciaDataEcosun, response As APISAPIResult(Of T)) As String

        Dim kod As HttpStatusCode = response.StatusCode
        ' The three receive-side flags come only from T; jeEFakturuPriatou is true when any one of
        ' them is.
        Dim jePrijatimaEFaktury As Boolean =
            (GetType(T) Is GetType(DocRecListResponse))
        Dim jeStahovanieEFaktury As Boolean =
            (GetType(T) Is GetType(DocRecDocResponse))
        Dim jeAknowledgovaniePrijatejEFaktury As Boolean =
            (GetType(T) Is GetType(DocRecAckResponse))
        Dim jeEFakturuPriatou As Boolean =
            jePrijatimaEFaktury OrElse
            jeStahovanieEFaktury OrElse
            jeAknowledgovaniePrijatejEFaktury
        ' A send is recognized either by the result type or by a DocSendRequest request object, so
        ' a differently typed send result still gets the send-specific texts.
        Dim jeEFakturuOdoslal As Boolean =
            GetType(T) Is GetType(DocSendResponse) OrElse
            TypeOf response.RequestObject Is DocSendRequest

        ' TryCast yields Nothing when Value is another type or absent, and the checks below treat
        ' Nothing as a missing payload or confirmation.
        Dim euEdocl As DocRecDocResponse = TryCast(response.Value, DocRecDocResponse)
        Dim euAck As DocRecAckResponse = TryCast(response.Value, DocRecAckResponse)
        Dim euSend As DocSendResponse = TryCast(response.Value, DocSendResponse)

        ' An uncertain send outcome takes precedence over every status code and warns against
        ' resending under a new identifier before the earlier attempt is checked.
        If TypeOf response.RequestObject Is DocSendRequest AndAlso response.OutcomeUncertain Then
            Return "Výsledok odoslania nie je známy. Doklad neposielajte s novým identifikátorom, kým sa neoverí predchádzajúci pokus."
        End If

        Select Case CInt(kod)
            Case 200 '200 OK - Požiadavka bola úspešná
                ' Status queries are handled before the generic flags; for DocSentStatusResponse,
                ' a 200 with IsSuccess False means the identity check of the sent invoice failed.
                If GetType(T) Is GetType(DocSentStatusResponse) Then
                    Return If(response.IsSuccess,
                        "Stav spracovania eFaktúry bol načítaný; nejde o potvrdenie prevzatia odberateľom.",
                        "Odpoveď poštára neprešla kontrolou identity odoslanej faktúry.")
                End If
                If GetType(T) Is GetType(DocMessageLevelStatusListResponse) Then
                    If Not response.IsSuccess Then
                        Return "Potvrdenie doručenia obchodnému partnerovi sa nepodarilo overiť."
                    End If

                    ' The delivery state comes from EfakturaStavSpracovania.DajStavDorucenia; any
                    ' state not listed falls to the text saying no delivery confirmation has
                    ' arrived yet.
                    Select Case EfakturaStavSpracovania.DajStavDorucenia(CType(CObj(response.Value), DocMessageLevelStatusListResponse))
                        Case eFakturaStavDorucenia.PrijataObchodnymPartnerom
                            Return "Poštár ohlásil doručenie v sieti (MLS AP); prevzatie do softvéru odberateľa sa tým neoveruje."
                        Case eFakturaStavDorucenia.OdovzdanaObchodnemuPartnerovi
                            Return "Poštár ohlásil odovzdanie bez potvrdenia prevzatia (MLS AB)."
                        Case eFakturaStavDorucenia.ChybaDorucovania
                            Return "Poštár ohlásil odmietnutie alebo zlyhanie doručovania (MLS RE); stav pôvodného odoslania zostal zachovaný."
                        Case Else
                            Return "Poštár zatiaľ neposkytol potvrdenie doručenia obchodnému partnerovi."
                    End Select
                End If

                ' 200 OK – úspešne načítaný zoznam prijatých eFaktúr
                If jePrijatimaEFaktury Then
                    Return "Zoznam prijatých eFaktúr bol úspešne načítaný."

                ElseIf jeStahovanieEFaktury AndAlso
                       (euEdocl Is Nothing OrElse String.IsNullOrWhiteSpace(euEdocl.PayLoad)) Then
                    ' Example: a download that returns 200 with a blank PayLoad stores this text
                    ' instead of the success message.
                    Return "ePoštár vrátil úspešnú odpoveď, ale prijatá eFaktúra neobsahuje XML."

                ElseIf jeStahovanieEFaktury Then
                    Return "Prijatá eFaktúra bola úspešne stiahnutá."

                ElseIf jeAknowledgovaniePrijatejEFaktury AndAlso
                       (euAck Is Nothing OrElse Not String.Equals(euAck.Status, "ACKNOWLEDGED", StringComparison.OrdinalIgnoreCase)) Then
                    ' Acknowledgement counts as confirmed only when Status equals ACKNOWLEDGED,
                    ' ignoring case; a 200 with Status "pending" returns this text.
                    Return "ePoštár vrátil úspešnú odpoveď, ale nepotvrdil prevzatie prijatej eFaktúry."

                ElseIf jeAknowledgovaniePrijatejEFaktury Then
                    Return "Prevzatie prijatej eFaktúry bolo úspešne potvrdené ePoštárovi."
                End If

                ' 200 OK - Odoslanie eFaktúry
                If jeEFakturuOdoslal Then
                    ' Send results with 200 and 202 share DajVysvetlenieUspesnejOdpovedeOdoslania,
                    ' because a success status alone does not show that the invoice was accepted.
                    Return DajVysvetlenieUspesnejOdpovedeOdoslania(euSend)
                End If

                ' Any other 200 result, such as a token request, gets a plain OK.
                Return "OK"

            ' 202 Accepted Požiadavka bola prijatá na spracovanie
            Case 202
                ' 202 Accepted - Odoslanie eFaktúry
                If jeEFakturuOdoslal Then
                    Return DajVysvetlenieUspesnejOdpovedeOdoslania(euSend)
                End If

                Return "OK"

            ' 400 Bad Request Nesprávny formát alebo neplatné dáta
            Case 400
                ' 400 Bad Request - Príjem, alebo neplatné dáta
                If jeEFakturuPriatou Then
                    ' Receive operations are checked before sends; a request that is neither gets
                    ' the general invalid-data text.
                    Return "Požiadavka na prijatie eFaktúry neobsahuje platné údaje."
                Else
                    If Not jeEFakturuOdoslal Then
                        Return "Požiadavka na ePoštára neobsahuje platné údaje."
                    Else
                        Return "Validácia na strane ePoštára zlyhala. Niektoré údaje zrejme nie sú vyplnené správne. Skontrolujte doklad a skúste znova."
                    End If
                End If

            ' 401 Unauthorized Neplatná autentifikácia
            Case 401
                Return "Autentifikácia u ePoštára zlyhala. Nepodarilo sa overiť prístup k službe."

            ' 403 Forbidden. Prístup zamietnutý
            Case 403
                ' The substring test runs on a lower-cased copy of FullErrorStr; the appended hint
                ' differs between demo and live settings.
                If response.FullErrorStr.IsNotEmpty() AndAlso response.FullErrorStr.ToLower().Contains("client is not allowed to access participant") Then
                    Dim msg As String = "ePoštár nepovolil ObneDoru odosielať ani prijímať eFaktúry za Vašu firmu"
                    If ADE.Nastavenia.GlobalOasis.eFakturaDemo Then
                        msg &= " - v nastaveniach -> Oasis -> eFaktúra skontrolujte či je demo registrované úspešne"
                    Else
                        msg &= " - skontrolujte či ste zaregistrovaný do eFaktúry (vpds.financnasprava.sk) a či ste vybrali ObneDor ako poskytovateľa"
                    End If
                    Return msg
                End If

                ' Download and acknowledgement get a message about the received document; listing
                ' and all other operations fall to more general texts.
                If jeStahovanieEFaktury OrElse jeAknowledgovaniePrijatejEFaktury Then
                    Return "ePoštár nepovolil prístup k prijatej eFaktúre. Doklad môže patriť inej organizácii."
                End If
                If jePrijatimaEFaktury Then
                    Return "ePoštár nepovolil načítať prijaté eFaktúry za Vašu firmu."
                End If
                Return "ePoštár Ecosunu nepovolil vykonať požadovanú operáciu za Vašu firmu."

            ' 404 Zdroj nebol nájdený
            Case 404
                If jeAknowledgovaniePrijatejEFaktury Then
                    Return "Prevzatie nebolo možné potvrdiť, pretože prijatá eFaktúra sa u ePoštára nenašla."
                End If
                If jeStahovanieEFaktury Then
                    Return "Prijatá eFaktúra sa u ePoštára nenašla."
                End If
                Return "Požadovaný doklad sa u ePoštára nenašiel."

            ' On a send, the timeout text asks the user to verify the previous attempt before
            ' resending, while receive timeouts only suggest repeating the receipt.
            Case 408, 504 '408 Request Timeout, 504 Gateway Timeout
                If jeEFakturuOdoslal Then
                    Return "Odpoveď od ePoštára neprišla včas. Pred ďalším odoslaním overte stav predchádzajúceho pokusu."
                End If
                If jeEFakturuPriatou Then
                    Return "Odpoveď od ePoštára pri prijímaní eFaktúry neprišla včas. Skúste prijatie zopakovať."
                End If
                Return "Odpoveď od ePoštára neprišla včas. Skúste to neskôr."

            '409 Conflict	Konflikt aktuálneho stavu požiadavky
            Case 409
                If jeEFakturuOdoslal Then
                    Return "Doklad nebol prijatý, pretože bol opakovane odoslaný s rovnakým identifikátorom, ale s odlišným obsahom."
                End If
                Return "ePoštár nemohol dokončiť požiadavku pre konflikt aktuálneho stavu."

            ' 422 Požiadavka nemôže byť spracovaná
            Case 422
                ' An unregistered Peppol recipient is recognized only for sends, by a lower-cased
                ' substring of FullErrorStr.
                If jeEFakturuOdoslal AndAlso response.FullErrorStr.IsNotEmpty() AndAlso
                    response.FullErrorStr.ToLower().Contains("is not registered in the peppol network") Then
                    Return "Odberateľ nie je registrovaný v sieti Peppol. Nie je možné mu odoslať eFaktúru."
                End If
                If jeEFakturuPriatou Then
                    Return "ePoštár nemôže spracovať požiadavku na prijatie eFaktúry."
                End If
                Return "ePoštár nemôže eFaktúru spracovať pre neplatné alebo chýbajúce údaje. Skontrolujte doklad a skúste znova."

            ' 423 Locked	Prístup do API je dočasne pozastavený
            Case 423
                Return "Prístup k ePoštárovi je dočasne zablokovaný."

            ' 429 Rate Limit Exceeded	Prekročený počet požiadaviek
            Case 429
                Return "ePoštár dočasne odmietol požiadavku pre príliš veľký počet požiadaviek. Skúste to neskôr."

            ' 500 Internal Server Error Chyba serverovej časti
            Case 500
                Return "Pri spracovaní požiadavky nastala technická chyba. Skúste to neskôr."

            ' 502 Bad Gateway, 503 Service Unavailable
            Case 502, 503
                Return "Služba ePoštára je momentálne nedostupná alebo zlyhalo spojenie. Skontrolujte internetové pripojenie a skúste to znovu."

            Case Else
                ' Any status not listed above, including other 2xx codes such as 201, gets the
                ' unrecognized text.
                Return "Chyba nie je rozpoznaná."
        End Select

    End Function

    ''' <summary>
    ''' PotvrdenePrijatie is checked before Status, so a response confirming acceptance is reported
    ''' as accepted whatever its Status says. A Nothing response, or one neither accepted nor
    ''' REJECTED, gets the unconfirmed text.
    ''' </summary>
    Private Shared Function DajVysvetlenieUspesnejOdpovedeOdoslania(response As DocSendResponse) As String
        If response IsNot Nothing AndAlso response.PotvrdenePrijatie Then
            Return "eFaktúra bola prijatá ePoštárom na spracovanie."
        ElseIf response IsNot Nothing AndAlso String.Equals(response.Status, "REJECTED", StringComparison.OrdinalIgnoreCase) Then
            Return "ePoštár eFaktúru odmietol."
        End If

        Return "ePoštár vrátil úspešný HTTP status, ale nepotvrdil prijatie eFaktúry na spracovanie."
    End Function

    ''' <summary>
    ''' Returns Nothing unless all three values are non-blank, so callers must check the result
    ''' before use. The success log names only the endpoint, never the credentials.
    ''' </summary>
    Protected Function InicializujApiClient(eFakLHostURLEndPoint As String, eFAkLHostClientId As String, eFakLHostClientSecret As String) As SAPILHosting
        If Not String.IsNullOrWhiteSpace(eFakLHostURLEndPoint) = True AndAlso
            Not String.IsNullOrWhiteSpace(eFAkLHostClientId) = True AndAlso
            Not String.IsNullOrWhiteSpace(eFakLHostClientSecret) = True Then

            Dim apiEndpointConfig As New LHostingEndpointsConfig(eFakLHostURLEndPoint)
            Dim credential As New Credential(eFAkLHostClientId, eFakLHostClientSecret)

            Log($"InicializujApiClient(): OK, endpoint={eFakLHostURLEndPoint}")
            Return New SAPILHosting(apiEndpointConfig, credential, ADE)
        End If
        Log($"InicializujApiClient(): Error - chýba URL, client ID alebo client secret")
        Return Nothing
    End Function

    ''' <summary>
    ''' Serializes only list, send, sent-status and message-level status responses as JSON.
    ''' Downloads, acknowledgements, other types, a Nothing result and a Nothing value all give an
    ''' empty string, so downloaded invoice content is not stored in the event.
    ''' </summary>
    Private Function NacitajResponseParam(Of T)(api As APISAPIResult(Of T)) As String
        If api Is Nothing Then
            Return String.Empty
        End If
        If api.Value Is Nothing Then
            Return String.Empty
        End If

        ' ukladajú sa len vybrané typy odpovedí
        If Not TypeOf api.Value Is DocRecListResponse AndAlso
           Not TypeOf api.Value Is DocSendResponse AndAlso
           Not TypeOf api.Value Is DocSentStatusResponse AndAlso
           Not TypeOf api.Value Is DocMessageLevelStatusListResponse AndAlso
           TryCast(api.Value, DocMessageLevelStatusContentResponse) Is Nothing Then
            Return String.Empty
        End If

        Return JsonConvert.SerializeObject(api.Value)
    End Function

    ''' <summary>
    ''' Converts the request into JSON for RequestValue. A missing request object or a token request
    ''' gives an empty string, so token request contents never reach the event record.
    ''' parametreExportu appears only in send summaries.
    ''' </summary>
    Private Function NacitajReqestParam(Of T)(api As APISAPIResult(Of T), ByVal parametreExportu As EfakturaKontrolaZmien.ParametreOdoslania) As String
        If api.RequestObject Is Nothing Then
            Return String.Empty
        End If

        If TypeOf api.RequestObject Is TokenRequest Then
            Return String.Empty
        End If

        ' For sends, the metadata, checksum, idempotency key and request hash are kept, while
        ' Payload is replaced by a fixed placeholder so the XML stays out of the stored text.
        If TypeOf api.RequestObject Is DocSendRequest Then
            Dim dsr As DocSendRequest = CType(api.RequestObject, DocSendRequest)
            ' XML obsah sa do logu neukladá
            Dim eFatkura = New With {
                .Metadata = dsr.Metadata,
                .PayloadFormat = dsr.PayloadFormat,
                .PayloadEncoding = dsr.PayloadEncoding,
                .Checksum = dsr.Checksum,
                .IdempotencyKey = dsr.IdempotencyKey,
                .RequestSha256 = dsr.RequestSha256,
                .ParametreExportu = parametreExportu,
                .Payload = "[XML OBSAH VYNECHANÝ PRE LOGOVANIE]"
            }
            Return JsonConvert.SerializeObject(eFatkura)
        Else
            ' All other requests are serialized in full with Json.NET defaults.
            Return JsonConvert.SerializeObject(api.RequestObject)
        End If
    End Function

#End Region

#Region "tools"

    ''' <summary>
    ''' Passes the text through Windows-1250: it is encoded as UTF-8, converted to code page 1250
    ''' bytes and decoded again. Characters that code page cannot represent are replaced by the
    ''' encoding's fallback. Null, empty and whitespace-only strings are returned unchanged.
    ''' </summary>
    Protected Function DajKorektnyRetazec(retazec As String) As String
        If String.IsNullOrWhiteSpace(retazec) Then Return retazec
        Dim enc1252 As Encoding = Encoding.UTF8
        Dim enc1250 As Encoding = Encoding.GetEncoding(1250) ' Windows-1250
        ' Prevod
        Dim bytes1252 As Byte() = Encoding.Convert(Encoding.UTF8, Encoding.GetEncoding(1250), enc1252.GetBytes(retazec))
        Return enc1250.GetString(bytes1252)
    End Function
#End Region

End Class
End Namespace
