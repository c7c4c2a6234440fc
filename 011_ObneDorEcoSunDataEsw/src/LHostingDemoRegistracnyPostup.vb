' Drives one company's demo registration through a phased state machine against the LHosting
' integrator API: a test webhook, participant lookup, activation request, OAuth client creation
' and a final credential check. All progress lives in a StavRegistracie record, and the
' caller-supplied uloz callback persists it after each phase change or error via Zapis and Chyba.
' SpracujAsync advances as many phases as it can per call and is meant to be called repeatedly. A
' phase persisted just before a remote call that never finished is not retried blindly; the next
' call moves it to a checking or operator-review phase. PotvrdNevykonanieOperacie lets an operator
' roll such a phase back one step.
Imports System.Text.RegularExpressions
Imports ObneDor.EcoSun.Data

Public Class LHostingDemoRegistracnyPostup
    ''' <summary>
    ''' SAPILHosting bound to the test SAPI endpoint with JeServerovaRegistracia forced to True;
    ''' OverPriamePovereniaAsync uses it to call SAPI with the company's own issued credentials.
    ''' </summary>
    Private NotInheritable Class RegistracnySapiClient
        Inherits SAPILHosting

        Public Sub New(credential As Credential, Optional httpClient As Net.Http.HttpClient = Nothing)
            MyBase.New(New LHostingEndpointsConfig("https://test-sapisk.datahosting.sk/sapi/"), credential, Nothing, httpClient)
        End Sub

        Protected Overrides ReadOnly Property JeServerovaRegistracia As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Mutable record of one registration; changes reach storage only when Zapis, Chyba or a direct
    ''' uloz call runs.
    ''' </summary>
    Public Class StavRegistracie
        Public Property Id As Guid
        Public Property DataEnvironmentId As String
        Public Property IntegratorId As String
        Public Property Dic As String
        Public Property Nazov As String
        Public Property Email As String
        Public Property IbaOdosielanie As Boolean
        Public Property ZEcoSunOnline As Boolean
        Public Property OdtlacokRegistracnehoKluca As String
        ''' <summary>
        ''' A new record starts in Prijata, so the first SpracujAsync call sends the test webhook.
        ''' </summary>
        Public Property Faza As eLHostingDemoFaza = eLHostingDemoFaza.Prijata
        Public Property VytvoreneUtc As Date = DateTime.UtcNow
        Public Property ZmenaUtc As Date
        ''' <summary>
        ''' Time the current phase was entered; Zapis resets it only when the phase actually
        ''' changes.
        ''' </summary>
        Public Property FazaOdUtc As Date = DateTime.UtcNow
        Public Property AktivaciaPotvrdena As Boolean
        Public Property SietOverena As Boolean
        Public Property ParticipantId As String
        Public Property WebhookHttpStatus As Integer
        Public Property WebhookPrijimacStatus As Integer
        Public Property AktivaciaId As String
        Public Property AktivaciaKey As String
        Public Property ClientName As String
        Public Property ClientKey As String
        ''' <summary>
        ''' Incremented on each client creation attempt and appended to ClientName, so attempt 2
        ''' uses "EcoSun-demo-&lt;Id as 32 hex digits&gt;-2" and never reuses an earlier name.
        ''' </summary>
        Public Property ClientPokus As Integer
        Public Property ClientId As String
        Public Property ClientSecret As String
        Public Property Sprava As String = "Žiadosť čaká na automatické spracovanie."
        Public Property ObnovaPovolena As Boolean
        Public Property ObnovuPovolil As String
        Public Property Notifikacia As String
        Public Property PoslednaChyba As String
        Public Property ObnedorNotifikaciaHash As String
        Public Property ObnedorNotifikaciaUtc As Date

        ''' <summary>
        ''' Credentials count as usable only in PripravenePoverenia or Vybavena, with activation
        ''' confirmed, network registration verified unless send-only, participant, client id and
        ''' secret all non-blank, id and secret at most 100 characters, and a secret without the
        ''' fixed prefix. SpracujAsync stops once this holds, and PotvrdNevykonanieOperacie refuses
        ''' to roll back.
        ''' </summary>
        Public Function MaPoverenia() As Boolean
            Return (Faza = eLHostingDemoFaza.PripravenePoverenia OrElse Faza = eLHostingDemoFaza.Vybavena) AndAlso AktivaciaPotvrdena AndAlso
                (IbaOdosielanie OrElse SietOverena) AndAlso
                Not String.IsNullOrWhiteSpace(ParticipantId) AndAlso Not String.IsNullOrWhiteSpace(ClientId) AndAlso Not String.IsNullOrWhiteSpace(ClientSecret) AndAlso
                ClientId.Length <= 100 AndAlso ClientSecret.Length <= 100 AndAlso
                Not ClientSecret.StartsWith("obnedor-demo-registration:v2:", StringComparison.Ordinal)
        End Function
    End Class

    Private ReadOnly api As LHostingIntegratorClient
    Private ReadOnly config As LHostingDemoIntegratorNastavenia
    ''' <summary>
    ''' Returns whether the test webhook was confirmed; SpracujAsync builds its messages from
    ''' WebhookHttpStatus and WebhookPrijimacStatus on the record after the call.
    ''' </summary>
    Private ReadOnly webhook As Func(Of StavRegistracie, Task(Of Boolean))
    ''' <summary>
    ''' Final access check; the constructor falls back to OverPriamePovereniaAsync when none is
    ''' given.
    ''' </summary>
    Private ReadOnly overPoverenia As Func(Of StavRegistracie, Task(Of Boolean))
    ''' <summary>
    ''' Persists the record; called after every state change, so the stored phase always reflects
    ''' the last step begun.
    ''' </summary>
    Private ReadOnly uloz As Action(Of StavRegistracie)

    Public Sub New(api As LHostingIntegratorClient, config As LHostingDemoIntegratorNastavenia, webhook As Func(Of StavRegistracie, Task(Of Boolean)), uloz As Action(Of StavRegistracie), Optional overPoverenia As Func(Of StavRegistracie, Task(Of Boolean)) = Nothing)
        Me.api = api : Me.config = config : Me.webhook = webhook : Me.uloz = uloz
        Me.overPoverenia = If(overPoverenia, AddressOf OverPriamePovereniaAsync)
    End Sub

    ''' <summary>
    ''' Operator confirmation that a stuck operation did not happen, moving the record back one
    ''' step: a waiting-for-participant or webhook-check phase returns to Prijata, waiting for
    ''' activation returns to CakaNaParticipanta, and client review returns to CakaNaAktivaciu. A
    ''' blank operator name or already usable credentials throw.
    ''' </summary>
    Public Sub PotvrdNevykonanieOperacie(stav As StavRegistracie, obsluha As String)
        OverIdentitu(stav)
        If String.IsNullOrWhiteSpace(obsluha) OrElse stav.MaPoverenia() Then Throw New InvalidOperationException("Chýba oprávnenie na obnovu registrácie.")
        Select Case stav.Faza
            Case eLHostingDemoFaza.CakaNaParticipanta, eLHostingDemoFaza.VyziadujeKontroluWebhooku
                ' Once a participant is assigned, resending the webhook is refused.
                If Not String.IsNullOrEmpty(stav.ParticipantId) Then Throw New InvalidOperationException("Participant už bol priradený.")
                Zapis(stav, eLHostingDemoFaza.Prijata, "Obsluha potvrdila potrebu zopakovať testovací webhook.")
            Case eLHostingDemoFaza.CakaNaAktivaciu
                If stav.AktivaciaPotvrdena Then Throw New InvalidOperationException("Aktivácia už bola potvrdená.")
                Zapis(stav, eLHostingDemoFaza.CakaNaParticipanta, "Obsluha potvrdila nevykonanú aktiváciu; pripraví sa nový pokus.")
            Case eLHostingDemoFaza.VyziadujeOverenieKlienta
                ' Clearing name and key makes the next attempt generate fresh ones; ClientPokus is
                ' kept, so the next name differs from the abandoned one.
                stav.ClientName = Nothing : stav.ClientKey = Nothing
                stav.ClientId = Nothing : stav.ClientSecret = Nothing
                Zapis(stav, eLHostingDemoFaza.CakaNaAktivaciu, "Obsluha potvrdila nevytvorenie klienta; pripraví sa nový pokus.")
            Case Else
                Throw New InvalidOperationException("Tento stav nemožno vrátiť na opakovanie.")
        End Select
    End Sub

    ''' <summary>
    ''' The record must have a non-empty Id, match the configured environment and integrator, and
    ''' carry a Dic of exactly ten ASCII digits; \A and \z anchor the whole string, so
    ''' "1234567890\n" fails, and a null Dic is tested as empty and fails.
    ''' </summary>
    Private Sub OverIdentitu(stav As StavRegistracie)
        If stav Is Nothing OrElse stav.Id = Guid.Empty OrElse stav.DataEnvironmentId <> config.DataEnvironmentId OrElse stav.IntegratorId <> config.IntegratorId OrElse Not Regex.IsMatch(If(stav.Dic, String.Empty), "\A[0-9]{10}\z") Then Throw New InvalidOperationException("Neplatná identita demo registrácie.")
    End Sub

    ''' <summary>
    ''' Rotates the secret of the existing client found by ClientName instead of creating a new one,
    ''' then hands off to DokonciOverenieAsync.
    ''' </summary>
    Private Async Function ObnovSecretAsync(stav As StavRegistracie) As Task
        ' Returns without saving anything when there is no client name or participant to look up.
        If String.IsNullOrWhiteSpace(stav.ClientName) OrElse String.IsNullOrWhiteSpace(stav.ParticipantId) Then Return
        Dim existujuci = Await api.FindClientAsync(stav.ClientName).ConfigureAwait(False)
        If Not existujuci.IsSuccess OrElse existujuci.Value Is Nothing OrElse Not existujuci.Value.MaIbaPozadovaneOpravnenia(stav.ParticipantId, stav.IbaOdosielanie) Then
            Chyba(stav, "Obnova: klient sa nedá jednoznačne dohľadať so správnymi právami.")
            Return
        End If
        Dim clientId = existujuci.Value.ClientId
        ' The phase is saved before the rotate call, so an interrupted call leaves ObnovaSecretu,
        ' which SpracujAsync turns into operator review rather than rotating again.
        Zapis(stav, eLHostingDemoFaza.ObnovaSecretu, "Obnovuje sa secret jednoznačne dohľadaného zákazníckeho klienta.")
        Dim result = Await api.RotateSecretAsync(clientId).ConfigureAwait(False)
        ' The response must succeed, echo the same client id and carry a non-blank secret of at
        ' most 100 characters without the fixed prefix; otherwise the outcome is treated as
        ' unknown and sent to review.
        If Not result.IsSuccess OrElse String.IsNullOrWhiteSpace(result.Value?.ClientSecret) OrElse result.Value.ClientId <> clientId OrElse Not result.Value.ClientSecret.Length <= 100 OrElse result.Value.ClientSecret.StartsWith("obnedor-demo-registration:v2:", StringComparison.Ordinal) OrElse clientId.Length > 100 Then
            Zapis(stav, eLHostingDemoFaza.VyziadujeOverenieKlienta, "Výsledok obnovy secretu treba preveriť.")
            Chyba(stav, "Obnova zákazníckeho hesla zlyhala alebo má nejasný výsledok.")
            Return
        End If
        stav.ClientId = clientId : stav.ClientSecret = result.Value.ClientSecret
        Zapis(stav, eLHostingDemoFaza.OvereniePovereni, "Obnovené poverenia sa overia pred sprístupnením.")
        Await DokonciOverenieAsync(stav).ConfigureAwait(False)
    End Function

    ''' <summary>
    ''' Final gate before credentials are released: the client found by name must still have the
    ''' stored ClientId and exact permissions, activation must be confirmed, then overPoverenia must
    ''' pass. Failures only record an error and keep OvereniePovereni, so the next SpracujAsync call
    ''' repeats this check.
    ''' </summary>
    Private Async Function DokonciOverenieAsync(stav As StavRegistracie) As Task
        ' Reaching this phase without stored credentials is treated as corrupt state and throws
        ' rather than being recorded.
        If String.IsNullOrWhiteSpace(stav.ClientId) OrElse String.IsNullOrWhiteSpace(stav.ClientSecret) Then Throw New InvalidOperationException("V databáze chýbajú vydané poverenia.")
        Dim klient = Await api.FindClientAsync(stav.ClientName).ConfigureAwait(False)
        If Not klient.IsSuccess OrElse klient.Value Is Nothing OrElse klient.Value.ClientId <> stav.ClientId OrElse Not klient.Value.MaIbaPozadovaneOpravnenia(stav.ParticipantId, stav.IbaOdosielanie) Then
            Chyba(stav, "Overenie vydaného klienta: chýba schválený prístup alebo presné práva firmy.")
            Return
        End If
        Dim aktivacia = Await OverAktivaciuAsync(stav).ConfigureAwait(False)
        If Not aktivacia Then Return
        If Not Await overPoverenia.Invoke(stav).ConfigureAwait(False) Then
            Chyba(stav, "Overenie priameho prístupu alebo sieťovej registrácie firmy zatiaľ neprešlo.")
        Else
            ' For send-only registrations SietOverena stays False; MaPoverenia does not require it
            ' in that case.
            stav.SietOverena = Not stav.IbaOdosielanie
            Zapis(stav, eLHostingDemoFaza.PripravenePoverenia, "Demo prístup je pripravený. Načítajte ho v nastaveniach EcoSunu.")
        End If
    End Function

    ''' <summary>
    ''' Confirms activation from the participant looked up by Dic: same ParticipantId, no pending
    ''' internal transfer, and an active contract mode equal to the mode for IbaOdosielanie. A mode
    ''' mismatch counts as waiting, not an error: only Sprava changes and PoslednaChyba stays
    ''' untouched.
    ''' </summary>
    Private Async Function OverAktivaciuAsync(stav As StavRegistracie) As Task(Of Boolean)
        Dim participant = Await api.GetParticipantAsync(stav.Dic).ConfigureAwait(False)
        If Not participant.IsSuccess OrElse participant.Value Is Nothing OrElse participant.Value.ParticipantId <> stav.ParticipantId Then
            Chyba(stav, $"Overenie aktivácie: participant sa nedá potvrdiť (HTTP {CInt(participant.StatusCode)}).") : Return False
        End If
        ' Compared with = True, so only an explicit true value blocks activation.
        If participant.Value.InternalTransferRequired = True Then
            Chyba(stav, "LHosting vyžaduje dokončenie presunu participanta pred aktiváciou.") : Return False
        End If
        If participant.Value.ActiveContractMode <> LHostingIntegratorClient.RezimPreIbaOdosielanie(stav.IbaOdosielanie) Then
            stav.AktivaciaPotvrdena = False
            stav.Sprava = "Čaká sa na aktívny režim " & LHostingIntegratorClient.RezimPreIbaOdosielanie(stav.IbaOdosielanie) & " u LHostingu."
            uloz(stav)
            Return False
        End If
        stav.AktivaciaPotvrdena = True : uloz(stav) : Return True
    End Function

    ''' <summary>
    ''' Uses the company's own ClientId and ClientSecret, not the integrator's. Send-only needs only
    ''' direct access; send-and-receive also needs network registration, so it returns True only
    ''' when both pass.
    ''' </summary>
    Private Shared Async Function OverPriamePovereniaAsync(stav As StavRegistracie) As Task(Of Boolean)
        Dim firemnySapi As New RegistracnySapiClient(New Credential(stav.ClientId, stav.ClientSecret))
        Dim priamyPristup = Await firemnySapi.OverPriamyPristupAsync("0245:" & stav.Dic, stav.IbaOdosielanie).ConfigureAwait(False)
        Dim priamoPriloha As Boolean
        If priamyPristup Then
            If stav.IbaOdosielanie Then
                priamoPriloha = True
            Else
                priamoPriloha = Await firemnySapi.OverSietovuRegistraciuAsync("0245:" & stav.Dic).ConfigureAwait(False)
            End If
        End If
        Return priamyPristup AndAlso priamoPriloha
    End Function

    ''' <summary>
    ''' Main step, safe to call repeatedly. Each branch persists its phase before any remote call,
    ''' so after an interruption the next call knows which step was in flight. obnovSecret matters
    ''' only in VyziadujeOverenieKlienta with activation confirmed.
    ''' </summary>
    Public Async Function SpracujAsync(stav As StavRegistracie, Optional obnovSecret As Boolean = False) As Task
        OverIdentitu(stav)
        If stav.MaPoverenia() Then Return
        ' OdosielaSaWebhook is saved before the webhook runs; if the process stops mid-send, the
        ' next call takes the ElseIf below and asks for a check instead of sending twice.
        If stav.Faza = eLHostingDemoFaza.Prijata Then
            Zapis(stav, eLHostingDemoFaza.OdosielaSaWebhook, "Odosiela sa testovací webhook cez overToken.")
            Dim odoslanyWebhok = Await webhook.Invoke(stav).ConfigureAwait(False)
            Zapis(stav, If(odoslanyWebhok, eLHostingDemoFaza.CakaNaParticipanta, eLHostingDemoFaza.VyziadujeKontroluWebhooku), If(odoslanyWebhok, "Čaká sa na participanta v LHostingu.", $"Webhook nebol potvrdený (overToken {stav.WebhookHttpStatus}, prijímač {stav.WebhookPrijimacStatus}); overte profil a konfiguráciu."))
            If Not odoslanyWebhok Then Chyba(stav, $"Testovací webhook zlyhal (overToken {stav.WebhookHttpStatus}, prijímač {stav.WebhookPrijimacStatus}).")
        ElseIf stav.Faza = eLHostingDemoFaza.OdosielaSaWebhook Then
            Zapis(stav, eLHostingDemoFaza.VyziadujeKontroluWebhooku, "Predchádzajúce doručenie webhooku treba overiť.")
        End If
        ' Both phases poll for the participant, so a participant that appears despite an
        ' unconfirmed webhook still moves the registration on; an empty result saves nothing and
        ' the phase stays.
        If stav.Faza = eLHostingDemoFaza.CakaNaParticipanta OrElse stav.Faza = eLHostingDemoFaza.VyziadujeKontroluWebhooku Then
            Dim poziadavka = Await api.GetParticipantAsync(stav.Dic).ConfigureAwait(False)
            If Not poziadavka.IsSuccess Then
                Chyba(stav, $"Dohľadanie participanta zlyhalo (HTTP {CInt(poziadavka.StatusCode)}).")
            ElseIf Not String.IsNullOrWhiteSpace(poziadavka.Value?.ParticipantId) Then
                stav.ParticipantId = poziadavka.Value.ParticipantId
                ' A fresh key per request, with VyziadanieAktivacie saved before the POST, so an
                ' interrupted request is later checked via the API, not reposted.
                stav.AktivaciaKey = Guid.NewGuid().ToString("D")
                Zapis(stav, eLHostingDemoFaza.VyziadanieAktivacie, If(stav.IbaOdosielanie, "Vyžiadanie iba odosielania.", "Vyžiadanie odosielania a prijímania."))
                Dim poziadavkaAktivacie = Await api.ActivateParticipantAsync(stav.ParticipantId, stav.AktivaciaKey, stav.IbaOdosielanie).ConfigureAwait(False)
                ' The activation reply counts only if it echoes this participant, integrator and
                ' mode with a non-blank ActivationId. Either way the phase becomes
                ' CakaNaAktivaciu, and OverAktivaciuAsync decides from the participant's actual
                ' state.
                Dim potvrdenaAktivacia = poziadavkaAktivacie.IsSuccess AndAlso poziadavkaAktivacie.Value IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(poziadavkaAktivacie.Value.ActivationId) AndAlso poziadavkaAktivacie.Value.ParticipantId = stav.ParticipantId AndAlso poziadavkaAktivacie.Value.IntegratorId = config.IntegratorId AndAlso poziadavkaAktivacie.Value.Mode = LHostingIntegratorClient.RezimPreIbaOdosielanie(stav.IbaOdosielanie)
                If potvrdenaAktivacia Then stav.AktivaciaId = poziadavkaAktivacie.Value.ActivationId
                Zapis(stav, eLHostingDemoFaza.CakaNaAktivaciu, "Čaká sa na aktiváciu požadovaného rozsahu služieb u LHostingu.")
                If Not potvrdenaAktivacia Then Chyba(stav, $"Vyžiadanie aktivácie nemá potvrdený výsledok (HTTP {CInt(poziadavkaAktivacie.StatusCode)}); kontroluje sa stav bez ďalšieho POST.")
            End If
        ElseIf stav.Faza = eLHostingDemoFaza.VyziadanieAktivacie Then
            Zapis(stav, eLHostingDemoFaza.CakaNaAktivaciu, "Výsledok predchádzajúcej aktivácie sa overí cez API bez opakovania POST.")
        Else
            ' A creation or rotation that never reported back may have issued credentials, so it
            ' goes to operator review instead of being repeated.
            If stav.Faza = eLHostingDemoFaza.VytvaranieKlienta OrElse stav.Faza = eLHostingDemoFaza.ObnovaSecretu Then Zapis(stav, eLHostingDemoFaza.VyziadujeOverenieKlienta, "Výsledok vydania poverení vyžaduje kontrolu obsluhy.")
            ' Ensures a review phase always shows an error, even when it was reached without
            ' Chyba.
            If stav.Faza = eLHostingDemoFaza.VyziadujeOverenieKlienta AndAlso String.IsNullOrWhiteSpace(stav.PoslednaChyba) Then Chyba(stav, "Predchádzajúce vydanie alebo obnova prístupu má nejasný výsledok.")
            If stav.Faza = eLHostingDemoFaza.VyziadujeOverenieKlienta Then
                If obnovSecret AndAlso stav.AktivaciaPotvrdena Then
                    ' The permission is reset and saved before rotating, so one approval allows at
                    ' most one rotation attempt.
                    stav.ObnovaPovolena = False : uloz(stav)
                    Await ObnovSecretAsync(stav).ConfigureAwait(False)
                End If
                Return
            ElseIf stav.Faza = eLHostingDemoFaza.CakaNaAktivaciu Then
                If Await OverAktivaciuAsync(stav).ConfigureAwait(False) Then
                    ' Each attempt gets a new name and key, so a retried creation can be told
                    ' apart from earlier ones on the server.
                    stav.ClientPokus += 1 : stav.ClientName = "EcoSun-demo-" & stav.Id.ToString("N") & "-" & stav.ClientPokus.ToString(Globalization.CultureInfo.InvariantCulture) : stav.ClientKey = Guid.NewGuid.ToString("D")
                    Zapis(stav, eLHostingDemoFaza.VytvaranieKlienta, "Vytvára sa zákaznícky OAuth klient.")
                    Dim vydanyKlient = Await api.CreateClientAsync(stav.ClientName, config.KontaktEmail, stav.ParticipantId, stav.ClientKey, stav.IbaOdosielanie).ConfigureAwait(False)
                    If Not vydanyKlient.IsSuccess OrElse Not PlatnePoverenia(vydanyKlient.Value, stav.ParticipantId, stav.IbaOdosielanie) Then
                        ' Zapis clears PoslednaChyba, so Chyba must follow it for the error to
                        ' survive.
                        Zapis(stav, eLHostingDemoFaza.VyziadujeOverenieKlienta, "Vydanie poverení nemá jednoznačný výsledok; automaticky sa neopakuje.")
                        Chyba(stav, $"Vytvorenie zákazníckeho prístupu zlyhalo alebo vrátilo neplatné práva (HTTP {CInt(vydanyKlient.StatusCode)}).")
                    Else
                        stav.ClientId = vydanyKlient.Value.ClientId : stav.ClientSecret = vydanyKlient.Value.ClientSecret
                        Zapis(stav, eLHostingDemoFaza.OvereniePovereni, "Overuje sa priamy zákaznícky prístup.")
                    End If
                End If
            End If
            ' Runs right after a successful creation in the same call, or on a later call when the
            ' record rests in OvereniePovereni.
            If stav.Faza = eLHostingDemoFaza.OvereniePovereni Then Await DokonciOverenieAsync(stav).ConfigureAwait(False)
        End If
    End Function

    ''' <summary>
    ''' Requires exactly one participant entry matching the participant, with CanSend true and
    ''' CanReceive present and equal to Not ibaOdosielanie; send-only therefore demands CanReceive
    ''' False. Id and secret limits match MaPoverenia.
    ''' </summary>
    Private Shared Function PlatnePoverenia(klient As LHostingIntegratorClient.ClientResponse, participant As String, ibaOdosielanie As Boolean) As Boolean
        Return klient IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(klient.ClientId) AndAlso Not String.IsNullOrWhiteSpace(klient.ClientSecret) AndAlso klient.Participants IsNot Nothing AndAlso klient.Participants.Count = 1 AndAlso klient.Participants(0) IsNot Nothing AndAlso klient.Participants(0).ParticipantId = participant AndAlso klient.Participants(0).CanSend AndAlso klient.Participants(0).CanReceive.HasValue AndAlso klient.Participants(0).CanReceive.Value = (Not ibaOdosielanie) AndAlso klient.ClientId.Length <= 100 AndAlso klient.ClientSecret.Length <= 100 AndAlso Not klient.ClientSecret.StartsWith("obnedor-demo-registration:v2:", StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Records the message as both last error and display text and saves, leaving the phase
    ''' unchanged so the step is retried or reviewed.
    ''' </summary>
    Private Sub Chyba(stav As StavRegistracie, sprava As String)
        stav.PoslednaChyba = sprava : stav.Sprava = sprava : uloz(stav)
    End Sub

    Private Sub Zapis(stav As StavRegistracie, faza As eLHostingDemoFaza, sprava As String)
        ' FazaOdUtc compared with Nothing means the default Date, so an unset timestamp is filled
        ' even when the phase does not change.
        If stav.Faza <> faza OrElse stav.FazaOdUtc = Nothing Then stav.FazaOdUtc = DateTime.UtcNow
        stav.Faza = faza : stav.PoslednaChyba = Nothing : stav.Sprava = sprava : uloz(stav)
    End Sub
End Class
