' Looks up Slovak corporate bodies in an online register, by name or by eight-digit IČO, and
' copies the register data onto an organization card: the card itself, its billing address and
' state, a municipality record, SK NACE and legal form. Before SkusNaplnitOrganizaciu writes
' anything, it validates through OverOrganizaciuPreZapis, which returns either a hard error or a
' warning that only a manual confirmation lets through. The batch path AktualizujDavku handles
' each card by Oid through AktualizujOrganizaciu. That method reads the IČO in one unit of work,
' calls GetCompanyDetails while no session is open, then reloads the card and writes it in a
' second, optimistically locked unit of work, logging a before/after diff. Register country, card
' state codes and state names are all checked against one shared set of Slovak designations.
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json
Imports ObneDor.Fw.Data

Public Class SlovenskoDigital
    ''' <summary>
    ''' Token sent on every request as the private_access_token query parameter.
    ''' </summary>
    Dim apiKey As String = "YOUR_API_KEY"
    ''' <summary>
    ''' Search endpoint; the q parameter takes a "name:" or "cin:" prefix, and both callers request
    ''' at most 20 results.
    ''' </summary>
    Dim ApiUrlConst As String = "https://autoform.ekosystem.slovensko.digital/api/corporate_bodies/search"
    ''' <summary>
    ''' Slovak troubleshooting text for a failed SSL/TLS handshake. GetCompanyDetails appends it to
    ''' the exception it rethrows, and it is public so other callers can show the same guidance.
    ''' </summary>
    Public Shared couldNotCreateTlsErrorPostupSprava As String = "Nepodarilo sa vytvoriť bezpečnú SSL/TLS šifrovanú komunikáciu so Slovensko.Digital." & vbCrLf &
                                                                 "Počítač/server, na ktorom máte otvorený Ecosun toto spojenie odmieta alebo ho nedokáže vytvoriť." & vbCrLf &
                                                                 "Pre použitie tejto funkcie je potrebné umožniť Ecosunu pripojenie na Slovensko.Digital odkiaľ Ecosun ťahá údaje o firmách, ktoré chcete načítať." & vbCrLf &
                                                                 "Skontrolujte verziu Windowsu a:" & vbCrLf &
                                                                 "              -Či máte na počítači správny dátum/čas a časové pásmo - ak nesedí, TLS handshaky padajú" & vbCrLf &
                                                                 "              -Ak máte Windows XP/Windows server 2003 - nepodporuje TLS 1.2 - alternatívne je možné používať Finstat s vlastnou licenciou" & vbCrLf &
                                                                 "              -Ak máte Windows 7/Windows server 2008 R2 a vyššie- vyžaduje manuálne povoliť TLS 1.2 - kontaktujte Vášho IT správcu" & vbCrLf &
                                                                 "              -Ak máte Windows 8.1/Windows server 2012 R2 a vyššie - vyžaduje SchUseStrongCrypto=1 v registroch - kontaktujte Vášho IT správcu" & vbCrLf &
                                                                 "              -Ak máte Windows 10/Windows server 2016 a vyššie - podporuje TLS 1.2 automaticky" & vbCrLf &
                                                                 "              -Ak máte Windows, ktorý TLS 1.2 podporuje automaticky ale vidíte túto správu, kontaktujte Vášho IT správcu - zrejme je konflikt pre antivírus/SSL inspection/firewall/inú časť systému. Alternatívne je možné používať Finstat s vlastnou licenciou. Výnimočne je možné, že Slovensko.Digital blokuje Vašu IP." & vbCrLf & vbCrLf

    ''' <summary>
    ''' Shared by every instance built with the public constructor, so those instances reuse one
    ''' client for GetCompanyDetails.
    ''' </summary>
    Private Shared ReadOnly predvolenyHttpClient As New HttpClient()
    Private ReadOnly httpClient As HttpClient
    Private ReadOnly ADE As AplikaciaDataEcosun
    Private Const LoggerFileName As String = "SlovenskoDigital"

    Public Sub New(pADE As AplikaciaDataEcosun)
        Me.New(pADE, predvolenyHttpClient)
    End Sub

    ''' <summary>
    ''' Lets callers inside the assembly supply their own HttpClient; only GetCompanyDetails uses
    ''' it, while GetCompanies creates its own client.
    ''' </summary>
    Friend Sub New(pADE As AplikaciaDataEcosun, pHttpClient As HttpClient)
        ADE = pADE
        httpClient = pHttpClient
    End Sub

    ''' <summary>
    ''' Name search for a pick list. A name of two characters or fewer returns Nothing, and a
    ''' non-success HTTP status returns an empty array, so callers can tell the two cases apart.
    ''' </summary>
    Public Function GetCompanies(nazov As String) As CorporateBody()
        If Not String.IsNullOrEmpty(nazov) AndAlso Len(nazov) > 2 Then
            ' ServicePointManager is process-wide, so this setting applies to every later
            ' connection in the application, not only to this request.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12 ' Force use of TLS 1.2 because the server requires it and by default does not establish TLS

            ' Create the request URL with query parameters
            Dim requestUrl As String = $"{ApiUrlConst}?q=name:{nazov}&private_access_token={apiKey}&limit=20"

            Dim client As New HttpClient()
            ' Send a GET request to the server
            Dim companies As New List(Of CorporateBody)
            ' Blocks on the task with .Result; any transport failure surfaces here as an
            ' AggregateException, which this method does not catch.
            Dim response As HttpResponseMessage = client.GetAsync(requestUrl).Result
            If response.IsSuccessStatusCode Then
                Dim json As String = response.Content.ReadAsStringAsync().Result
                ' Deserialize the JSON response to a list of CorporateBody objects
                companies = JsonConvert.DeserializeObject(Of List(Of CorporateBody))(json)
            End If

            client.Dispose()

            ' With a successful but empty result the list is empty and an empty array is returned.
            Return companies.ToArray
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Always passes rucneOverenaRegistracia = False, so every warning blocks the fill. The
    ''' returned error text is discarded, so the caller cannot see why nothing changed.
    ''' </summary>
    Public Sub NaplnOrganizaciu(Organizacia As tOrganizacia, Optional company As CorporateBody = Nothing)
        SkusNaplnitOrganizaciu(Organizacia, company, False)
    End Sub

    ''' <summary>
    ''' Returns (Nothing, False) when writing may proceed. Otherwise Chyba holds the reason, and
    ''' UserJeUpozorneny = True marks a warning that SkusNaplnitOrganizaciu accepts only after
    ''' manual confirmation. Checks run in a fixed order and the first failure wins, so hard errors
    ''' always take precedence over warnings.
    ''' </summary>
    Public Shared Function OverOrganizaciuPreZapis(organizacia As tOrganizacia, company As CorporateBody) As (Chyba As String, UserJeUpozorneny As Boolean)
        ' A new card is checked against ZakazanyNovy and an existing card against ZakazanySave;
        ' the billing address is checked the same way below.
        If organizacia Is Nothing OrElse
            If(organizacia.NovyZaznam, organizacia.ZakazanyNovy, organizacia.ZakazanySave) Then
            Return ("Karta je nedostupná na zápis.", False)
        End If

        Dim adresa = organizacia.FakturacnaAdresa
        If adresa IsNot Nothing AndAlso
            If(adresa.NovyZaznam, adresa.ZakazanyNovy, adresa.ZakazanySave) Then
            Return ("Fakturačná adresa je nedostupná na zápis.", False)
        End If

        ' The register record itself must be Slovak, have an eight-digit IČO after whitespace
        ' removal, and carry a name before anything on the card is compared with it.
        If company Is Nothing OrElse Not JeSlovenskeOznacenieStatu(company.Country) OrElse Not JePlatneIco(NormalizujIdentifikator(company.Cin)) Then
            Return ("Register neposkytol overený slovenský subjekt s platným IČO.", False)
        End If
        If String.IsNullOrWhiteSpace(company.Name) Then
            Return ("Register neuvádza názov subjektu.", False)
        End If

        Dim icoOrganizacie = NormalizujIdentifikator(organizacia.ICO)
        ' An empty IČO on the card is not a mismatch; it is handled by the DIČ-based checks below.
        If icoOrganizacie.Length > 0 AndAlso
            Not String.Equals(icoOrganizacie, NormalizujIdentifikator(company.Cin), StringComparison.Ordinal) Then
            Return ("IČO na karte sa nezhoduje s IČO subjektu v registri.", False)
        End If

        Dim dicOdpovedaZnovu = ZhodujeSaDic(organizacia, company)
        ' An existing card with no IČO is accepted only if its DIČ matches the register TIN. This
        ' is the only way such a card is tied to the register record; a new card skips the check.
        If Not organizacia.NovyZaznam AndAlso icoOrganizacie.Length = 0 AndAlso Not dicOdpovedaZnovu Then
            Return ("Na karte chýba IČO a DIČ sa nezhoduje s registrom.", False)
        End If

        Dim stat = adresa?.Stat
        ' A new card without a billing state skips the state check, because DoplnOverenyStat can
        ' still supply one. An existing card is always checked, even when it has no address.
        If stat IsNot Nothing OrElse Not organizacia.NovyZaznam Then
            Dim pripadnyDovod = DovodNeoverenehoStatu(stat)
            If pripadnyDovod IsNot Nothing Then
                ' Only a missing state is a warning (stat Is Nothing → True); a foreign or
                ' contradictory state is a hard error. For example, a state with Skratka2 "CZ"
                ' returns (message, False), while no state returns (message, True).
                Return (pripadnyDovod, stat Is Nothing)
            End If
        End If

        If Not organizacia.NovyZaznam Then
            If icoOrganizacie.Length = 0 Then
                ' Reached only when the DIČ already matched (see the check above), so this asks
                ' the user to confirm filling in the IČO from the register.
                Return ("Na karte chýba IČO. Overte doplnenie IČO podľa zhodného DIČ.", True)
            End If

            ' A blank DIČ on the card is not a conflict; only a filled DIČ that differs from the
            ' register TIN needs confirmation.
            If Not String.IsNullOrWhiteSpace(organizacia.DIC) AndAlso Not dicOdpovedaZnovu Then
                Return ("DIČ na karte sa nezhoduje s DIČ v registri. Overte totožnosť subjektu.", True)
            End If
        End If

        Return (Nothing, False)
    End Function

    ''' <summary>
    ''' Validates the card, then overwrites its identity and billing address with the register data.
    ''' Returns Nothing on success or a user-facing reason, and changes nothing when it returns a
    ''' reason. The caller owns committing the unit of work.
    ''' </summary>
    Public Function SkusNaplnitOrganizaciu(organizacia As tOrganizacia, company As CorporateBody, Optional rucneOverenaRegistracia As Boolean = False) As String
        Dim overenie = OverOrganizaciuPreZapis(organizacia, company)
        ' A hard error always stops here. A warning stops unless the caller passed
        ' rucneOverenaRegistracia = True.
        If overenie.Chyba IsNot Nothing AndAlso (Not overenie.UserJeUpozorneny OrElse Not rucneOverenaRegistracia) Then
            Return overenie.Chyba
        End If

        Dim uow = organizacia.Uow
        Dim adresa = organizacia.FakturacnaAdresa
        If adresa IsNot Nothing Then
            ' An address shared with another organization would be rewritten for that organization
            ' too, so the update is refused instead.
            If AdresuPouzivaInaOrganizacia(organizacia, adresa) Then
                Return "Fakturačnú adresu používa aj iná organizácia. Pred aktualizáciou skontrolujte priradenie adresy."
            End If
        Else
            ' A card without a billing address gets a new one in the card's own unit of work,
            ' registered both in Adresy and as FakturacnaAdresa.
            adresa = New tAdresa(uow)
            organizacia.Adresy.Add(adresa)
            organizacia.FakturacnaAdresa = adresa
        End If

        OverPridajMesto(company.Municipality, company.Postal_Code, uow)
        organizacia.ICO = NormalizujIdentifikator(company.Cin)
        ' The name is cut to the length the tOrganizacia.Nazov property allows, so a long register
        ' name is truncated rather than failing on save.
        organizacia.Nazov = Left(company.Name, ADE.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
        organizacia.ICDPH = company.Vatin
        ' A missing or zero TIN leaves the existing DIČ untouched instead of blanking it; for
        ' example, a TIN of 2020123456 becomes the text "2020123456".
        Dim cislicoveDic = company.Tin.GetValueOrDefault()
        If cislicoveDic > 0 Then
            organizacia.DIC = cislicoveDic.ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        adresa.Ulica = company.Formatted_Street
        adresa.Mesto = company.Municipality
        adresa.PSC = company.Postal_Code
        ' Sets a state only on an address that has none; an existing state is kept, and validation
        ' has already confirmed it is Slovak.
        DoplnOverenyStat(adresa, company.Country)
        ' Under this application flag the street is replaced by the bare street name, and the
        ' number goes into Supisne instead of the formatted street assigned above.
        If ADE.SpolocneAppData.Bukna Then
            adresa.Ulica = company.Street
            adresa.Supisne = company.Street_Number
        End If
        NaplnOrganizaciuDalsimi(organizacia, company)
        Return Nothing
    End Function

    ''' <summary>
    ''' True when any owner reference on the address, or any other organization's billing or postal
    ''' address, points to this address. The organization's own Oid is excluded, so an address used
    ''' only by this card returns False.
    ''' </summary>
    Public Shared Function AdresuPouzivaInaOrganizacia(organizacia As tOrganizacia, adresa As tAdresa) As Boolean
        Dim oid = organizacia.Oid
        Dim adresaOid = adresa.Oid
        ' Branch (Prevadzka) and person (Osoba) owners count through their organization; a missing
        ' link gives Nothing and is ignored by the check below.
        Dim vlastniciAdresy = {adresa.Organizacia, adresa.Prevadzka?.Organizacia, adresa.Osoba?.Organizacia}
        If vlastniciAdresy.Any(Function(vlastnik) vlastnik IsNot Nothing AndAlso vlastnik.Oid <> oid) Then
            Return True
        End If

        Return organizacia.Uow.Query(Of tOrganizacia)().Any(Function(org) org.Oid <> oid AndAlso
                                                                          (org.FakturacnaAdresa.Oid = adresaOid OrElse
                                                                           org.PostovaAdresa.Oid = adresaOid))
    End Function

    ''' <summary>
    ''' Only fills data on existing cards that pass validation with no error or warning. Passing
    ''' implies the billing address exists and holds a verified Slovak state, so the effect is to
    ''' add a missing "SK" two-letter code.
    ''' </summary>
    Public Sub DoplnChybajuceUdajePreEFakturu(Organizacia As tOrganizacia, company As CorporateBody)
        If Organizacia IsNot Nothing AndAlso Not Organizacia.NovyZaznam AndAlso OverOrganizaciuPreZapis(Organizacia, company).Chyba Is Nothing Then
            DoplnOverenyStat(Organizacia.FakturacnaAdresa, company.Country)
        End If
    End Sub

    ''' <summary>
    ''' Tries the Slovak state by two-letter code, three-letter code, code 703, and finally by the
    ''' register's country text, stopping at the first match. A candidate that fails
    ''' DovodNeoverenehoStatu is not assigned, so the address stays without a state.
    ''' </summary>
    Private Shared Sub DoplnOverenyStat(adresa As tAdresa, krajina As String)
        Dim stat = adresa.Stat
        If stat Is Nothing Then
            stat = tStat.NajdiDajStatPodlaSkratky2(adresa.Uow, "SK")
            If stat Is Nothing Then stat = tStat.NajdiStatPodlaSkratky3(adresa.Uow, "SVK")
            If stat Is Nothing Then stat = adresa.Uow.FindObject(Of tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse("StatKod = ?", "703"))
            If stat Is Nothing Then stat = tStat.NajdiStatPodlaOznacenia(adresa.Uow, krajina)
            If DovodNeoverenehoStatu(stat) IsNot Nothing Then Return
            adresa.Stat = stat
        End If
        ' Runs for both an existing state and a newly assigned one; the method itself refuses
        ' non-Slovak or read-only states.
        DoplnSkratkuSlovenskehoStatu(stat)
    End Sub

    ''' <summary>
    ''' Fills Skratka2 with "SK" only when it is blank, the state record may be saved, and the state
    ''' passes verification; any filled code is never overwritten.
    ''' </summary>
    Public Shared Sub DoplnSkratkuSlovenskehoStatu(stat As tStat)
        If stat IsNot Nothing AndAlso
            String.IsNullOrWhiteSpace(stat.Skratka2) AndAlso
            Not stat.ZakazanySave AndAlso
            DovodNeoverenehoStatu(stat) Is Nothing Then
            stat.Skratka2 = "SK"
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when the state is verifiably Slovak, otherwise a user-facing reason. Empty
    ''' codes are tolerated as long as the filled ones agree, and every filled name must be a Slovak
    ''' designation.
    ''' </summary>
    Private Shared Function DovodNeoverenehoStatu(stat As tStat) As String
        If stat Is Nothing Then Return "Na karte chýba štát fakturačnej adresy."

        Dim skratka2 = (stat.Skratka2 & String.Empty).Trim
        Dim skratka3 = (stat.Skratka3 & String.Empty).Trim
        Dim kod = (stat.StatKod & String.Empty).Trim
        Dim poznateNazvy = {stat.Stat, stat.PlnyNazov, stat.StatEn, stat.PlnyNazovEn}.
                                Where(Function(nazov) Not String.IsNullOrWhiteSpace(nazov)).
                                ToArray()
        ' All() is true when there are no names, which is why the branch below also requires at
        ' least one name.
        Dim nazvySuSlovenske = poznateNazvy.All(AddressOf JeSlovenskeOznacenieStatu)
        If skratka2.Length = 0 AndAlso skratka3.Length = 0 AndAlso kod.Length = 0 Then
            ' With no codes at all, only the names can prove the state. A state named "Slovensko"
            ' passes; a state with no codes and no names fails.
            Return If(poznateNazvy.Length > 0 AndAlso nazvySuSlovenske, Nothing, "Štát na karte nemá overiteľný slovenský kód ani názov.")
        End If

        ' Each filled code must match its Slovak form. For example, Skratka2 "SK" with Skratka3
        ' "CZE" fails, while Skratka2 "SK" with an empty StatKod passes.
        Dim kodyJeSlovenske = (skratka2.Length = 0 OrElse String.Equals(skratka2, "SK", StringComparison.OrdinalIgnoreCase)) AndAlso
                              (skratka3.Length = 0 OrElse String.Equals(skratka3, "SVK", StringComparison.OrdinalIgnoreCase)) AndAlso
                              (kod.Length = 0 OrElse kod = "703")
        If Not kodyJeSlovenske Then
            Dim oznaceniaStatu = {stat.Stat, skratka2, skratka3, kod}.
                                    Where(Function(oznacenie) Not String.IsNullOrWhiteSpace(oznacenie))
            Return $"Štát na karte je zahraničný alebo má rozporné kódy ({String.Join(", ", oznaceniaStatu)})."
        End If

        If Not nazvySuSlovenske Then
            ' The codes agree but a name does not. For example, Skratka2 "SK" with Stat "Česko"
            ' ends here.
            Return $"Slovenský kód štátu je v rozpore s názvom ({String.Join(", ", poznateNazvy)})."
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Comparison is case-insensitive after trimming; Nothing becomes an empty string and returns
    ''' False.
    ''' </summary>
    Private Shared Function JeSlovenskeOznacenieStatu(oznacenie As String) As Boolean
        Select Case (oznacenie & String.Empty).Trim.ToUpperInvariant()
            Case "SK", "SVK", "703", "SLOVENSKO", "SLOVENSKÁ REPUBLIKA", "SLOVENSKA REPUBLIKA", "SLOVAKIA", "SLOVAK REPUBLIC"
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Removes all whitespace and turns Nothing into an empty string. For example, " 36 123 456"
    ''' becomes "36123456".
    ''' </summary>
    Private Shared Function NormalizujIdentifikator(identifikator As String) As String
        Return Regex.Replace(identifikator & String.Empty, "\s+", String.Empty)
    End Function

    Private Shared Function JePlatneIco(ico As String) As Boolean
        ' \A and \z anchor the whole string, so a trailing newline or any ninth character fails,
        ' and so does an empty string.
        Return Regex.IsMatch(ico, "\A[0-9]{8}\z")
    End Function

    ''' <summary>
    ''' Compares the card DIČ, whitespace removed, with the register TIN written as a number. A card
    ''' value with leading zeros therefore never matches, and a missing or zero TIN never matches.
    ''' </summary>
    Private Shared Function ZhodujeSaDic(organizacia As tOrganizacia, company As CorporateBody) As Boolean
        Return company.Tin.GetValueOrDefault() > 0 AndAlso
               String.Equals(NormalizujIdentifikator(organizacia.DIC),
                             company.Tin.GetValueOrDefault().ToString(Globalization.CultureInfo.InvariantCulture),
                             StringComparison.Ordinal)
    End Function

    ''' <summary>
    ''' Updates each listed card from the register and writes a readable report to log. pokracovat
    ''' receives the 1-based position before each card and stops the batch when it returns False.
    ''' predUlozenim, if given, runs on the reloaded card just before saving. One failing card is
    ''' logged and does not stop the batch.
    ''' </summary>
    Public Sub AktualizujDavku(organizacie As IReadOnlyList(Of tOrganizacia),
                               log As TextWriter,
                               pokracovat As Func(Of Integer, Boolean),
                               predUlozenim As Action(Of tOrganizacia))

        log.WriteLine($"Slovensko.Digital – hromadná aktualizácia organizácií {Date.Now:dd.MM.yyyy HH:mm:ss}")
        log.WriteLine()

        Dim aktualizovane = 0
        Dim bezZmeny = 0
        Dim chybne = 0

        For pozicia = 0 To organizacie.Count - 1
            ' For example, with 10 cards, pokracovat(4) returning False leaves three processed and
            ' seven reported as not started.
            If Not pokracovat(pozicia + 1) Then
                Exit For
            End If

            Dim organizacia = organizacie(pozicia)
            Dim vysledok As (Chyba As String, Zmeny As IReadOnlyList(Of String))
            Try
                vysledok = AktualizujOrganizaciu(organizacia.Oid, predUlozenim)
            Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
                vysledok = ("Kartu alebo jej adresu medzitým zmenil iný používateľ. Aktualizáciu zopakujte.", Nothing)
            Catch ex As ExceptionValidaciaCommit
                vysledok = (ex.Message, Nothing)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                vysledok = ("Pri aktualizácii nastala chyba. Podrobnosti sú v chybovom logu EcoSunu.", Nothing)
            End Try

            ' Name and IČO come from the objects passed in, not from the reloaded card, so the log
            ' shows the values as the caller loaded them.
            Dim popis = $"{HodnotaPreLog(organizacia.Nazov)} | IČO {HodnotaPreLog(organizacia.ICO)} | OID {organizacia.Oid}"
            If vysledok.Chyba IsNot Nothing Then
                chybne += 1
                log.WriteLine($"Preskočené alebo neúspešné | {popis} | {vysledok.Chyba}")
            ElseIf vysledok.Zmeny.Count = 0 Then
                bezZmeny += 1
                log.WriteLine($"Bez zmeny | {popis}")
            Else
                aktualizovane += 1
                log.WriteLine($"Aktualizované | {popis}")
                For Each zmena In vysledok.Zmeny
                    log.WriteLine($"  {zmena}")
                Next
            End If
            log.WriteLine()
        Next

        log.WriteLine($"Vybrané {organizacie.Count} | Aktualizované {aktualizovane} | Preskočené alebo neúspešné {chybne} | Bez zmeny {bezZmeny}")
        ' Every card that was started falls into exactly one counter, so the remainder is the
        ' number never reached after cancellation.
        Dim nezacate = organizacie.Count - aktualizovane - chybne - bezZmeny
        If nezacate > 0 Then
            log.WriteLine($"Nespracované po zrušení dávky {nezacate}")
        End If
    End Sub

    ''' <summary>
    ''' Works in two phases so no unit of work stays open during the network call. The first phase
    ''' reads the IČO and rejects read-only cards or cards with an unverifiable billing state. The
    ''' second phase reloads the card, fills it, and commits it with optimistic locking.
    ''' </summary>
    Private Function AktualizujOrganizaciu(oid As Guid, predUlozenim As Action(Of tOrganizacia)) As (Chyba As String, Zmeny As IReadOnlyList(Of String))
        Dim ico As String
        Using overenieUow As New UnitOfWorkEcoSun(ADE)
            Dim organizacia = overenieUow.GetObjectByKey(Of tOrganizacia)(oid)
            If organizacia Is Nothing OrElse organizacia.ZakazanySave Then
                Return ("Karta je nedostupná na zápis.", Nothing)
            End If

            ' A missing state is a hard error here, unlike the warning in OverOrganizaciuPreZapis,
            ' because batch mode never confirms manually.
            Dim pripadnyDovod = DovodNeoverenehoStatu(organizacia.FakturacnaAdresa?.Stat)
            If pripadnyDovod IsNot Nothing Then
                Return (pripadnyDovod, Nothing)
            End If

            ico = organizacia.ICO
        End Using

        Dim company = GetCompanyDetails(ico)
        ' Item1 is Nothing on every failure, and Item2 then holds the reason; on success Item2 is
        ' empty.
        If company.Item1 Is Nothing Then
            Return (company.Item2, Nothing)
        End If

        Dim uow As New UnitOfWorkEcoSun(ADE)
        ' Optimistic locking, combined with throwing on read conflicts, turns a concurrent edit
        ' into the LockingException that AktualizujDavku reports.
        uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
        uow.OptimisticLockingReadBehavior = DevExpress.Xpo.OptimisticLockingReadBehavior.ThrowException
        uow.OdmietnutZlucenieKonfliktov = True
        Using zapisUow = uow
            ' Reloaded in the writing session and checked again, because the card could have
            ' become read-only during the register call.
            Dim organizacia = zapisUow.GetObjectByKey(Of tOrganizacia)(oid)
            If organizacia Is Nothing OrElse organizacia.ZakazanySave Then
                Return ("Karta je nedostupná na zápis.", Nothing)
            End If

            ' Other addresses are included in the diff only when a callback might change them.
            Dim zahrnutOstatneAdresy = predUlozenim IsNot Nothing
            Dim povodneUdaje = ZachytUdajeOrganizacie(organizacia, zahrnutOstatneAdresy)

            ' False here means every warning stops the card.
            Dim chyba = SkusNaplnitOrganizaciu(organizacia, company.Item1, False)
            If chyba IsNot Nothing Then
                Return (chyba, Nothing)
            End If

            If predUlozenim IsNot Nothing Then predUlozenim(organizacia)
            ' Both objects are saved explicitly only when something changed, so an unchanged card
            ' commits nothing and is reported as "Bez zmeny".
            If zapisUow.GetObjectsToSave().Count > 0 Then
                zapisUow.Save(organizacia)
                zapisUow.Save(organizacia.FakturacnaAdresa)
            End If

            zapisUow.CommitChanges()

            ' The data is already committed, so a failure while building the diff still reports
            ' success, with a note instead of the change list.
            Try
                Dim noveUdaje = ZachytUdajeOrganizacie(organizacia, zahrnutOstatneAdresy)
                Return (Nothing, PorovnajUdajePreLog(povodneUdaje, noveUdaje))
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
                Return (Nothing, {"Karta je uložená. Podrobnosti o zmenách sa nepodarilo načítať."})
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Captures labeled display values for the diff; the same labels are produced before and after,
    ''' so PorovnajUdajePreLog can compare them key by key.
    ''' </summary>
    Private Shared Function ZachytUdajeOrganizacie(organizacia As tOrganizacia, zahrnutOstatneAdresy As Boolean) As Dictionary(Of String, String)
        Dim fakturacnaAdresa = organizacia.FakturacnaAdresa
        Dim udaje As New Dictionary(Of String, String)(StringComparer.Ordinal)
        udaje.Add("Názov", organizacia.Nazov)
        udaje.Add("IČO", organizacia.ICO)
        udaje.Add("DIČ", organizacia.DIC)
        udaje.Add("IČ DPH", organizacia.ICDPH)
        udaje.Add("Fakturačná adresa – ulica", fakturacnaAdresa?.Ulica)
        udaje.Add("Fakturačná adresa – súpisné číslo", fakturacnaAdresa?.Supisne)
        udaje.Add("Fakturačná adresa – mesto", fakturacnaAdresa?.Mesto)
        udaje.Add("Fakturačná adresa – PSČ", fakturacnaAdresa?.PSC)
        udaje.Add("Fakturačná adresa – štát", fakturacnaAdresa?.Stat?.Stat)
        udaje.Add("Fakturačná adresa – skratka štátu", fakturacnaAdresa?.Stat?.Skratka2)
        udaje.Add("Právny subjekt", EnumHelper.GetDescription(organizacia.PravnySubjekt))
        udaje.Add("Dátum vzniku", DatumPreLog(organizacia.DatumVzniku))
        udaje.Add("Dátum zrušenia", DatumPreLog(organizacia.DatumZrusenia))
        udaje.Add("Neplatná organizácia", If(organizacia.Neplatny, "Áno", "Nie"))
        udaje.Add("SK NACE", organizacia.SkNace?.Acronym)
        udaje.Add("Právna forma", organizacia.PravnaForma?.PravnaForma)
        udaje.Add("Kód právnej formy", organizacia.PravnaForma?.PravnaFormaKod)

        If zahrnutOstatneAdresy Then
            Dim adresy = organizacia.Adresy.OfType(Of tAdresa)().
                                    Concat(organizacia.Prevadzky.OfType(Of tPrevadzka)().
                                                         SelectMany(Function(prevadzka) prevadzka.Adresy.OfType(Of tAdresa)()))
            For Each adresa In adresy
                ' The billing address is already covered by the fixed labels above.
                If adresa Is fakturacnaAdresa Then Continue For
                Dim identifikacia = String.Join(", ", {adresa.Ulica, adresa.Mesto, adresa.PSC}.
                                                      Where(Function(hodnota) Not String.IsNullOrWhiteSpace(hodnota)))
                ' The key contains the address's street, city and postal code. If the callback
                ' changes those, the old key disappears and a new one appears, so the log shows
                ' two entries.
                Dim prefix = $"Adresa {HodnotaPreLog(identifikacia)} (OID {adresa.Oid})"
                ' Assignment by indexer rather than Add, so an address reachable both directly and
                ' through a branch overwrites its entry instead of throwing on a duplicate key.
                udaje($"{prefix} – štát") = adresa.Stat?.Stat
                udaje($"{prefix} – skratka štátu") = adresa.Stat?.Skratka2
            Next
        End If

        Return udaje
    End Function

    Private Shared Function PorovnajUdajePreLog(povodne As Dictionary(Of String, String), nove As Dictionary(Of String, String)) As IReadOnlyList(Of String)
        Dim zmeny As New List(Of String)
        ' The union of both key sets, so a label present on only one side is compared against
        ' Nothing and shown as "(prázdne)".
        For Each nazov In povodne.Keys.Concat(nove.Keys).Distinct(StringComparer.Ordinal)
            Dim povodnaHodnota As String = Nothing
            Dim novaHodnota As String = Nothing
            povodne.TryGetValue(nazov, povodnaHodnota)
            nove.TryGetValue(nazov, novaHodnota)
            Dim povodnaText = HodnotaPreLog(povodnaHodnota)
            Dim novaText = HodnotaPreLog(novaHodnota)
            ' Compares the formatted texts, so Nothing and an empty string count as equal and are
            ' not logged as a change.
            If Not String.Equals(povodnaText, novaText, StringComparison.Ordinal) Then
                zmeny.Add($"{nazov} | Pôvodné {povodnaText} | Nové {novaText}")
            End If
        Next
        Return zmeny
    End Function

    Private Shared Function DatumPreLog(hodnota As Date) As String
        ' The default Date stands for "no date" and is shown as empty.
        If hodnota = Nothing Then Return Nothing
        ' A value at midnight prints only day, month and year; otherwise the time is added, and
        ' the F specifiers drop trailing zeros of the fractional seconds.
        Dim format = If(hodnota.TimeOfDay = TimeSpan.Zero, "dd.MM.yyyy", "dd.MM.yyyy HH:mm:ss.FFFFFFF")
        Return hodnota.ToString(format, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function HodnotaPreLog(hodnota As String) As String
        If String.IsNullOrEmpty(hodnota) Then Return "(prázdne)"
        ' The backslash is escaped first so the escapes added afterwards stay distinguishable, and
        ' CRLF is replaced before lone CR and LF so a line break becomes one "\r\n" rather than
        ' two escapes. For example, a\b becomes 'a\\b'.
        Return "'" & hodnota.Replace("\", "\\").
                             Replace(vbCrLf, "\r\n").
                             Replace(vbCr, "\r").
                             Replace(vbLf, "\n").
                             Replace(vbTab, "\t") & "'"
    End Function

    ''' <summary>
    ''' Writes without validation. A missing establishment or termination date becomes the default
    ''' Date, and a termination date marks the card invalid but never clears that flag.
    ''' </summary>
    Public Sub NaplnOrganizaciuDalsimi(Organizacia As tOrganizacia, company As CorporateBody)
        Organizacia.DatumVzniku = company.Established_On.GetValueOrDefault()
        Organizacia.DatumZrusenia = company.Terminated_On.GetValueOrDefault()
        If Organizacia.DatumZrusenia <> Nothing Then Organizacia.Neplatny = True
        Dim skCode = company.Main_Economic_Activity?.Code
        Dim tymto As String = ""
        If skCode.IsNotEmpty Then
            ' Formats the register activity code as an acronym. For example, "47110" becomes
            ' "47.11" and "471100" becomes "47.11.00"; an empty code leaves the acronym empty.
            If skCode.Length <= 5 Then
                tymto = skCode.Substring(0, 2) & "." & skCode.Substring(2, 2)
            Else
                tymto = skCode.Substring(0, 2) & "." & skCode.Substring(2, 2) & "." & skCode.Substring(4, 2)
            End If
        End If
        ' SkNace is always overwritten, so it becomes Nothing when no record has the acronym.
        Organizacia.SkNace = Organizacia.Uow.FindObject(Of tSkNace)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Acronym=?", tymto))

        ' An unknown legal form is searched as the code "Nenájdené", so PravnaForma ends up as
        ' whatever record matches that text, or Nothing.
        Organizacia.PravnaForma = Organizacia.Uow.FindObject(Of tPravnaForma)(DevExpress.Data.Filtering.CriteriaOperator.Parse("PravnaFormaKod=?", DajKodPravnejFormy(company.Legal_Form)))
    End Sub

    ''' <summary>
    ''' Vracia kod pravnej formy - v pripade ze nenajde hodnotu tak vracia konstantu nenajdene
    ''' </summary>
    Public Function DajKodPravnejFormy(nazov As String) As String
        Dim konstantaNenajdene As String = "Nenájdené"
        If nazov Is Nothing Then
            Return konstantaNenajdene
        End If
        ' The lookup is by exact name, ignoring case. Several names share one code, for example
        ' 995, and a name missing from this list gets the "not found" constant.
        Dim legalFormMapping As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase) From {
    {"Akciová spoločnosť", 121},
    {"Cirkevná organizácia", 721},
    {"Družstvo", 205},
    {"Európska spoločnosť", 123},
    {"Európske družstvo", 124},
    {"Európske zoskupenie hospodárskych záujmov", 122},
    {"Európske zoskupenie územnej spolupráce", 804},
    {"Fondy", 381},
    {"Fyzická osoba-príležitostne činná-zapísaná v registri daňového informačného systému", 105},
    {"Iná organizácia verejnej správy", 382},
    {"Iná právnicka osoba", 995},
    {"Jednoduchá spoločnosť na akcie", 121},
    {"Komanditná spoločnosť", 113},
    {"Komora (s výnimkou profesných komôr)", 745},
    {"Medzinárodné organizácie a združenia", 921},
    {"Nadácia", 117},
    {"Národná banka Slovenska", 311},
    {"Národný výbor", 995},
    {"Neinvestičný fond", 118},
    {"Nešpecifikovaná právna forma", 995},
    {"Nezisková organizácia", 119},
    {"Nezisková organizácia poskytujúca všeobecne prospešné služby", 119},
    {"Obecný podnik", 343},
    {"Obecný úrad", 801},
    {"Obec (obecný úrad), mesto (mestský úrad)", 801},
    {"Organizačná zložka podniku", 332},
    {"Podnikateľ-fyzická osoba-nezapísaný v obchodnom registri", 101},
    {"Podnikateľ-fyzická osoba-nezapís.v OR-podnikajúca súčasne ako osoba so slobodným povolaním", 109},
    {"Podnikateľ-fyzická osoba-nezapís.v OR-podnikajúca súčasne ako sam.hosp.roľník", 108},
    {"Podnikateľ-fyzická osoba-zapísaný v obchodnom registri", 102},
    {"Podnikateľ-fyzická osoba-zapís.v OR-podnikajúca súčasne ako osoba so slobodným povolaním", 110},
    {"Podnik zahraničnej osoby (organizačná zložka podniku zahraničnej osoby)", 411},
    {"Politická strana, politické hnutie", 711},
    {"Poľovnícka organizácia", 995},
    {"Pozemkové spoločenstvo", 271},
    {"Príspevková organizácia", 331},
    {"Rozpočtová organizácia", 321},
    {"Rozpočtové a príspevkové organizácie", 321},
    {"Samosprávny kraj (úrad samosprávneho kraja)", 801},
    {"Samostatne hospodáriaci roľník nezapísaný v obchodnom registri", 103},
    {"Samostatne hospodáriaci roľník zapísaný v obchodnom registri", 104},
    {"Samostatne podnikajúca fyzická osoba", 105},
    {"Slobodné povolanie-fyzická osoba podnikajúca na základe iného ako živnostenského zákona", 105},
    {"Slobodné povolanie-fyzická osoba podnikajúca na základe iného ako živnostenského zákona zapísaná v obchodnom registri", 105},
    {"Sociálna a zdravotné poisťovne", 433},
    {"Spoločenstvá vlastníkov pozemkov, bytov a pod.", 271},
    {"Spoločenstvo vlastníkov bytov a nebytových priestorov", 271},
    {"Spoločnosť s ručením obmedzeným", 112},
    {"Štátny podnik", 301},
    {"Stavovská organizácia - profesná komora", 995},
    {"Verejná obchodná spoločnosť", 111},
    {"Verejná výskumná inštitúcia", 995},
    {"Verejnoprávna inštitúcia", 382},
    {"Vysoká škola", 601},
    {"Zahraničná osoba, fyzická osoba s bydliskom mimo územia SR", 422},
    {"Zahraničná osoba, právnická osoba so sídlom mimo územia SR", 421},
    {"Zahraničné kultúrne, informačné stredisko, rozhlasová, tlačová a televízna agentúra", 421},
    {"Zastúpenie zahraničnej právnickej osoby", 931},
    {"Zastupiteľské orgány iných štátov", 901},
    {"Záujmové združenie právnických osôb", 751},
    {"Združenie účastníkov pozemkových úprav", 751},
    {"Združenie (zväz, spolok, spoločnosť, klub ai.)", 701}
}
        If legalFormMapping.ContainsKey(nazov) Then Return legalFormMapping(nazov).ToString
        Return konstantaNenajdene
    End Function

    ''' <summary>
    ''' Finds the first municipality whose name equals the register city exactly, or creates one in
    ''' the same unit of work, then overwrites its postal code with the register value, even when
    ''' that value is Nothing.
    ''' </summary>
    Private Sub OverPridajMesto(City As String, ZipCode As String, uow As UnitOfWorkEcoSun)
        Dim lcCity = City
        If String.IsNullOrWhiteSpace(lcCity) Then Exit Sub
        Dim mesto As tObce = uow.Query(Of tObce)().Select(Function(ob As tObce) ob).FirstOrDefault(Function(ob) ob.NazovObce.Equals(lcCity))
        If mesto Is Nothing Then
            mesto = New tObce(uow) With {
                .NazovObce = lcCity
            }
        End If
        mesto.PSC = ZipCode
    End Sub

    ''' <summary>
    ''' Fetches one Slovak company by IČO. Returns (company, String.Empty) on success, or (Nothing,
    ''' reason) on invalid input, HTTP failure, no match, an ambiguous match, or incomplete data.
    ''' Throws only when the SSL/TLS channel cannot be created.
    ''' </summary>
    Public Function GetCompanyDetails(ico As String) As (CorporateBody, String)
        Dim cielovyIco = NormalizujIdentifikator(ico)
        If Not JePlatneIco(cielovyIco) Then
            Return (Nothing, "IČO musí obsahovať osem číslic.")
        End If

        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12 ' Force use of TLS 1.2 because the server requires it and by default does not establish TLS

        Try
            ' Create the request URL with query parameters
            Dim requestUrl As String = $"{ApiUrlConst}?q=cin:{cielovyIco}&private_access_token={apiKey}&limit=20"
            Using response = httpClient.GetAsync(requestUrl).GetAwaiter().GetResult()
                If Not response.IsSuccessStatusCode Then
                    Return (Nothing, $"Register vrátil chybu HTTP {CInt(response.StatusCode)}.")
                End If

                Dim json As String = response.Content.ReadAsStringAsync().GetAwaiter().GetResult()
                Dim odpoved = JsonConvert.DeserializeObject(Of List(Of CorporateBody))(json)
                If odpoved Is Nothing Then
                    Return (Nothing, "Register vrátil prázdnu odpoveď.")
                End If

                ' The search may return records whose CIN is not the requested one, so only exact
                ' matches after whitespace removal count; two of them are enough to detect
                ' ambiguity.
                Dim najdeneFirmy = odpoved.
                                        Where(Function(company) company IsNot Nothing AndAlso
                                              String.Equals(NormalizujIdentifikator(company.Cin), cielovyIco, StringComparison.Ordinal)).
                                        Take(2).
                                        ToArray()
                If najdeneFirmy.Length = 0 Then
                    Return (Nothing, "V registri sa nenašiel subjekt s týmto IČO.")
                End If

                If najdeneFirmy.Length > 1 Then
                    Return (Nothing, "Register vrátil viac subjektov s rovnakým IČO.")
                End If

                If Not JeSlovenskeOznacenieStatu(najdeneFirmy(0).Country) Then
                    Return (Nothing, "Register neuvádza overenú slovenskú krajinu subjektu.")
                End If
                If String.IsNullOrWhiteSpace(najdeneFirmy(0).Name) Then
                    Return (Nothing, "Register neuvádza názov subjektu.")
                End If

                Return (najdeneFirmy(0), String.Empty)
            End Using
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, ADE)
            ' Matched against the innermost exception's message text. The rethrown exception
            ' carries the prefix from GlobalDataError together with the troubleshooting guide, and
            ' keeps the original exception as its inner exception.
            If ex.GetBaseException().Message.Contains("Could not create SSL/TLS secure channel") Then
                Throw New Exception(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace & couldNotCreateTlsErrorPostupSprava, ex)
            End If
            Return (Nothing, "Údaje sa nepodarilo načítať zo Slovensko.Digital. Podrobnosti sú v chybovom logu EcoSunu.")
        End Try
    End Function

    ''' <summary>
    ''' Builds a profile link without a scheme, by appending the register CIN exactly as received.
    ''' </summary>
    Public Function Web(company As CorporateBody) As String
        Return "www.finstat.sk/" & company.Cin
    End Function

    Public Function WebDlznik(company As CorporateBody) As String
        Return "www.finstat.sk/" & company.Cin & "/dlhy_nedoplatky"
    End Function

    Public Function WebKonkurz(company As CorporateBody) As String
        Return "www.finstat.sk/" & company.Cin & "/konkurzy_restrukturalizacie"
    End Function

End Class
