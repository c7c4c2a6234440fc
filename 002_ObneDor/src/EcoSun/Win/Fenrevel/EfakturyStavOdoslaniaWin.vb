' Checks the delivery status of sent e-invoices with the remote posting service and stores the
' outcome on each invoice. Aktualizuj reads the stored send context and checks it against the
' current connection. It then calls the sent-status endpoint. If the status is
' SENT_TO_ACCESS_POINT, it also fetches the message-level status list and each item's content.
' Finally it reopens a unit of work under optimistic locking, confirms the context has not
' changed, writes the events and updates the state. AktualizujVybrane and AktualizujCakajuce both
' run each invoice through Aktualizuj, and the async helpers fetch an access token before every
' remote call.
Option Compare Text
Option Explicit On
Option Strict On

Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class EfakturyStavOdoslaniaWin
    Inherits EfakturyBaseWin

    ''' <summary>
    ''' Kept as the concrete application type so this class can open EcoSun units of work and write
    ''' error logs with it.
    ''' </summary>
    Private ReadOnly ADE As AplikaciaDataEcosun

    Public Sub New(aplikacia As AplikaciaDataEcosun)
        MyBase.New(aplikacia)
        ADE = aplikacia
    End Sub

    ''' <summary>
    ''' Overridable so the client can be replaced. If it returns Nothing, Aktualizuj fails with
    ''' BadRequest before any remote call is made.
    ''' </summary>
    Protected Overridable Function VytvorApiClient() As SAPILHosting
        Return InicializujApiClient(baseUrl, clientID, clientSecret)
    End Function

    ''' <summary>
    ''' Returns the sent-status result, which may carry an evaluation error. A message-level failure
    ''' takes its place, and a changed invoice or a locking clash gives Conflict.
    ''' </summary>
    Public Function Aktualizuj(oid As Guid) As APISAPIResult(Of DocSentStatusResponse)
        Dim kontext As EfakturaStavSpracovania.KontextOdoslania
        ' This first unit of work only reads and validates. The captured kontext outlives it and
        ' is compared again after the remote calls.
        Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(ADE)
            Dim faktura = uow.GetObjectByKey(Of tEfakturaOdoslana)(oid)
            kontext = EfakturaStavSpracovania.ZiskajKontext(faktura)

            ' A missing context means there is no confirmed send with an identifier and a complete
            ' request audit, so nothing can be checked.
            If kontext Is Nothing Then Return APISAPIResult(Of DocSentStatusResponse).Failure(Net.HttpStatusCode.BadRequest, "Chýba potvrdené odoslanie s identifikátorom a úplným auditem pôvodnej požiadavky.")
            If kontext.DemoRezim <> JeDemoRezim Then Return APISAPIResult(Of DocSentStatusResponse).Failure(Net.HttpStatusCode.BadRequest, "Faktúra patrí inému režimu pripojenia k poštárovi.")
            Dim participantOdosielatela = Peppol.DajPeppolEndpoint(uow.VlastnaOrganizacia, "vlastnej organizácie pre kontrolu poštára")
            ' The participant is built as "Item2:Item1" to match the form stored in
            ' SenderParticipantId at send time.
            If Not EfakturaStavSpracovania.RovnakyParticipant($"{participantOdosielatela.Item2}:{participantOdosielatela.Item1}", kontext.Metadata.SenderParticipantId) Then Return APISAPIResult(Of DocSentStatusResponse).Failure(Net.HttpStatusCode.BadRequest, "Pôvodný odosielateľ nezodpovedá vlastnej organizácii.")
        End Using

        Dim apiClient = VytvorApiClient()
        ' Ordinal comparison, unaffected by Option Compare Text, so a send URL that differs only
        ' in letter case still counts as a different service.
        If apiClient Is Nothing OrElse Not String.Equals((New LHostingEndpointsConfig(baseUrl)).DocumentSendUrl, kontext.SendUrl, StringComparison.Ordinal) Then
            Return APISAPIResult(Of DocSentStatusResponse).Failure(Net.HttpStatusCode.BadRequest, "Aktuálne pripojenie nezodpovedá pôvodnému poštárovi.")
        End If

        Dim odpoved As APISAPIResult(Of DocSentStatusResponse)
        ' The start time and stopwatch duration feed the event log. The async call is blocked on
        ' synchronously.
        Dim zaciatokVolania As DateTime = DateTime.Now
        Dim trvanieVolaniaMs As Long
        Dim hodnotitel As Stopwatch = Stopwatch.StartNew()
        odpoved = NacitajAsync(apiClient, kontext).GetAwaiter().GetResult()
        hodnotitel.Stop()
        trvanieVolaniaMs = hodnotitel.ElapsedMilliseconds
        ' The order stamp is taken after the call returns and before the response is evaluated.
        kontext.KontrolaUtcTicks = EfakturaStavSpracovania.DajPoradieKontroly()
        If odpoved.IsSuccess Then
            ' An HTTP success can still become a failure when the response does not match the
            ' stored context.
            Dim chyba = EfakturaStavSpracovania.OverOdpoved(odpoved.Value, kontext)
            If chyba IsNot Nothing Then odpoved = odpoved.SChybouVyhodnotenia(chyba)
        End If

        Dim returnMls As APISAPIResult(Of DocMessageLevelStatusListResponse) = Nothing
        Dim zaciatokVolaniaMls As DateTime = DateTime.Now
        Dim trvanieVolaniaMlsMs As Long = Nothing
        ' Each entry holds the content result, its start time, its duration in ms and the status
        ' identifier. Events are buffered here and written later inside the locked unit of work.
        Dim obsahyMls As New List(Of Tuple(Of APISAPIResult(Of DocMessageLevelStatusContentResponse), DateTime, Long, String))
        Dim resultKody As New List(Of String)

        If odpoved.IsSuccess Then
            ' The message-level calls address the transmission by this identifier, so it must be
            ' set before them.
            kontext.GatewayIdentifier = odpoved.Value.Identifier
            hodnotitel.Restart()
            returnMls = NacitajMlsAsync(apiClient, kontext).GetAwaiter().GetResult()
            hodnotitel.Stop()
            trvanieVolaniaMlsMs = hodnotitel.ElapsedMilliseconds

            ' Contents are fetched only for SENT_TO_ACCESS_POINT with a non-empty list. Otherwise
            ' returnMls is kept and still logged.
            If returnMls.IsSuccess AndAlso odpoved.Value.Status = "SENT_TO_ACCESS_POINT" AndAlso returnMls.Value.Items.Count > 0 Then
                ' Without the provider MessageId, no content can be tied to this transmission.
                If String.IsNullOrWhiteSpace(odpoved.Value.Provider?.MessageId) Then
                    returnMls = returnMls.SChybouVyhodnotenia("Poštár nevrátil referenciu pôvodného prenosu; prijatie obchodným partnerom nie je možné priradiť k faktúre.")
                Else
                    For Each statusMls In returnMls.Value.Items
                        Dim zaciatokObsahuMls As DateTime = DateTime.Now
                        hodnotitel.Restart()
                        Dim obsahMls = NacitajObsahMlsAsync(apiClient, kontext, statusMls.Identifier).GetAwaiter().GetResult()
                        If obsahMls.IsSuccess Then
                            Dim chybaObsahuMls = EfakturaStavSpracovania.OverObsahMls(statusMls, obsahMls.Value)
                            If chybaObsahuMls IsNot Nothing Then obsahMls = obsahMls.SChybouVyhodnotenia(chybaObsahuMls)
                        End If
                        ' Every content result is recorded, failed ones included, so each fetch is
                        ' logged.
                        obsahyMls.Add(Tuple.Create(obsahMls, zaciatokObsahuMls, hodnotitel.ElapsedMilliseconds, statusMls.Identifier))
                        If Not obsahMls.IsSuccess Then
                            ' The first content failure marks the whole list failed. Later
                            ' failures don't replace that message, and the loop keeps fetching the
                            ' remaining items.
                            If returnMls.IsSuccess Then returnMls = returnMls.SChybouVyhodnotenia(obsahMls.ErrorMessage)
                        ElseIf String.Equals(obsahMls.Value.DocumentReference, odpoved.Value.Provider.MessageId, StringComparison.Ordinal) Then
                            resultKody.Add(obsahMls.Value.ResponseCode)
                        End If
                    Next
                    ' For example, codes {"AB","RE"} contain RE and have two distinct values, so
                    ' they are contradictory. {"RE","RE"} passes.
                    If returnMls.IsSuccess AndAlso resultKody.Contains("RE") AndAlso resultKody.Distinct().Count() > 1 Then
                        returnMls = returnMls.SChybouVyhodnotenia("Poštár vrátil rozporné potvrdenia toho istého prenosu faktúry.")
                    End If
                End If
            End If
        End If

        Try
            Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(ADE)
                ' Together these make a concurrent change raise LockingException on commit, which
                ' is caught below and returned as Conflict.
                uow.OdmietnutZlucenieKonfliktov = True
                uow.LockingOption = LockingOption.Optimistic
                Dim faktura = uow.GetObjectByKey(Of tEfakturaOdoslana)(oid)
                ' If another send attempt replaced the context during the remote calls, nothing is
                ' written, so the response is never attached to the wrong attempt.
                If Not EfakturaStavSpracovania.RovnakyKontext(kontext, EfakturaStavSpracovania.ZiskajKontext(faktura)) Then
                    Return APISAPIResult(Of DocSentStatusResponse).Failure(Net.HttpStatusCode.Conflict, "Odoslanie faktúry sa počas kontroly zmenilo; odpoveď nebola priradená novému pokusu.")
                End If

                Dim stavPred = EfakturaStavSpracovania.DajPrehlad(faktura)
                ' When the remote UpdatedAt is older than the last stored change, the events are
                ' still logged but the state is left untouched (see the assignment before commit).
                Dim zmenouZmiznutyStav As Boolean = odpoved.IsSuccess AndAlso odpoved.Value.UpdatedAt IsNot Nothing AndAlso stavPred.ZmenaUtc IsNot Nothing AndAlso odpoved.Value.UpdatedAt.Value < stavPred.ZmenaUtc.Value
                ' A rejection arriving after the invoice already sits in ChybaDorucovania turns
                ' the list result into a failure. Its codes are then not passed to the state
                ' computation.
                If odpoved.IsSuccess AndAlso returnMls IsNot Nothing AndAlso returnMls.IsSuccess AndAlso faktura.Stav = eFakturaStavDorucenia.ChybaDorucovania AndAlso resultKody.Contains("RE") Then
                    returnMls = returnMls.SChybouVyhodnotenia("Nové odmietnutie je v rozpore so skôr uloženým hlásením o prijatí; stav zostal zachovaný.")
                End If

                ' Sent-status event first, then each content event, then the list event. Each gets
                ' a fresh order stamp so their stored order matches this sequence.
                ZapisUdalosti(New EfakturaSapiUdalostParametre With {.DateStart = zaciatokVolania, .TrvanieMs = trvanieVolaniaMs, .Uow = uow}, faktura, odpoved, kontext, False)
                If returnMls IsNot Nothing Then
                    kontext.KontrolaUtcTicks = EfakturaStavSpracovania.DajPoradieKontroly()
                    For Each zapisObsahu In obsahyMls
                        kontext.KontrolaUtcTicks = EfakturaStavSpracovania.DajPoradieKontroly()
                        ' StatusIdentifier ties each content event to its list item. It is cleared
                        ' before the list event.
                        kontext.StatusIdentifier = zapisObsahu.Item4
                        ZapisUdalosti(New EfakturaSapiUdalostParametre With {.DateStart = zapisObsahu.Item2, .TrvanieMs = zapisObsahu.Item3, .Uow = uow}, faktura, zapisObsahu.Item1, kontext, False)
                    Next
                    kontext.KontrolaUtcTicks = EfakturaStavSpracovania.DajPoradieKontroly()
                    kontext.StatusIdentifier = Nothing
                    ZapisUdalosti(New EfakturaSapiUdalostParametre With {.DateStart = zaciatokVolaniaMls, .TrvanieMs = trvanieVolaniaMlsMs, .Uow = uow}, faktura, returnMls, kontext, False)
                End If
                ' The new state comes from the current state, the remote status and the response
                ' codes. The codes are used only when the message-level check succeeded.
                If odpoved.IsSuccess AndAlso Not zmenouZmiznutyStav Then faktura.Stav = EfakturaStavSpracovania.DajStavPoKontrole(faktura.Stav, odpoved.Value.Status, If(returnMls IsNot Nothing AndAlso returnMls.IsSuccess, resultKody, Enumerable.Empty(Of String)()))
                ' The commit runs before the message-level failure is returned, so events and
                ' state are saved in that case too.
                uow.CommitChanges()
                If returnMls IsNot Nothing AndAlso Not returnMls.IsSuccess Then
                    ' The message-level failure is converted to the sent-status result type and
                    ' takes precedence over odpoved.
                    Return returnMls.AsFailure(Of DocSentStatusResponse)("")
                End If
            End Using
        Catch ex As LockingException
            Return APISAPIResult(Of DocSentStatusResponse).Failure(Net.HttpStatusCode.Conflict, "Počas kontroly iný proces zmenil faktúru. Potvrdený stav nebol prepísaný; zopakujte kontrolu.")
        End Try

        Return odpoved
    End Function

    ''' <summary>
    ''' Distinct checks each id once, with results in first-appearance order. An exception is logged
    ''' and becomes an InternalServerError result, so one invoice cannot stop the rest.
    ''' </summary>
    Public Function AktualizujVybrane(ids As IEnumerable(Of Guid)) As List(Of KeyValuePair(Of Guid, APISAPIResult(Of DocSentStatusResponse)))
        Dim vysledky As New List(Of KeyValuePair(Of Guid, APISAPIResult(Of DocSentStatusResponse)))

        For Each id In ids.Distinct()
            Dim vysledok As APISAPIResult(Of DocSentStatusResponse)
            Try
                vysledok = Aktualizuj(id)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                vysledok = APISAPIResult(Of DocSentStatusResponse).Failure(Net.HttpStatusCode.InternalServerError, $"Kontrola stavu faktúry zlyhala: {ex.Message}", ex, Nothing)
            End Try
            vysledky.Add(New KeyValuePair(Of Guid, APISAPIResult(Of DocSentStatusResponse))(id, vysledok))
        Next

        Return vysledky
    End Function

    ''' <summary>
    ''' Picks up to 100 pending invoices and checks them one by one. Returns False if any check
    ''' fails or anything throws.
    ''' </summary>
    Public Function AktualizujCakajuce() As Boolean
        Try
            Dim ids As List(Of Guid)
            Using uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(ADE)
                ' datumOd counts from today's midnight, 30 days back.
                Dim datumOd = Today.AddDays(-30) : Dim demoRezim = JeDemoRezim
                Dim participantOdosielatela = Peppol.DajPeppolEndpoint(uow.VlastnaOrganizacia, "vlastnej organizácie pre kontrolu poštára")
                Dim participantOdosielatelaId = $"{participantOdosielatela.Item2}:{participantOdosielatela.Item1}" : Dim urlOdoslania = (New LHostingEndpointsConfig(baseUrl)).DocumentSendUrl
                ' Only states 300 and 350 in the current demo mode are queried. The remaining
                ' filters need the decoded context, so they run in memory.
                Dim faktury As List(Of tEfakturaOdoslana) = (From f In (New XPQuery(Of tEfakturaOdoslana)(uow)) Where (f.Stav = 300 OrElse f.Stav = 350) AndAlso f.DemoRezim = demoRezim AndAlso f.DatumOdoslania >= datumOd Select f).ToList()

                ' Keeps invoices whose context matches this sender and send URL and which were not
                ' checked in the last five minutes. Never-checked ones sort first because they map
                ' to MinValue, and the oldest-checked follow.
                ids = faktury.Select(Function(f) New With {.Faktura = f, .Kontext = EfakturaStavSpracovania.ZiskajKontext(f)}).Where(Function(f) f.Kontext IsNot Nothing AndAlso EfakturaStavSpracovania.RovnakyParticipant(f.Kontext.Metadata.SenderParticipantId, participantOdosielatelaId) AndAlso String.Equals(f.Kontext.SendUrl, urlOdoslania, StringComparison.Ordinal)).Select(Function(f) New With {.Id = f.Faktura.Oid, .Prehlad = EfakturaStavSpracovania.DajPrehlad(f.Faktura)}).Where(Function(f) f.Prehlad.PoslednaKontrola Is Nothing OrElse f.Prehlad.PoslednaKontrola.Value <= DateTime.Now.AddMinutes(-5)).OrderBy(Function(f) If(f.Prehlad.PoslednaKontrola, DateTime.MinValue)).Take(100).Select(Function(f) f.Id).ToList()
            End Using

            Dim vsetkoUspesne = True
            For Each id In ids
                Try
                    Dim vysledok = Aktualizuj(id)
                    If Not vysledok.IsSuccess Then
                        vsetkoUspesne = False
                        Log($"Kontrola spracovania eFaktúry zlyhala: {vysledok.ErrorMessage}")
                        ' On 401, 403, 429 or 503 the remaining invoices in this batch are
                        ' skipped.
                        If vysledok.StatusCode = Net.HttpStatusCode.Unauthorized OrElse vysledok.StatusCode = Net.HttpStatusCode.Forbidden OrElse vysledok.StatusCode = CType(429, Net.HttpStatusCode) OrElse vysledok.StatusCode = Net.HttpStatusCode.ServiceUnavailable Then Exit For
                    End If
                Catch ex As Exception
                    ' An unexpected exception also ends the batch after being logged.
                    vsetkoUspesne = False : GlobalDataError.WriteErrorLog(ex, ADE) : Exit For
                End Try
            Next
            Return vsetkoUspesne
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each helper fetches a token for the provider derived from the sender participant. A token
    ''' failure is turned into the target result type, and this one passes an empty string where the
    ''' other two pass an audit URL. ConfigureAwait(False) keeps continuations off the caller's
    ''' synchronization context, which Aktualizuj holds while blocking on GetResult.
    ''' </summary>
    Private Shared Async Function NacitajObsahMlsAsync(api As SAPILHosting, kontext As EfakturaStavSpracovania.KontextOdoslania, statusIdentifier As String) As Task(Of APISAPIResult(Of DocMessageLevelStatusContentResponse))
        Dim provider = EfakturaStavSpracovania.ParticipantPreSapi(kontext.Metadata.SenderParticipantId)
        Dim access = Await api.NacitanieValidAccessTokenAsync(provider).ConfigureAwait(False)
        If Not access.IsSuccess Then Return access.AsFailure(Of DocMessageLevelStatusContentResponse)("")
        Return Await api.GetObsahPotvrdeniaDoruceniaAsync(access.Value, provider, kontext.GatewayIdentifier, statusIdentifier).ConfigureAwait(False)
    End Function

    ''' <summary>
    ''' Lists message-level statuses for the transmission set in GatewayIdentifier, so it must run
    ''' after a successful status read.
    ''' </summary>
    Private Shared Async Function NacitajMlsAsync(api As SAPILHosting, kontext As EfakturaStavSpracovania.KontextOdoslania) As Task(Of APISAPIResult(Of DocMessageLevelStatusListResponse))
        Dim provider = EfakturaStavSpracovania.ParticipantPreSapi(kontext.Metadata.SenderParticipantId)
        Dim access = Await api.NacitanieValidAccessTokenAsync(provider).ConfigureAwait(False)
        If Not access.IsSuccess Then Return access.AsFailure(Of DocMessageLevelStatusListResponse)(EfakturaStavSpracovania.DajUrlPotvrdeni(kontext))
        Return Await api.GetPotvrdeniaDoruceniaAsync(access.Value, provider, kontext.GatewayIdentifier).ConfigureAwait(False)
    End Function

    ''' <summary>
    ''' Reads the sent-document status by ProviderDocumentId from the stored send context.
    ''' </summary>
    Private Shared Async Function NacitajAsync(api As SAPILHosting, kontext As EfakturaStavSpracovania.KontextOdoslania) As Task(Of APISAPIResult(Of DocSentStatusResponse))
        Dim provider = EfakturaStavSpracovania.ParticipantPreSapi(kontext.Metadata.SenderParticipantId)
        Dim access = Await api.NacitanieValidAccessTokenAsync(provider).ConfigureAwait(False)
        If Not access.IsSuccess Then Return access.AsFailure(Of DocSentStatusResponse)(EfakturaStavSpracovania.DajUrlKontroly(kontext))
        Return Await api.GetStavOdoslanehoDokumentuAsync(access.Value, provider, kontext.ProviderDocumentId).ConfigureAwait(False)
    End Function

End Class
End Namespace
