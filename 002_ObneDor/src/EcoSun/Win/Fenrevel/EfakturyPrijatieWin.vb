' Downloads received e-invoices from the ePoštár service for the organization's own Peppol
' participant and stores each one locally with its XML as an attachment; it can also just e-mail a
' notice when invoices are waiting there. Both paths read the own organization's Peppol endpoint,
' build the participant string "EAS:value", and use the API client from the inherited
' InicializujApiClient. Nacitaj works strictly in sequence: token, list of received headers, then
' for each document download, find or create the record, attach XML, commit, and acknowledge.
' Every API call is timed and passed to ZapisUdalosti together with the shared Uow. Progress lines
' go to the Info list window unless bezDialogov is set, in which case they are only logged.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel

  Public Class EfakturyPrijatieWin : Inherits EfakturyBaseWin

#Region "Elementy"

    ''' <summary>
    ''' Supplies the settings, the current data environment name and property size limits; the same
    ''' instance is also handed to the base class.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun

    ''' <summary>
    ''' One unit of work per instance, created in the constructor and shared by every method;
    ''' records found or created in Nacitaj live in it, and it is passed to every ZapisUdalosti
    ''' call.
    ''' </summary>
    Private ReadOnly Property Uow As UnitOfWorkEcoSun

#End Region

#Region "Konštruktory"

    Public Sub New(pAplikaciaDataEcoSun As AplikaciaDataEcosun)
      MyBase.New(pAplikaciaDataEcoSun)
      _ADE = pAplikaciaDataEcoSun
      _Uow = New UnitOfWorkEcoSun(ADE)
    End Sub

#End Region

#Region "Metódy"

    Public Function VytvorPrijatie() As tEfakturaPrijata
      Return Nothing
    End Function


    ''' <summary>
    ''' Returns True when nothing is waiting or the notice was sent, and False on any failure. Every
    ''' check throws InvalidOperationException so that all failures, including those from called
    ''' code, end in the single Catch, which logs and writes the error log.
    ''' </summary>
    Public Function PosliMiMailAkMamPrijateEFaktury() As Boolean
      Try
        ' Both the general eFaktura flag and the receiving flag must be on.
        If ADE.Nastavenia.GlobalOasis.Efaktura = False OrElse ADE.Nastavenia.GlobalOasis.eFakturyPrijimat = False Then Throw New InvalidOperationException("Prijímanie eFaktúr nie je v nastaveniach povolené.")

        Dim adresy As List(Of String) = (If(ADE.Nastavenia.GlobalOasis.eFakturaNotifikacneMaily, String.Empty)).Split(";"c) _
            .Select(Function(adresa) adresa.Trim()) _
            .Where(Function(adresa) adresa.IsNotEmpty()) _
            .Distinct(StringComparer.OrdinalIgnoreCase) _
            .ToList()
        If adresy.Count = 0 Then Throw New InvalidOperationException("V parametroch eFaktúry nie je zadaný žiadny notifikačný e-mail.")

        ' All invalid addresses are collected first, so one message names every one of them.
        Dim neplatneAdresy As List(Of String) = adresy.Where(Function(adresa) Not Retazce.EmailJeSpravny(adresa)).ToList()
        If neplatneAdresy.Count > 0 Then Throw New InvalidOperationException($"V parametroch eFaktúry sú neplatné notifikačné e-mailové adresy: {String.Join("; ", neplatneAdresy)}")

        ' Rejoined with ";" and no spaces, as one recipient string for the mail call.
        Dim prijemcoviaMailov As String = String.Join(";", adresy)
        Dim apiClient As SAPILHosting = InicializujApiClient(baseUrl, clientID, clientSecret)
        If apiClient Is Nothing Then Throw New InvalidOperationException("Nepodarilo sa vytvoriť pripojenie na ePoštára. Skontrolujte či máte vyplnené meno a heslo v nastaveniach.")

        ' Any exception from DajPeppolEndpoint is handled by the outer Catch, so the method
        ' returns False.
        Dim vlastnaPeppol As (Value As String, Eas As String) = Peppol.DajPeppolEndpoint(Uow.VlastnaOrganizacia, "vlastnej organizácie pre ePoštára")
        ' Example: Eas "0000" and Value "123" give "0000:123".
        Dim participant As String = vlastnaPeppol.Eas & ":" & vlastnaPeppol.Value
        Dim vysledok As APISAPIResult(Of DocRecListResponse) = apiClient.NacitajHlavickyNovychPrijatychEfaktur(participant)
        If vysledok.IsSuccess = False Then Throw New InvalidOperationException($"Kontrola prijatých eFaktúr zlyhala: {vysledok.ErrorMessage}")

        ' A missing Value or Documents list counts as zero waiting documents, which is a success
        ' and sends no mail.
        Dim cakajuceDokumenty As List(Of ReceivedDocumentHeader) = If(vysledok.Value?.Documents, New List(Of ReceivedDocumentHeader)())
        Dim pocetCakajucich As Integer = cakajuceDokumenty.Count

        If pocetCakajucich = 0 Then
          Log($"EfakturyPrijatieWin.PosliMiMailAkMamPrijateEFaktury(): žiadne čakajúce dokumenty, participant={participant}")
          Return True
        End If

        ' Sklonovanie picks one of the three wordings by pocetCakajucich; the subject and the body
        ' use the same count.
        Dim predmet As String = $"EcoSun - {pocetCakajucich} {Retazce.Sklonovanie(pocetCakajucich, "prijatých eFaktúr", "prijatá eFaktúra", "prijaté eFaktúry")} čaká na prevzatie"
        Dim telo As String = $"V dátovom prostredí {ADE.AktualneDatoveProstredie.Nazov} čaká u ePoštára {pocetCakajucich} {Retazce.Sklonovanie(pocetCakajucich, "prijatých eFaktúr", "prijatá eFaktúra", "prijaté eFaktúry")}.{Environment.NewLine}{Environment.NewLine}Spustite prijatie eFaktúr v EcoSun-e."
        MailyEcoSun.Start(ADE)
        Dim vysledokMailu As (Ok As Boolean, Chyba As String) = MailyEcoSun.PosliVratVysledok(prijemcoviaMailov, String.Empty, String.Empty, predmet, telo, eMailyFormatTela.TextString, eMailySposobOdoslania.PouziHlavneTelo, New System.IO.FileInfo() {})
        ' A failed send is turned into an exception so that it is logged through the common Catch.
        If vysledokMailu.Ok = False Then Throw New InvalidOperationException($"Notifikačný e-mail sa nepodarilo odoslať: {vysledokMailu.Chyba}")

        Log($"EfakturyPrijatieWin.PosliMiMailAkMamPrijateEFaktury(): odoslané, participant={participant}, dokumentov={pocetCakajucich}, počet adresátov={adresy.Count}")
        Return True
      Catch ex As Exception
        Log($"EfakturyPrijatieWin.PosliMiMailAkMamPrijateEFaktury(): Error - {ex}")
        GlobalDataError.WriteErrorLog(ex, ADE)
        Return False
      End Try
    End Function

    ''' <summary>
    ''' Returns True when the list is empty or every document was downloaded and acknowledged. It
    ''' returns False on a setup failure, or when any document failed; a failing document does not
    ''' stop the others. eFaktura is only passed to the events for the token and list calls.
    ''' </summary>
    Public Function Nacitaj(eFaktura As tEfakturaPrijata,
                            Optional bezDialogov As Boolean = False) As Boolean
      Log("EfakturyPrijatieWin.Nacitaj(): začiatok")
      ' The window opens first so that the setup errors below already appear in it.
      InicializujZobrazeniePriebehu(bezDialogov)

      Dim apiClient As SAPILHosting = InicializujApiClient(baseUrl, clientID, clientSecret)
      If apiClient Is Nothing Then
        Log("EfakturyPrijatieWin.Nacitaj(): Error - API klient sa nepodarilo vytvoriť")
        PridajVysledok(bezDialogov, DXErrorProvider.ErrorType.Critical, "Nepodarilo sa vytvoriť pripojenie na ePoštára. Skontrolujte či máte vyplnené meno a heslo v nastaveniach", Nothing, "Chyba")
        Return False
      End If

      Dim vlastnaPeppol As (Value As String, Eas As String)
      ' The endpoint lookup is caught here so that the user gets a specific message instead of a
      ' generic failure.
      Try
        vlastnaPeppol = Peppol.DajPeppolEndpoint(Uow.VlastnaOrganizacia, "vlastnej organizácie pre ePoštára")
      Catch ex As Exception
        Log($"EfakturyPrijatieWin.Nacitaj(): Error - vlastná organizácia nemá platný Peppol endpoint - {ex}")
        PridajVysledok(bezDialogov, DXErrorProvider.ErrorType.Critical, "Organizácia nemá platnú elektronickú adresu Peppol pre ePoštára.", ex.Message, "Chyba")
        Return False
      End Try

      Dim participant As String = vlastnaPeppol.Eas & ":" & vlastnaPeppol.Value
      Log($"EfakturyPrijatieWin.Nacitaj(): participant={participant}")

      ' zaciatok and sw are reused for every call below; each call resets both, so each event
      ' carries only its own duration.
      Dim zaciatok As Date = Date.Now
      Dim sw As New Stopwatch()
      sw.Restart()
      ' The async call runs on the thread pool and GetResult blocks until it finishes. Because it
      ' starts off the UI thread, its continuations do not need that thread, which is blocked
      ' while waiting.
      Dim tokenTask = Task.Run(Function() apiClient.NacitanieValidAccessTokenAsync(participant))
      Dim vysledokToken As APISAPIResult(Of String) = tokenTask.GetAwaiter().GetResult()
      sw.Stop()
      Dim elapsedMs As Long = sw.ElapsedMilliseconds
      ' The event is recorded before the success check, so failed token requests are recorded too.
      ZapisUdalosti(Of String, tEfakturaPrijata)(New EfakturaSapiUdalostParametre() With {
                    .DateStart = zaciatok,
                    .TrvanieMs = elapsedMs,
                    .Priloha = Nothing,
                    .Uow = Uow}, eFaktura, vysledokToken, Nothing, True)

      If vysledokToken.IsSuccess = False Then
        Log($"EfakturyPrijatieWin.Nacitaj(): Error pri získaní tokenu, participant={participant}, status={CInt(vysledokToken.StatusCode)}, správa={vysledokToken.ErrorMessage}")
        PridajVysledok(bezDialogov, DXErrorProvider.ErrorType.Critical, "Nepodarilo sa získať prihlasovací token.", vysledokToken.ErrorMessage, "Chyba")
        Return False
      End If

      Log($"EfakturyPrijatieWin.Nacitaj(): token získaný, participant={participant}, trvanieMs={elapsedMs}")

      zaciatok = Date.Now
      sw.Restart()
      ' Only documents with status "RECEIVED" are listed; the single token is reused for every
      ' later call in this run.
      Dim doclistTask = Task.Run(Function() apiClient.NacitanieVsetkychHlaviciekDokumentovAsync(vysledokToken.Value, participant, "RECEIVED"))
      Dim vysledokZoznamu As APISAPIResult(Of DocRecListResponse) = doclistTask.GetAwaiter().GetResult()
      sw.Stop()
      elapsedMs = sw.ElapsedMilliseconds
      ZapisUdalosti(Of DocRecListResponse, tEfakturaPrijata)(New EfakturaSapiUdalostParametre() With {
                    .DateStart = zaciatok,
                    .TrvanieMs = elapsedMs,
                    .Priloha = Nothing,
                    .Uow = Uow}, eFaktura, vysledokZoznamu, Nothing, True)

      If vysledokZoznamu.IsSuccess = False Then
        Log($"EfakturyPrijatieWin.Nacitaj(): Error pri načítaní zoznamu, participant={participant}, status={CInt(vysledokZoznamu.StatusCode)}, správa={vysledokZoznamu.ErrorMessage}, detail={If(vysledokZoznamu.FullError Is Nothing, String.Empty, vysledokZoznamu.FullErrorStr)}")
        PridajVysledok(bezDialogov, DXErrorProvider.ErrorType.Critical, "Chyba pri načítavaní zoznamu eFaktúr.", vysledokZoznamu.ErrorMessage, "Chyba")
        Return False
      End If
      ' An empty list is not an error; it is reported as an Information line and returns True.
      If vysledokZoznamu.Value Is Nothing OrElse vysledokZoznamu.Value.Documents Is Nothing OrElse vysledokZoznamu.Value.Documents.Any() = False Then
        Log($"EfakturyPrijatieWin.Nacitaj(): žiadne dokumenty na stiahnutie, participant={participant}")
        PridajVysledok(bezDialogov, DXErrorProvider.ErrorType.Information, "Nie je žiadna eFaktúra na stiahnutie.", Nothing, "OK")
        Return True
      End If

      Log($"EfakturyPrijatieWin.Nacitaj(): načítaný zoznam, participant={participant}, dokumentov={vysledokZoznamu.Value.Documents.Count}, trvanieMs={elapsedMs}")

      Dim vsetkoOk As Boolean = True
      For Each dokumentInfo In vysledokZoznamu.Value.Documents
        zaciatok = Date.Now
        sw.Restart()
        Log($"EfakturyPrijatieWin.Nacitaj(): sťahovanie dokumentu, documentId={dokumentInfo.DocumentId}, sender={dokumentInfo.SenderParticipantId}")
        ' Documents are processed one at a time; each download waits for completion before the
        ' next one starts.
        Dim dokumentTask = Task.Run(Function() apiClient.GetDocumentReceiveID(vysledokToken.Value, participant, dokumentInfo.DocumentId))
        Dim vysledokDokumentu As APISAPIResult(Of DocRecDocResponse) = dokumentTask.GetAwaiter().GetResult()
        sw.Stop()
        elapsedMs = sw.ElapsedMilliseconds

        If vysledokDokumentu.IsSuccess = False Then
          ' No record exists yet, so the event gets Nothing as the record. No acknowledgement is
          ' sent for this document.
          ZapisUdalosti(Of DocRecDocResponse, tEfakturaPrijata)(New EfakturaSapiUdalostParametre() With {
                        .DateStart = zaciatok,
                        .TrvanieMs = elapsedMs,
                        .Priloha = Nothing,
                        .Uow = Uow}, Nothing, vysledokDokumentu, Nothing, True)
          vsetkoOk = False
          Log($"EfakturyPrijatieWin.Nacitaj(): Error pri sťahovaní, documentId={dokumentInfo.DocumentId}, status={CInt(vysledokDokumentu.StatusCode)}, správa={vysledokDokumentu.ErrorMessage}, detail={If(vysledokDokumentu.FullError Is Nothing, String.Empty, vysledokDokumentu.FullErrorStr)}")
          PridajVysledok(bezDialogov, DXErrorProvider.ErrorType.Critical, "Stiahnutie prijatej eFaktúry zlyhalo.", vysledokDokumentu.ErrorMessage, "Chyba")
          Continue For
        End If

        ' A successful response with no payload is handled like a failed download.
        If vysledokDokumentu.Value Is Nothing OrElse String.IsNullOrWhiteSpace(vysledokDokumentu.Value.PayLoad) Then
          ZapisUdalosti(Of DocRecDocResponse, tEfakturaPrijata)(New EfakturaSapiUdalostParametre() With {
                        .DateStart = zaciatok,
                        .TrvanieMs = elapsedMs,
                        .Priloha = Nothing,
                        .Uow = Uow}, Nothing, vysledokDokumentu, Nothing, True)
          vsetkoOk = False
          Log($"EfakturyPrijatieWin.Nacitaj(): Error - stiahnutý dokument nemá XML, documentId={dokumentInfo.DocumentId}")
          PridajVysledok(bezDialogov, DXErrorProvider.ErrorType.Critical, "Stiahnutá prijatá eFaktúra neobsahuje XML.", String.Empty, "Chyba")
          Continue For
        End If

        ' Looking up by DocumentId means that, after an earlier run whose acknowledgement failed,
        ' the existing record is reused instead of duplicated.
        Dim prijata As tEfakturaPrijata = Uow.FindObject(Of tEfakturaPrijata)(CriteriaOperator.Parse($"{"DocumentId"} = ?", dokumentInfo.DocumentId))
        If prijata Is Nothing Then
          ' New records start as Stiahnuta with CisloDokladu set to DocumentId. If it still equals
          ' DocumentId after NaplnUdajeZXml, DajPopisEfaktury reports the invoice as having no
          ' document number.
          prijata = New tEfakturaPrijata(Uow) With {
            .DatumPrijatia = Date.Now,
            .Stav = eFakturaStavPrijatia.Stiahnuta}
          prijata.CisloDokladu = dokumentInfo.DocumentId
          prijata.DocumentId = dokumentInfo.DocumentId
          prijata.DemoRezim = Me.JeDemoRezim
          Log($"EfakturyPrijatieWin.Nacitaj(): vytvorený záznam prijatej eFaktúry, documentId={dokumentInfo.DocumentId}")
        Else
          Log($"EfakturyPrijatieWin.Nacitaj(): nájdený existujúci záznam prijatej eFaktúry, documentId={dokumentInfo.DocumentId}, oid={prijata.Oid}")
          ' For an existing record only DemoRezim is refreshed here; its Stav and DatumPrijatia
          ' stay as they were.
          prijata.DemoRezim = Me.JeDemoRezim
        End If
        ' Fields are filled from the XML on every download, including for records that already
        ' existed.
        prijata.NaplnUdajeZXml(vysledokDokumentu.Value.PayLoad)
        Dim popisEfaktury As String = DajPopisEfaktury(prijata)

        ' The XML is attached only when the record has no attachments, so repeated downloads add
        ' no duplicate attachments.
        If prijata.Prilohy.Count = 0 Then
          ' Example: " .XML " becomes "XML" and the file is named DocumentId & ".XML"; an empty
          ' format falls back to "xml".
          Dim formatPrilohy As String = If(String.IsNullOrWhiteSpace(vysledokDokumentu.Value.PayloadFormat), "xml", vysledokDokumentu.Value.PayloadFormat.Trim().TrimStart("."c))
          ' Popis is cut to the maximum size of the Popis property on tPrilohaNpBase; Data holds
          ' the payload as UTF-8 bytes.
          Dim priloha As New tPrilohaRocna(Uow) With {
            .NazovSuboru = dokumentInfo.DocumentId & "." & formatPrilohy,
            .Pripona = formatPrilohy,
            .DatumPridania = Now,
            .DatumUlozenia = Now,
            .Popis =
 Left("Peppol BIS 3 XML", ADE.GetMaxPropertySize(GetType(tPrilohaNpBase), "Popis", False)),
            .JeSablona = False,
            .Odkaz = False,
            .Data = System.Text.UTF8Encoding.UTF8.GetBytes(vysledokDokumentu.Value.PayLoad)}
          prijata.Prilohy.Add(priloha)
          Log($"EfakturyPrijatieWin.Nacitaj(): uložená XML príloha, documentId={dokumentInfo.DocumentId}, znakov={vysledokDokumentu.Value.PayLoad.Length}, príloha={priloha.NazovSuboru}")
        Else
          Log($"EfakturyPrijatieWin.Nacitaj(): XML príloha sa nevytvárala - záznam už prílohu má, documentId={dokumentInfo.DocumentId}, príloh={prijata.Prilohy.Count}")
        End If

        ZapisUdalosti(Of DocRecDocResponse, tEfakturaPrijata)(New EfakturaSapiUdalostParametre() With {
                      .DateStart = zaciatok,
                      .TrvanieMs = elapsedMs,
                      .Priloha = Nothing,
                      .Uow = Uow}, prijata, vysledokDokumentu, Nothing, True)
        ' The commit comes before the acknowledgement, so the record and its XML are stored before
        ' the service is told the document was taken.
        Uow.CommitChanges()

        zaciatok = Date.Now
        sw.Restart()
        Dim ackTask = Task.Run(Function() apiClient.PostDocumentReceiveAcknowledge(vysledokToken.Value, participant, dokumentInfo.DocumentId))
        Dim vysledokAck As APISAPIResult(Of DocRecAckResponse) = ackTask.GetAwaiter().GetResult()
        sw.Stop()
        elapsedMs = sw.ElapsedMilliseconds
        ZapisUdalosti(Of DocRecAckResponse, tEfakturaPrijata)(New EfakturaSapiUdalostParametre() With {
                      .DateStart = zaciatok,
                      .TrvanieMs = elapsedMs,
                      .Priloha = Nothing,
                      .Uow = Uow}, prijata, vysledokAck, Nothing, True)

        ' When acknowledgement fails, the record is already committed; the next run finds it by
        ' DocumentId and skips the attachment.
        If vysledokAck.IsSuccess = False Then
          vsetkoOk = False
          Log($"EfakturyPrijatieWin.Nacitaj(): Error pri potvrdení prevzatia, documentId={dokumentInfo.DocumentId}, status={CInt(vysledokAck.StatusCode)}, správa={vysledokAck.ErrorMessage}, detail={If(vysledokAck.FullError Is Nothing, String.Empty, vysledokAck.FullErrorStr)}")
          PridajVysledok(bezDialogov, DXErrorProvider.ErrorType.Critical, $"{popisEfaktury} bola stiahnutá, ale potvrdenie prevzatia zlyhalo.", vysledokAck.ErrorMessage, "Chyba")
          Continue For
        End If

        Log($"EfakturyPrijatieWin.Nacitaj(): dokument spracovaný a prevzatie potvrdené, documentId={dokumentInfo.DocumentId}, trvanieAckMs={elapsedMs}")
        PridajVysledok(bezDialogov, DXErrorProvider.ErrorType.Information, $"Stiahnutá {popisEfaktury}", Nothing, "OK")
      Next

      ' The count logged is the number of listed documents, not the number that succeeded.
      Log($"EfakturyPrijatieWin.Nacitaj(): koniec, dokumentov={vysledokZoznamu.Value.Documents.Count}, všetkoOk={vsetkoOk}")
      Return vsetkoOk
    End Function

    ''' <summary>
    ''' Always logs the start line; the progress window is only set up, shown and painted when
    ''' dialogs are allowed.
    ''' </summary>
    Private Sub InicializujZobrazeniePriebehu(bezDialogov As Boolean)
      Log("Info.List inicializácia: Prijímanie eFaktúr - Priebeh spracovania:")
      If bezDialogov Then Return

      Info.ListInicializacia("Prijímanie eFaktúr", "Priebeh spracovania:", True, Integer.MinValue, Integer.MaxValue)
      Info.OknoList.StartPosition = FormStartPosition.CenterScreen
      Info.OknoList.ShowInTaskbar = True
      Info.ListShow(True)
      Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Every result line is logged whether or not the window is shown; a Nothing detail is logged
    ''' as empty. DoEvents lets the window repaint during the blocking calls.
    ''' </summary>
    Private Sub PridajVysledok(bezDialogov As Boolean,
                               typ As DXErrorProvider.ErrorType,
                               sprava As String,
                               detail As String,
                               vysledok As String)
      Log($"Info.List riadok: typ={typ}, text={sprava}, detail={If(detail, String.Empty)}, výsledok={vysledok}")
      If bezDialogov Then Return

      Info.ListRiadokPridat(typ, sprava, detail)
      Info.ListRiadokPridatVysledok(vysledok)
      Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Examples: a missing organization name gives "neznámej organizácie". CisloDokladu "FA-1" with
    ''' DocumentId "abc" gives "…, číslo dokladu FA-1". A blank CisloDokladu, or one equal to
    ''' DocumentId (ordinal comparison), gives the "bez uvedeného čísla dokladu" wording.
    ''' </summary>
    Private Shared Function DajPopisEfaktury(prijata As tEfakturaPrijata) As String
      Dim nazovOrganizacie As String = (If(prijata?.NazovOrganizacie, String.Empty)).Trim()
      Dim cisloDokladu As String = (If(prijata?.CisloDokladu, String.Empty)).Trim()
      If String.IsNullOrWhiteSpace(nazovOrganizacie) Then nazovOrganizacie = "neznámej organizácie"
      If String.IsNullOrWhiteSpace(cisloDokladu) OrElse String.Equals(cisloDokladu, prijata?.DocumentId, StringComparison.Ordinal) Then Return $"eFaktúra od {nazovOrganizacie} bez uvedeného čísla dokladu"
      Return $"eFaktúra od {nazovOrganizacie}, číslo dokladu {cisloDokladu}"
    End Function

#End Region

  End Class

End Namespace
