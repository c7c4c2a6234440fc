' Copies every card of one warehouse, with its catalog entry, from the remote database into the
' local one. AktualizaciaCelySkladUplnaV3 loads all remote cards at once and prefetches their
' references. It then loads the matching local catalogs and cards into a shared
' KontextAktualizacieKarietV3 keyed by Oid. Next it calls AktualizaciaKartaUplna once per card,
' which copies the card through KatalogAktualizujProperties and KartaAktualizujProperties and
' queues it in a DavkaAktualizacieKariet batch that is saved whenever it fills. The new and
' updated counters pass by reference through every call and are reported at the end, through GUI
' events only when pCezGUI is set.
Imports System.Data.Common
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class RemoteDataEcoSun
    Implements IDisposable

#Region "Partial - Aktualizacia skladu uplna"

#Region "Partial - Aktualizacia skladu uplna v3"

    ''' <summary>
    ''' Returns (True, empty) when the whole run completes. It returns (False, text) for an empty
    ''' warehouse number, a session that could not be created, or a warehouse missing locally, and
    ''' each of these checks runs before any card is read.
    ''' </summary>
    Public Function AktualizaciaCelySkladUplnaV3(pSkladCislo As String, pCezGUI As Boolean) As (success As Boolean, errorText As String)

        If pSkladCislo.IsEmpty Then
            Return (False, "Nie je zadaný sklad")
        End If


        ' Both sessions are created before either is checked, so the local one is created even
        ' when the remote one comes back Nothing.
        Dim remoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()
        Dim lokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()

        If remoteUow Is Nothing Then
            Return (False, "Nepodarilo sa vytvoriť remote Uow")
        End If
        If lokalneUow Is Nothing Then
            Return (False, "Nepodarilo sa vytvoriť lokálne Uow")
        End If

        ' The flag is set on both sessions before any object is loaded through them, so every read
        ' and write below runs with it on.
        remoteUow.AplikacnaLogikaVypnuta = True
        lokalneUow.AplikacnaLogikaVypnuta = True

        Dim vstup As String

        'LOG
        vstup = $"Začiatok úplnej aktualizácie skladu v3 ""{pSkladCislo}"" z centrály."
        Log(vstup)
        If pCezGUI Then
            ' The GUI first receives a None status with empty texts and then the start message;
            ' the end summary uses the same pair.
            RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, vstup, String.Empty)
        End If

        ' The local warehouse is matched by number through a parameterized criterion. Without it,
        ' new local cards would have no warehouse to be assigned to, so the run stops here.
        Dim lokalnySklad = CType(lokalneUow, Session).FindObject(Of tSklad)(
            CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", pSkladCislo))

        If lokalnySklad Is Nothing Then
            Dim txt As String = $"Nenašiel sa na lokály sklad ""{pSkladCislo}"""
            Me.Log(txt)
            Return (False, txt)
        End If

        ' These four counters go ByRef into AktualizaciaKartaUplna, which increments them; they
        ' are read only for the final summary.
        Dim PocetNovychKatalog As Integer = 0
        Dim PocetAktualizovanychKatalog As Integer = 0
        Dim PocetNovychKarta As Integer = 0
        Dim PocetAktualizovanychKarta As Integer = 0

        Dim zaciatokOkamih As Date = Now
        Dim pocetKariet As Integer
        Dim remoteKarty As List(Of tKarta)

        Dim spracovanychKariet As Integer
        ' A single batch and a single context serve the whole loop, so cards and catalogs created
        ' for one card are visible when later cards are processed.
        Dim davkaAktualizacieKariet As New DavkaAktualizacieKariet()
        Dim kontextAktualizacieKartV3 As New KontextAktualizacieKarietV3()

        Dim zaciatokPrenacitania As Date

        Dim vystup As String

        Dim koniecOkamih As Date
        Dim textSUKoniec As String
        Dim textSUKoniecPocetKatalog As String
        Dim textSUKoniecPocetKart As String
        Dim textSUKoniecPocetCelkomKariet As String

        ' All remote cards of the warehouse are materialized into one list; its count drives the
        ' progress events and the final total.
        remoteKarty = (From karta In New XPQuery(Of tKarta)(remoteUow)
                       Where karta.Sklad.Cislo = pSkladCislo
                       Select karta).ToList()
        pocetKariet = remoteKarty.Count
        Log("Počet: " & CStr(pocetKariet))

        If pCezGUI Then
            RaiseEvent OnAktualizaciaSkladZaciatok(pocetKariet)
            RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, "Prednačítanie údajov pre úplnú aktualizáciu v3...", String.Empty)
        End If

        ' The prefetch duration is measured from here, so it does not include the remote card
        ' query above.
        zaciatokPrenacitania = Now

        ' Referenced data for all cards is loaded in one PreFetch along the paths from
        ' AktualizaciaKarietV3CestyPrednacitania, instead of lazily per card inside the loop.
        If pocetKariet > 0 Then
            'Prednacitanie vsetkych kariet     
            remoteUow.PreFetch(Of tKarta)(remoteKarty, AktualizaciaKarietV3CestyPrednacitania(remoteUow))
        End If

        ' Catalogs are made distinct by Oid, and cards without a catalog are skipped. For example,
        ' three cards pointing to catalogs A, A and B give the list [A, B].
        Dim remoteKataloguidka = remoteKarty.Where(Function(karta) karta.Katalog IsNot Nothing).Select(Function(karta) karta.Katalog).GroupBy(Function(katalog) katalog.Oid).Select(Function(skupina) skupina.First()).ToList()

        Dim remoteKataloguiHash1 As New HashSet(Of Guid)(remoteKataloguidka.Select(Function(katalog) katalog.Oid))
        ' The local catalogs whose Oids appear remotely are loaded in one call; catalogs that
        ' exist only remotely are missing here and get created later in AktualizaciaKartaUplna.
        Dim lokalneKataloguiHash1 = AktualizaciaKarietV3NacitajLokalneObjekty(lokalneUow, GetType(tKatalog), remoteKataloguiHash1)
        Dim lokalneKataloguiList1 = lokalneKataloguiHash1.Cast(Of tKatalog).ToList()
        ' The EANy collection of the local catalogs is prefetched only when at least one local
        ' catalog was found.
        If lokalneKataloguiList1.Count > 0 Then
            'Prednacitanie vsetkych katalogov
            lokalneUow.PreFetch(Of tKatalog)(lokalneKataloguiList1, "EANy")
        End If

        ' Each local catalog is registered by Oid, so AktualizaciaKartaUplna finds it in the
        ' dictionary instead of querying the session for every card.
        For Each lokalnyKatalog In lokalneKataloguiList1
            kontextAktualizacieKartV3.LokalneKatalogy(lokalnyKatalog.Oid) = lokalnyKatalog
            kontextAktualizacieKartV3.PridajLokalnyObjekt(lokalnyKatalog)
        Next

        ' Local cards are loaded for all remote card Oids; a card not found here stays out of
        ' LokalneKarty and is created as new in the loop.
        Dim lokalneKartyList = AktualizaciaKarietV3NacitajLokalneObjekty(lokalneUow, GetType(tKarta), remoteKarty.Select(Function(karta) karta.Oid)).Cast(Of tKarta).ToList()

        For Each lokalnaKarta In lokalneKartyList
            kontextAktualizacieKartV3.LokalneKarty(lokalnaKarta.Oid) = lokalnaKarta
        Next

        'Suvisly zoznam vsetkych lokalnych objektov z remote pre prednacitanie
        Dim listLokalnyObjekt = New List(Of XPObjectObneDor)

        ' The list holds the remote cards and remote catalogs, and it is handed with the context
        ' to AktualizaciaKarietV3PrednacitajLokalneReferencie so local references can be loaded
        ' from what the remote objects point to.
        listLokalnyObjekt.AddRange(remoteKarty.Cast(Of XPObjectObneDor))
        listLokalnyObjekt.AddRange(remoteKataloguidka.Cast(Of XPObjectObneDor))

        AktualizaciaKarietV3PrednacitajLokalneReferencie(lokalneUow, listLokalnyObjekt, kontextAktualizacieKartV3)

        'statna merna jednotka a obal
        AktualizaciaKarietV3NacitajMJPV(remoteUow, lokalneUow, remoteKataloguiHash1, kontextAktualizacieKartV3)

        vystup = $"Úplná aktualizácia v3 - prednačítanie ukončené, trvanie: {Retazce.RozdielCasuSlovom(Now - zaciatokPrenacitania)}"
        Log(vystup)
        If pCezGUI Then RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, vystup, String.Empty)

        ' The remote card object itself is passed, so AktualizaciaKartaUplna skips its own remote
        ' lookup by Oid. Passing the context switches it to dictionary lookups and suppresses
        ' per-card messages.
        For Each remoteKarta In remoteKarty
            AktualizaciaKartaUplna(lokalneUow, remoteUow, lokalnySklad, remoteKarta.Oid,
             PocetNovychKatalog, PocetAktualizovanychKatalog, PocetNovychKarta, PocetAktualizovanychKarta, pCezGUI, davkaAktualizacieKariet, remoteKarta, kontextAktualizacieKartV3)

            ' A batch is saved as soon as it reaches constPocetKarietVDavke cards, which keeps the
            ' number of unsaved cards bounded.
            If davkaAktualizacieKariet.Karty.Count >= constPocetKarietVDavke Then
                AktualizaciaKarietDavkaUloz(lokalneUow, davkaAktualizacieKariet)
            End If

            'Log aktualizacia priebehu v GUI
            spracovanychKariet += 1
            ' Progress is raised every constPocetKarietVDavke cards. With a batch size of 500, for
            ' example, 1,250 cards raise events at 500 and 1,000, and the call after the loop then
            ' reports 1,250.
            If pCezGUI AndAlso spracovanychKariet Mod constPocetKarietVDavke = 0 Then
                RaiseEvent OnAktualizaciaSkladPriebeh(spracovanychKariet)
            End If

        Next

        'Posledna davka (nesplna podmienku count >= constPocetKarietVDavke)
        AktualizaciaKarietDavkaUloz(lokalneUow, davkaAktualizacieKariet)

        ' The closing progress event fires only when the last count was not already reported
        ' inside the loop. With a batch size of 500, 1,000 cards need no extra event.
        If pCezGUI AndAlso spracovanychKariet Mod constPocetKarietVDavke <> 0 Then
            RaiseEvent OnAktualizaciaSkladPriebeh(spracovanychKariet)
        End If

        'update MJPV 
        If pCezGUI Then
            vystup = "Aktualizácia vedľajších merných jednotiek a obalov..."
            Log(vystup)
            RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, vystup, String.Empty)
            AktualizaciaMJPVV3()
        End If

        ' Total duration is measured from the start of the method, so it includes the card query
        ' and the prefetch.
        koniecOkamih = Now

        textSUKoniec = $"Aktualizácia skladu v3 ""{pSkladCislo}"" je ukončená."
        textSUKoniecPocetKatalog = $"Počet nových katalógov: {PocetNovychKatalog}, aktualizovaných: {PocetAktualizovanychKatalog}"
        textSUKoniecPocetKart = $"Počet nových kariet: {PocetNovychKarta}, aktualizovaných: {PocetAktualizovanychKarta}"
        textSUKoniecPocetCelkomKariet = $"Počet celkom: {pocetKariet}, trvanie: {Retazce.RozdielCasuSlovom(koniecOkamih - zaciatokOkamih)}"

        Log(textSUKoniec)
        Log(textSUKoniecPocetKatalog)
        Log(textSUKoniecPocetKart)
        Log(textSUKoniecPocetCelkomKariet)

        If pCezGUI Then
            'LOG
            RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, textSUKoniec, String.Empty)
            RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, textSUKoniecPocetKatalog, String.Empty)
            RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, textSUKoniecPocetKart, String.Empty)
            RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, textSUKoniecPocetCelkomKariet, String.Empty)
            RaiseEvent OnAktualizaciaSkladKoniec()
        End If


        ' Reaching the end returns success with empty text.
        Return (True, String.Empty)


    End Function

    ''' <summary>
    ''' With pKontextV3 the lookups come from the context dictionaries and per-card messages are
    ''' suppressed. Without it, each lookup is a session query by Oid and each change is reported to
    ''' the GUI and log. The ByRef counters accumulate across calls.
    ''' </summary>
    Private Function AktualizaciaKartaUplna(pLokalneUow As UnitOfWorkEcoSun, pRemoteUow As UnitOfWorkEcoSun, pLokalnySklad As tSklad, pKartaOid As Guid, ByRef pNovychKatalog As Integer, ByRef pAktualizovanychKatalog As Integer, ByRef pNovychKarta As Integer, ByRef pAktualizovanychKarta As Integer, pCezGUI As Boolean,
                                    Optional pDavka As DavkaAktualizacieKariet = Nothing,
                                    Optional pRemoteKarta As tKarta = Nothing,
                                    Optional pKontextV3 As KontextAktualizacieKarietV3 = Nothing) As (success As Boolean, errorText As String)


        Dim remoteKarta As tKarta
        Dim lokalnaKarta As tKarta = Nothing

        remoteKarta = pRemoteKarta

        Dim lokalnyKatalog As tKatalog = Nothing

        ' The remote card is looked up by Oid only when the caller did not pass it.
        If remoteKarta Is Nothing Then
            remoteKarta = CType(pRemoteUow, Session).FindObject(Of tKarta)(
                CriteriaOperator.Parse($"{NameOf(tKarta.Oid)} = ?", pKartaOid))
        End If

        ' A missing remote card raises a Critical status in GUI mode, is logged and ends with
        ' failure before anything local is touched.
        If remoteKarta Is Nothing Then
            Dim vstupExp As String = "Karta v centrále nebola nájdená!"
            Dim vstupDet As String = String.Format("Oid: {0}", pKartaOid.ToString())
            If pCezGUI Then
                RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Critical, vstupExp, vstupDet)
            End If
            Log(vstupExp & vstupDet)
            Return (False, $"{vstupExp} {vstupDet}")
        End If

        ' The remote card's unit of work gets the remote period, while the local card's unit of
        ' work gets the local period at creation or update.
        remoteKarta.Uow.ParamObjekt = New ParametreObdobiaPreUow(RemoteAppData.ROT.Obdobie, RemoteAppData.ROT.Obdobie)


        'Katalog
        If pKontextV3 Is Nothing Then
            lokalnyKatalog = CType(pLokalneUow, Session).FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Oid)} = ?", remoteKarta.Katalog.Oid))
        Else
            pKontextV3.LokalneKatalogy.TryGetValue(remoteKarta.Katalog.Oid, lokalnyKatalog)
        End If

        ' A new catalog takes the remote Oid, and in v3 mode it is registered in the context. A
        ' later card with the same catalog then reuses this object instead of creating a second
        ' one.
        If lokalnyKatalog Is Nothing Then
            lokalnyKatalog = New tKatalog(pLokalneUow)
            lokalnyKatalog.Oid = remoteKarta.Katalog.Oid
            If pKontextV3 IsNot Nothing Then
                pKontextV3.LokalneKatalogy.Add(lokalnyKatalog.Oid, lokalnyKatalog)
                pKontextV3.PridajLokalnyObjekt(lokalnyKatalog)
            End If

            pNovychKatalog += 1
        Else
            ' The comparison runs before KatalogAktualizujProperties copies the values, so the
            ' counter reflects catalogs that differed before the import.
            If Not lokalnyKatalog.JeRovnakyAko(remoteKarta.Katalog, "") Then

                If pCezGUI AndAlso pKontextV3 Is Nothing Then
                    RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, $"Aktualizovaný katalóg: ""{lokalnyKatalog.CisloNazov}""", String.Format("Oid: {0}", lokalnyKatalog.Oid.ToString()))
                End If
                pAktualizovanychKatalog += 1
            End If
        End If

        If pKontextV3 Is Nothing Then
            lokalnaKarta = CType(pLokalneUow, Session).FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Oid)} = ?", pKartaOid))
        Else
            pKontextV3.LokalneKarty.TryGetValue(pKartaOid, lokalnaKarta)
        End If

        ' The marking decision is taken before any property is copied, so it sees the local card
        ' as it was, or Nothing for a card that does not exist yet.
        Dim treba_oznacit_aspon_jeden_mesiac = AktualizaciaKarietMamKartuOznacit(lokalnaKarta, remoteKarta, Nothing, False)

        ' The catalog is filled before the card is created, so a new card is linked to an already
        ' updated catalog.
        KatalogAktualizujProperties(lokalnyKatalog, remoteKarta.Katalog, pKontextV3)

        If lokalnaKarta Is Nothing Then

            ' The local card is created as the same one of the four card types as the remote
            ' card's exact runtime type.
            Select Case remoteKarta.GetType()
                Case GetType(tKartaSkladova)
                    lokalnaKarta = New tKartaSkladova(pLokalneUow)
                Case GetType(tKartaNeskladova)
                    lokalnaKarta = New tKartaNeskladova(pLokalneUow)
                Case GetType(tKartaKomis)
                    lokalnaKarta = New tKartaKomis(pLokalneUow)
                Case GetType(tKartaObal)
                    lokalnaKarta = New tKartaObal(pLokalneUow)
            End Select

            ' Keeping the remote Oid lets later runs and the context dictionaries match this card
            ' to its remote counterpart.
            lokalnaKarta.Oid = remoteKarta.Oid

            lokalnaKarta.Katalog = lokalnyKatalog
            lokalnaKarta.Sklad = pLokalnySklad

            lokalnaKarta.Uow.ParamObjekt = New ParametreObdobiaPreUow(LokalneAppData.ROT.Obdobie, LokalneAppData.ROT.Obdobie)

            If pKontextV3 IsNot Nothing Then
                ' Registering the new card keeps the context in step with the local session for
                ' the rest of the run.
                pKontextV3.LokalneKarty.Add(lokalnaKarta.Oid, lokalnaKarta)
            End If

            Dim eValue As String = $"Založená nová karta: ""{lokalnaKarta.Katalog.CisloNazov}"""
            Dim eDetail As String = String.Format("Oid: {0}", lokalnaKarta.Oid.ToString())
            ' In v3 mode, individual new cards are neither raised nor logged; only the totals are
            ' reported by the caller.
            If pCezGUI AndAlso pKontextV3 Is Nothing Then
                RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, eValue, eDetail)
            End If
            If pKontextV3 Is Nothing Then
                Log(eValue & eDetail)
            End If

            pNovychKarta += 1

        Else
            lokalnaKarta.Uow.ParamObjekt = New ParametreObdobiaPreUow(LokalneAppData.ROT.Obdobie, LokalneAppData.ROT.Obdobie)
            ' A card counts as updated when JeRovnakyAko reports a difference or the Stav values
            ' differ. Because Or does not short-circuit, both checks are always evaluated.
            If Not lokalnaKarta.JeRovnakyAko(remoteKarta, "") Or lokalnaKarta.Stav <> remoteKarta.Stav Then
                If pCezGUI AndAlso pKontextV3 Is Nothing Then
                    RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information, $"Aktualizovaná karta: ""{lokalnaKarta.Katalog.CisloNazov}""", String.Format("Oid: {0}", lokalnaKarta.Oid.ToString()))
                End If
                pAktualizovanychKarta += 1
            End If

        End If

        ' The third argument is True only when no batch was passed in.
        KartaAktualizujProperties(lokalnaKarta, remoteKarta, pDavka Is Nothing, pKontextV3)

        ' The mark is set after the property copy, so it is applied on top of the imported values.
        If treba_oznacit_aspon_jeden_mesiac Then
            lokalnaKarta.OznacX = "X"
        End If

        ' The card is only queued here; the caller decides when the batch is saved.
        If pDavka IsNot Nothing Then
            AktualizaciaKarietDavkaPridaj(pDavka, lokalnaKarta)
        End If

        Return (True, String.Empty)
    End Function

#End Region

    ''' <summary>
    ''' Aktualizuje property remoteKatalog do lokalnyKatalog
    ''' </summary>
    ''' <param name="pLokalnyKatalog"></param>
    ''' <param name="pRemoteKatalog"></param>
    Private Sub KatalogAktualizujProperties(pLokalnyKatalog As tKatalog, pRemoteKatalog As tKatalog, Optional pKontextV3 As KontextAktualizacieKarietV3 = Nothing)

        ' The generic import runs first, and the explicit assignments below then set the purchase
        ' prices, the price levels and PocetMJ afterwards.
        pLokalnyKatalog.ImportPropertyFrom(pRemoteKatalog, True)

        'ISD27617
        If LokalneAppData.SpolocneAppData.AZ Then
            ' When the shared AZ flag is set, all four purchase prices become zero and their
            ' validity Nothing, whatever the remote values are.
            pLokalnyKatalog.CenaNakupSDph = 0
            pLokalnyKatalog.CenaNakupBezDph = 0
            pLokalnyKatalog.CenaNakupSDphS = 0
            pLokalnyKatalog.CenaNakupBezDphS = 0
            pLokalnyKatalog.PlatnostCenaNakup = Nothing
        Else
            ' Otherwise the four purchase prices and their validity are copied from the remote
            ' catalog unchanged.
            pLokalnyKatalog.CenaNakupSDph = pRemoteKatalog.CenaNakupSDph
            pLokalnyKatalog.CenaNakupBezDph = pRemoteKatalog.CenaNakupBezDph
            pLokalnyKatalog.CenaNakupSDphS = pRemoteKatalog.CenaNakupSDphS
            pLokalnyKatalog.CenaNakupBezDphS = pRemoteKatalog.CenaNakupBezDphS
            pLokalnyKatalog.PlatnostCenaNakup = pRemoteKatalog.PlatnostCenaNakup
        End If

        'Ceny MO 1-8            
        pLokalnyKatalog.CenaDph1 = pRemoteKatalog.CenaDph1
        ' Price levels 1 to 8 are copied field by field, and each level carries prices with and
        ' without VAT, their S variants, a validity and a markup.
        pLokalnyKatalog.CenaBezDph1 = pRemoteKatalog.CenaBezDph1
        pLokalnyKatalog.CenaBezDph1S = pRemoteKatalog.CenaBezDph1S
        pLokalnyKatalog.CenaDph1S = pRemoteKatalog.CenaDph1S
        pLokalnyKatalog.PlatnostCeny1 = pRemoteKatalog.PlatnostCeny1
        pLokalnyKatalog.Prirazka1 = pRemoteKatalog.Prirazka1
        pLokalnyKatalog.CenaDph2 = pRemoteKatalog.CenaDph2
        pLokalnyKatalog.CenaBezDph2 = pRemoteKatalog.CenaBezDph2
        pLokalnyKatalog.CenaBezDph2S = pRemoteKatalog.CenaBezDph2S
        pLokalnyKatalog.CenaDph2S = pRemoteKatalog.CenaDph2S
        pLokalnyKatalog.PlatnostCeny2 = pRemoteKatalog.PlatnostCeny2
        pLokalnyKatalog.Prirazka2 = pRemoteKatalog.Prirazka2
        pLokalnyKatalog.CenaDph3 = pRemoteKatalog.CenaDph3
        pLokalnyKatalog.CenaBezDph3 = pRemoteKatalog.CenaBezDph3
        pLokalnyKatalog.CenaBezDph3S = pRemoteKatalog.CenaBezDph3S
        pLokalnyKatalog.CenaDph3S = pRemoteKatalog.CenaDph3S
        pLokalnyKatalog.PlatnostCeny3 = pRemoteKatalog.PlatnostCeny3
        pLokalnyKatalog.Prirazka3 = pRemoteKatalog.Prirazka3
        pLokalnyKatalog.CenaDph4 = pRemoteKatalog.CenaDph4
        pLokalnyKatalog.CenaBezDph4 = pRemoteKatalog.CenaBezDph4
        pLokalnyKatalog.CenaBezDph4S = pRemoteKatalog.CenaBezDph4S
        pLokalnyKatalog.CenaDph4S = pRemoteKatalog.CenaDph4S
        pLokalnyKatalog.PlatnostCeny4 = pRemoteKatalog.PlatnostCeny4
        pLokalnyKatalog.Prirazka4 = pRemoteKatalog.Prirazka4
        pLokalnyKatalog.CenaDph5 = pRemoteKatalog.CenaDph5
        pLokalnyKatalog.CenaBezDph5 = pRemoteKatalog.CenaBezDph5
        pLokalnyKatalog.CenaBezDph5S = pRemoteKatalog.CenaBezDph5S
        pLokalnyKatalog.CenaDph5S = pRemoteKatalog.CenaDph5S
        pLokalnyKatalog.PlatnostCeny5 = pRemoteKatalog.PlatnostCeny5
        pLokalnyKatalog.Prirazka5 = pRemoteKatalog.Prirazka5
        pLokalnyKatalog.CenaDph6 = pRemoteKatalog.CenaDph6
        pLokalnyKatalog.CenaBezDph6 = pRemoteKatalog.CenaBezDph6
        pLokalnyKatalog.CenaBezDph6S = pRemoteKatalog.CenaBezDph6S
        pLokalnyKatalog.CenaDph6S = pRemoteKatalog.CenaDph6S
        pLokalnyKatalog.PlatnostCeny6 = pRemoteKatalog.PlatnostCeny6
        pLokalnyKatalog.Prirazka6 = pRemoteKatalog.Prirazka6
        pLokalnyKatalog.CenaDph7 = pRemoteKatalog.CenaDph7
        pLokalnyKatalog.CenaBezDph7 = pRemoteKatalog.CenaBezDph7
        pLokalnyKatalog.CenaBezDph7S = pRemoteKatalog.CenaBezDph7S
        pLokalnyKatalog.CenaDph7S = pRemoteKatalog.CenaDph7S
        pLokalnyKatalog.PlatnostCeny7 = pRemoteKatalog.PlatnostCeny7
        pLokalnyKatalog.Prirazka7 = pRemoteKatalog.Prirazka7

        pLokalnyKatalog.CenaDph8 = pRemoteKatalog.CenaDph8
        pLokalnyKatalog.CenaBezDph8 = pRemoteKatalog.CenaBezDph8
        pLokalnyKatalog.CenaBezDph8S = pRemoteKatalog.CenaBezDph8S
        pLokalnyKatalog.CenaDph8S = pRemoteKatalog.CenaDph8S
        pLokalnyKatalog.PlatnostCeny8 = pRemoteKatalog.PlatnostCeny8
        pLokalnyKatalog.Prirazka8 = pRemoteKatalog.Prirazka8

        pLokalnyKatalog.PocetMJ = pRemoteKatalog.PocetMJ

        'EAN
        KatalogAktualizujPropertiesEAN(pLokalnyKatalog, pRemoteKatalog)

        ' EANs are copied first, and then units and packaging, where only the second call receives
        ' the context.
        KatalogAktualizujPropertiesMJPV(pLokalnyKatalog, pRemoteKatalog, pKontextV3)

    End Sub

#End Region

End Class
