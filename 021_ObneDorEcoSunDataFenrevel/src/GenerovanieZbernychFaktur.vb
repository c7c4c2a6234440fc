' Turns delivery-note documents (DL set, not yet assigned) into collective invoice documents for
' issue (VE) or receipt (PE) movements, all inside one shared UnitOfWorkEcoSun. A public
' GenerujZberneFaktury overload picks the sources, and GenerujFakturyZberneZDat wraps the run in a
' batch. For each source, GetNovyVygFADoklad finds or creates a target invoice, copies or
' snapshots the items, commits, and reloads recalculated stock cards. Afterwards each target is
' post-processed: items are cumulated or merged by premise and VAT, identification lines are
' added, the document is recalculated and discount lines are appended, then a final commit is
' made. Progress goes out through InfoRiadok, and callers bracket a run with
' ZamkniGenerovanie/OdomkniGenerovanie.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

''' <summary>
''' Callers subscribe to InfoRiadok for progress lines and to PredCommitChanges to adjust each
''' target just before its per-source commit; read VyslednaXpColFaZberne after a run.
''' </summary>
Public Class GenerovanieZbernychFaktur

    ''' <summary>
    ''' Incremented in VyrobNovyDoklad, so it counts invoices created in this run and drives the
    ''' final summary in ZobrazZavercny.
    ''' </summary>
    Private PocetFA As Integer = 0
    ''' <summary>
    ''' Counts source documents processed, including ones that joined an existing invoice; it is
    ''' also quoted in the error text when a batch stops midway.
    ''' </summary>
    Private PocetDL As Integer = 0
    ''' <summary>
    ''' Reset to zero each time a new invoice is created, then incremented per source, so it counts
    ''' sources since the most recently created invoice: sources A (new FA), B (joins A's FA), C
    ''' (new FA) are logged as [1], [2], [1].
    ''' </summary>
    Private PocetDLnaFA As Integer = 0

    ''' <summary>
    ''' Raised by ObnovKartyPoUlozeni after the message has already been sent through InfoRiadok;
    ''' the original failure is kept as the inner exception.
    ''' </summary>
    Public Class ExceptionObnovaKarietPoUlozeni
        Inherits InvalidOperationException

        Public Sub New(ByVal sprava As String, ByVal pricina As Exception)
            MyBase.New(sprava, pricina)
        End Sub
    End Class

    ''' <summary>
    ''' Grouping key for items of a collective invoice. ToString yields the sort key according to
    ''' the chosen document ordering, while the operators compare only Objednavka and Dodaci.
    ''' </summary>
    Private Class clsInfoTriedenie
        Private Triedenie As tGenZberParametre.eTriedenieDokladov
        Property Objednavka As String
        Property Dodaci As Long
        Property Prevadzka As String

        Sub New(pTriedenie As tGenZberParametre.eTriedenieDokladov)
            Triedenie = pTriedenie
        End Sub

        Public Shared Operator =(Prvy As clsInfoTriedenie, Druhy As clsInfoTriedenie) As Boolean
            ' A Nothing on either side yields False, so comparing a key with the initial Nothing
            ' in PridajInfoPolozky counts as different and opens the first group; AndAlso keeps
            ' member access off Nothing operands.
            Return ((Not Prvy Is Nothing) And (Not Druhy Is Nothing)) AndAlso ((Prvy.Objednavka = Druhy.Objednavka) And (Prvy.Dodaci = Druhy.Dodaci))
        End Operator

        Public Shared Operator <>(Prvy As clsInfoTriedenie, Druhy As clsInfoTriedenie) As Boolean
            Return Not Prvy = Druhy
        End Operator

        ''' <summary>
        ''' Builds a textual sort key by concatenation, e.g. ObjednavkaDodaci with Objednavka "A1"
        ''' and Dodaci 345 gives "A1345"; sorting is by string, so with equal orders Dodaci 1000
        ''' sorts before 999.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim v, vObj, vDod, vPre As String

            vObj = Objednavka
            vDod = Dodaci.ToString()
            vPre = Prevadzka
            Select Case Triedenie
                Case tGenZberParametre.eTriedenieDokladov.ObjednavkaDodaci
                    v = $"{vObj}{vDod}"
                Case tGenZberParametre.eTriedenieDokladov.DodaciObjednavka
                    v = $"{vDod}{vObj}"
                Case tGenZberParametre.eTriedenieDokladov.PrevadzkaDodaci
                    v = $"{vPre}{vDod}"
                Case Else
                    v = String.Empty
            End Select
            Return v
        End Function
    End Class

    ''' <summary>
    ''' Snapshot of one source item's VAT rate, fulfilment and totals; in merge-by-premise mode
    ''' these are collected in the target's PomocnyObjekt and later summed into per-VAT lines.
    ''' </summary>
    Private Class MiniPolozkaZberFa
        Property ZbernyDL As tDokladFS
        Property ZbernaPolozka As SalesItem
        Property DphSadzba As VatRate
        Property DphPlnenie As tDphPlnenie
        Property SpoluBezDPH As Decimal
        Property SpoluDPH As Decimal
        Property CmSpoluBezDPH As Decimal
        Property CmSpoluDPH As Decimal
        Property Cislo As String
        Property Nazov As String
    End Class

    ''' <summary>
    ''' Lock identity used by ZamokData; the constructor appends the movement type to ModId, so VE
    ''' and PE generation lock separately (e.g. "GenZberVE").
    ''' </summary>
    Private ModulLock1 As eAplikaciaTyp = eAplikaciaTyp.GenerovanieZbernychFaktur
    Private ModId As String = "GenZber"

    Private GenrTypPoh As MovementType
    Private AplikaciaData As AplikaciaData  'SLUZOBNE DATA OD C#

    Private otGenZberParametre As tGenZberParametre

    Private UnitOfWorkZberne As UnitOfWorkEcoSun

    ''' <summary>
    ''' Every tKarta or tKatalog loaded or saved through UnitOfWorkZberne, filled by the event
    ''' handler below and used to reload cards after a commit has recounted their catalog.
    ''' </summary>
    Private ReadOnly NacitaneKarty As New HashSet(Of XpoEcoSunStav)
    Private Sub KartaNacitanaAleboUlozena(sender As Object, e As ObjectManipulationEventArgs)
        If TypeOf e.Object Is tKarta OrElse TypeOf e.Object Is tKatalog Then
            NacitaneKarty.Add(e.Object)
        End If
    End Sub

    ''' <summary>
    ''' After a commit, reloads tracked cards whose catalog Oid is in the unit of work's recounted
    ''' set, so that in-memory cards match the stored values before the next source is processed.
    ''' </summary>
    Private Sub ObnovKartyPoPrepocte()
        Dim ulozeneObjekty As HashSet(Of Object)
        If UnitOfWorkZberne.KatalogyPrepoctenePoUlozeniDokladu.Count = 0 Then Exit Sub
        ' Objects still pending save or delete are collected so their unsaved state is not
        ' overwritten by a reload.
        ulozeneObjekty = New HashSet(Of Object)(UnitOfWorkZberne.GetObjectsToSave().Cast(Of Object)().Concat(UnitOfWorkZberne.GetObjectsToDelete().Cast(Of Object)()))
        ' Iterates a copy because Reload can raise ObjectLoaded, which adds to NacitaneKarty, and
        ' a HashSet must not change while it is being enumerated.
        For Each karta As XpoEcoSunStav In NacitaneKarty.ToList()
            ' Deleted, new and pending objects are skipped; only persisted, unchanged cards are
            ' refreshed.
            If karta.IsDeleted OrElse UnitOfWorkZberne.IsNewObject(karta) OrElse ulozeneObjekty.Contains(karta) Then Continue For
            Dim katalog = karta.GetKatalog
            If katalog Is Nothing OrElse Not UnitOfWorkZberne.KatalogyPrepoctenePoUlozeniDokladu.Contains(katalog.Oid) Then Continue For
            UnitOfWorkZberne.Reload(karta)
            karta.Reloaded = False
        Next
        ' Emptied so the next commit starts with only its own recounted catalogs.
        UnitOfWorkZberne.KatalogyPrepoctenePoUlozeniDokladu.Clear()
    End Sub

    ''' <summary>
    ''' dokoncenaDavka is False after a per-source commit and True after the final one, and it
    ''' selects the message; any failure is reported and rethrown, which ends the run with
    ''' GenerovanieOK still False.
    ''' </summary>
    Private Sub ObnovKartyPoUlozeni(ByVal dokoncenaDavka As Boolean)
        Try
            ObnovKartyPoPrepocte()
        Catch ex As Exception
            ' In the interrupted case the message quotes PocetDL, because every source up to that
            ' point has already been committed with its link to an invoice.
            Dim prefix = If(dokoncenaDavka, "Zberné faktúry boli uložené.", $"Dávka sa prerušila. Počet DL s uloženou väzbou na faktúru je {PocetDL}. Záverečné spracovanie faktúr sa nedokončilo.")
            Dim sprava = $"{prefix} Pri obnove skladových kariet nastala chyba. Skontrolujte uložené faktúry a vysporiadanie ich úhrad."
            PridajRiadok(sprava, String.Empty, EnumObrazok.DVStop)
            Throw New ExceptionObnovaKarietPoUlozeni(sprava, ex)
        End Try
    End Sub

    Public Event PredCommitChanges(ByVal doklad As tDokladFS)
    ''' <summary>
    ''' Always True, so GetNovyVygFADoklad never sets ZlavaPartnerPercento; the customer discount
    ''' can only arrive as separate lines from VytvorDokladuPolozkuZlavy.
    ''' </summary>
    Private Const odberatelskuZlavuDajAkoNovuPolozku As Boolean = True
    Public Event InfoRiadok(ByVal v1 As String, ByVal v2 As String, ByVal info As EnumObrazok)

    ''' <summary>
    ''' Set by the first run; every later run on the same instance rebuilds the unit of work so
    ''' objects from the previous run do not carry over.
    ''' </summary>
    Private GenerovanieSpustene As Boolean

    Private criteraVyberu As CriteriaOperator

    Private typDokladu As Type
    ''' <summary>
    ''' Created anew for each run on the current unit of work and disposed when the unit of work is
    ''' rebuilt; it holds the invoices created in the last run.
    ''' </summary>
    Public VyslednaXpColFaZberne As XPCollectionSun
    Private otGenZberParametreOid As Guid

    ''' <summary>
    ''' Only VE and PE set typDokladu; the selection and the creation of documents both depend on
    ''' it.
    ''' </summary>
    Sub New(ByVal lGenrTypPoh As MovementType, ByVal laplikacidata As AplikaciaData) 'NOVY
        ModId = ModId & lGenrTypPoh.ToString()
        GenrTypPoh = lGenrTypPoh
        AplikaciaData = laplikacidata 'SLUZOBNE DATA OD C#

        PripravUnitOfWorkZberne()

        If GenrTypPoh = MovementType.VE Then
            typDokladu = GetType(tDokladVE)
        ElseIf GenrTypPoh = MovementType.PE Then
            typDokladu = GetType(tDokladPE)
        End If
    End Sub

    ''' <summary>
    ''' Unhooks the handlers and disposes the result collection before disposing the old unit of
    ''' work, and clears tracked cards because they belong to the old session.
    ''' </summary>
    Private Sub PripravUnitOfWorkZberne()
        If UnitOfWorkZberne IsNot Nothing Then
            RemoveHandler UnitOfWorkZberne.ObjectLoaded, AddressOf KartaNacitanaAleboUlozena
            RemoveHandler UnitOfWorkZberne.ObjectSaved, AddressOf KartaNacitanaAleboUlozena
            VyslednaXpColFaZberne?.Dispose()
            VyslednaXpColFaZberne = Nothing
            UnitOfWorkZberne.Dispose()
            NacitaneKarty.Clear()
        End If
        ' Synchronous recount makes each document commit fill KatalogyPrepoctenePoUlozeniDokladu,
        ' which ObnovKartyPoPrepocte reads right after CommitChanges.
        UnitOfWorkZberne = New UnitOfWorkEcoSun(AplikaciaData) With {.SynchronnyPrepocetKarietPoUlozeniDokladu = True}
        AddHandler UnitOfWorkZberne.ObjectLoaded, AddressOf KartaNacitanaAleboUlozena
        AddHandler UnitOfWorkZberne.ObjectSaved, AddressOf KartaNacitanaAleboUlozena
    End Sub

    ''' <summary>
    ''' Selects sources by the caller's criteria combined with the built-in filter; returns True
    ''' only when the final commit and card refresh complete.
    ''' </summary>
    Public Function GenerujZberneFaktury(ByVal ltGenZberParametreOid As Guid, ByVal lcriteraVyberu As CriteriaOperator) As Boolean

        otGenZberParametreOid = ltGenZberParametreOid
        criteraVyberu = lcriteraVyberu
        GenerujFakturyZberneZDat(eTypGenerovaniaZberFa.podlaKriterii)
        Return GenerovanieOK
    End Function

    ''' <summary>
    ''' Selects sources by Oid; duplicates and unusable Oids are filtered out during generation.
    ''' </summary>
    Public Function GenerujZberneFaktury(ByVal ltGenZberParametreOid As Guid, ByVal lListSelected As List(Of Guid)) As Boolean
        otGenZberParametreOid = ltGenZberParametreOid
        ListSelected = lListSelected
        GenerujFakturyZberneZDat(eTypGenerovaniaZberFa.zListu)
        Return GenerovanieOK
    End Function

    Private ListSelected As List(Of Guid)

    Private Enum eTypGenerovaniaZberFa
        podlaKriterii
        zListu
    End Enum

    ''' <summary>
    ''' The batch started here is ended in Finally, so it closes even when the core throws, e.g.
    ''' ExceptionObnovaKarietPoUlozeni.
    ''' </summary>
    Private Sub GenerujFakturyZberneZDat(ByVal typGenerovania As eTypGenerovaniaZberFa)

        If GenerovanieSpustene Then PripravUnitOfWorkZberne()

        GenerovanieSpustene = True
        UnitOfWorkZberne.ZacniDavkuFinstat()

        Try
            GenerujFakturyZberneZDatCore(typGenerovania)
        Finally
            UnitOfWorkZberne.UkonciDavkuFinstat()
        End Try

    End Sub

    Private GenerovanieOK As Boolean = False

    ''' <summary>
    ''' Resets counters and flags so nothing from a previous run affects numbering or reporting.
    ''' </summary>
    Private Sub GenerujFakturyZberneZDatCore(ByVal typGenerovania As eTypGenerovaniaZberFa)

        GenerovanieOK = False
        PocetFA = 0
        PocetDL = 0
        PocetDLnaFA = 0
        PridatPolozkuDLNaKumulovanePolozky = False
        PocitadloPreKumulovanePol = 0

        ' Parameters are loaded into the same unit of work so their referenced objects (types, HS,
        ' currency) can be assigned to new documents directly.
        otGenZberParametre = UnitOfWorkZberne.FindObject(GetType(tGenZberParametre), CriteriaOperator.Parse("Oid=?", otGenZberParametreOid))
        VyslednaXpColFaZberne = New XPCollectionSun(UnitOfWorkZberne, typDokladu, False)

        Dim NovyDoklad As tDokladPEVE = Nothing


        Dim xpColVyber As XPCollectionSun = Nothing
        If typGenerovania = eTypGenerovaniaZberFa.podlaKriterii Then
            ' Limits selection to DL documents with no ZbernaFa yet and TypZbernehoDokladu Doklad,
            ' ANDed with the caller's criteria.
            Dim criteraUrcujucaCoZberat = CriteriaOperator.Parse($"IsNull({NameOf(tDokladVE.ZbernaFa)}) And {NameOf(tDokladFS.DL)} = ? And {NameOf(tDokladPEVE.TypZbernehoDokladu)} = ?", True, eTypZbernyDoklad.Doklad)
            xpColVyber = New XPCollectionSun(UnitOfWorkZberne, typDokladu, CriteriaOperator.And(criteraVyberu, criteraUrcujucaCoZberat))
        Else
            xpColVyber = New XPCollectionSun(UnitOfWorkZberne, typDokladu, False)
            ' The HashSet drops repeated Oids; missing, deleted or non-DL documents are skipped
            ' silently.
            Dim listsubjedinecnychOid As New HashSet(Of Guid)
            For Each subOid As Guid In ListSelected
                If Not listsubjedinecnychOid.Add(subOid) Then Continue For
                Dim subObj As tDokladPEVE = TryCast(UnitOfWorkZberne.GetObjectByKey(typDokladu, subOid), tDokladPEVE)
                If subObj Is Nothing OrElse subObj.IsDeleted OrElse Not subObj.DL Then Continue For
                ' Documents already marked or linked to a collective invoice are reported as a
                ' warning and left out.
                If subObj.TypZbernehoDokladu <> eTypZbernyDoklad.Doklad OrElse subObj.GetMemberValue("ZbernaFa") IsNot Nothing Then
                    PridajRiadok($"DL {subObj.Cislo} je už zaradený do zbernej fakturácie.", String.Empty, EnumObrazok.DVVarovanie)
                Else
                    xpColVyber.Add(subObj)
                End If
            Next
        End If

        ' Only for VE; a refusal ends the run before anything is created or saved, with
        ' GenerovanieOK False and no summary line.
        If GenrTypPoh = MovementType.VE AndAlso Not UnitOfWorkZberne.PotvrdVystavenieDokladovFinstat(xpColVyber.OfType(Of tDoklad), True) Then 'VÝDAJ
            PridajRiadok($"Generovanie zberných faktúr bolo zrušené pri overení odberateľa vo Finstate.", String.Empty, EnumObrazok.DVVarovanie)
            Exit Sub
        End If

        ' An empty selection reports a stop and the summary, and saves nothing.
        If xpColVyber.Count = 0 Then
            PridajRiadok($"V zozname nie sú žiadne dodacie listy", String.Empty, EnumObrazok.DVStop)
            GenerovanieOK = False
            ZobrazZavercny()
            Exit Sub
        End If

        ' Each source is committed separately inside GetNovyVygFADoklad, so if a later source
        ' fails, earlier sources and their invoices are already stored.
        For Each Polozka As tDokladPEVE In xpColVyber
            NovyDoklad = GetNovyVygFADoklad(Polozka)

            ' Under this shared flag the source documents' dates are overwritten with the
            ' generation parameters; since each source has already been committed, these changes
            ' are saved by the final commit.
            If Polozka.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.SOLLEREN Then
                Polozka.Datum = otGenZberParametre.DatumGenr
                Polozka.DatumV = otGenZberParametre.DatumV
                Polozka.DatumP = otGenZberParametre.DatumP
            End If
        Next

        ' Post-processing runs per created invoice, after all sources have been attached.
        For Each vystavnyDoklad As tDokladPEVE In VyslednaXpColFaZberne
            ' Cumulation pass: Pocitadlo sets the counter to the number of source DLs,
            ' identification lines are added while the flag is True, duplicate lines are merged,
            ' and the counter is reset to the DL count for the later numbering pass.
            If otGenZberParametre.KumulovatPolNaDL Then
                Pocitadlo(vystavnyDoklad)
                PridatPolozkuDLNaKumulovanePolozky = True
                PridajInfoPolozky(vystavnyDoklad)
                KumulujPolozky(vystavnyDoklad)
                PridatPolozkuDLNaKumulovanePolozky = False
                Pocitadlo(vystavnyDoklad)
            End If

            ' Replaces copied detail with per-premise header lines and per-VAT summary lines built
            ' from the PomocnyObjekt snapshots.
            If otGenZberParametre.ZlucitPolozkyPodlaPRevadzkyADph Then
                PridajRiadok($"  Kumulujú sa položky na zbernej FA {vystavnyDoklad.CisloFa}", String.Empty, EnumObrazok.DVInfo)
                KumulujPolozkyPodlaPrevadzkyADph(vystavnyDoklad)
            End If
            ' In this pass identification lines are added when not cumulating; when cumulating,
            ' the remaining items are numbered after the DL count (2 DLs, items get PoradieRiadku
            ' 3, 4, …).
            If Not otGenZberParametre.ZlucitPolozkyPodlaPRevadzkyADph Then
                PridajInfoPolozky(vystavnyDoklad)
                vystavnyDoklad.NastavPolozkyPodlaTypu(vystavnyDoklad.Typ)
            End If
            ' Recalculation comes before the discount because discount amounts are derived from
            ' the items' SpoluBezDPH.
            vystavnyDoklad.Prepocet()

            ' Discount lines are added only for a target with an organization and a non-zero
            ' percentage (checked inside).
            If otGenZberParametre.NastavitZlavuOdberatela AndAlso vystavnyDoklad.Organizacia IsNot Nothing Then
                VytvorDokladuPolozkuZlavy(vystavnyDoklad, vystavnyDoklad.Organizacia.OdberatelskaZlava, $"Odberateľská zľava {DirectCast(vystavnyDoklad, tDokladFenrevelShop).Organizacia.OdberatelskaZlava}%")
            End If

        Next

        '* Genrovanie priloh vyska
        If AplikaciaData.SpolocneAppData.Welbenex Then
            ' Under this shared flag, attachments of all selected sources are copied onto
            ' NovyDoklad, the invoice returned for the last source processed.
            Dim VsetkyPrilohy As New List(Of tPrilohaNpBase)
            For Each dokladVstupny As tDokladPEVE In xpColVyber
                For Each pri As Object In dokladVstupny.Prilohy
                    VsetkyPrilohy.Add(pri)
                Next
            Next

            For Each pri As tPrilohaNpBase In VsetkyPrilohy
                Dim KopiaPrilohy As XPObjectObneDor = pri.Kopia

                NovyDoklad.Prilohy.Add(KopiaPrilohy)
            Next
        End If

        ' Genrovanie priloh vyska
        If otGenZberParametre.PreniestPrilohyDL Then
            ' The sources are read through the type-specific ZberneDL collection; documents of
            ' other types are skipped.
            For Each vystavnyDoklad As tDokladPEVE In VyslednaXpColFaZberne
                Dim zdrojeDL As IEnumerable(Of tDokladFS) = Nothing
                If TypeOf vystavnyDoklad Is tDokladVE Then
                    zdrojeDL = DirectCast(vystavnyDoklad, tDokladVE).ZberneDL.Cast(Of tDokladFS)
                ElseIf TypeOf vystavnyDoklad Is tDokladPE Then
                    zdrojeDL = DirectCast(vystavnyDoklad, tDokladPE).ZberneDL.Cast(Of tDokladFS)
                End If
                If zdrojeDL IsNot Nothing Then
                    DirectCast(vystavnyDoklad, tDokladFS).PrenesPrilohyZDodacichListov(zdrojeDL)
                    PridajRiadok($"  Prenesené prílohy z DL na zbernú FA {DirectCast(vystavnyDoklad, tDokladFS).CisloFa}", String.Empty, EnumObrazok.DVInfo)
                End If
            Next
        End If

        ' Saves the post-processing, attachments and changed source dates in one commit.
        UnitOfWorkZberne.CommitChanges()

        ' Cards are refreshed before GenerovanieOK is set, so a refresh failure leaves the result
        ' False.
        ObnovKartyPoUlozeni(True)
        GenerovanieOK = True

        ZobrazZavercny()

    End Sub

    Private PocitadloPreKumulovanePol As Integer = 0

    ''' <summary>
    ''' Sets the counter to the number of source DLs of the invoice, which becomes the base for item
    ''' numbering in cumulation mode.
    ''' </summary>
    Private Sub Pocitadlo(ByVal dokladZberaky As tDokladPEVE)

        If TypeOf dokladZberaky Is tDokladVE Then
            PocitadloPreKumulovanePol = DirectCast(dokladZberaky, tDokladVE).ZberneDL.Count
        ElseIf TypeOf dokladZberaky Is tDokladPE Then
            PocitadloPreKumulovanePol = DirectCast(dokladZberaky, tDokladPE).ZberneDL.Count
        End If
    End Sub

    ''' <summary>
    ''' Merges lines with the same card Oid, net price, and the same VAT fulfilment, VAT rate and
    ''' unit objects (by reference) into the first such line by adding quantities, e.g. two lines of
    ''' card K at 2.50 with Vydaj 3 and 4 become one line with Vydaj 7.
    ''' </summary>
    Private Sub KumulujPolozky(ByVal dokladZberaky As tDokladPEVE)
        Dim PovodneOstavajuce As New List(Of SalesItem)
        Dim PovodneKtoreSaOdstranaja As New List(Of SalesItem)
        For Each pol As SalesItem In dokladZberaky.Polozky
            ' Both cards are checked for Nothing before comparing Oids; the lookup below can skip
            ' the check on pol because it runs only after this test has passed.
            If PovodneOstavajuce.Count > 0 AndAlso (pol IsNot Nothing AndAlso PovodneOstavajuce.Any(Function(d) (d.SkladKarta IsNot Nothing) AndAlso (pol.SkladKarta IsNot Nothing) AndAlso (d.SkladKarta.Oid = pol.SkladKarta.Oid) AndAlso
                                                   (d.CenaBezDph = pol.CenaBezDph) AndAlso (d.DphPlnenie Is pol.DphPlnenie) AndAlso (d.DphSadzba Is pol.DphSadzba) AndAlso (d.MJPV Is pol.MJPV))) Then 'Možno urcit filter od uzivatelska

                Dim RiadokPreKumulaciu As SalesItem = PovodneOstavajuce.Where(Function(d) (d.SkladKarta IsNot Nothing) AndAlso (d.SkladKarta.Oid = pol.SkladKarta.Oid) AndAlso
                                                   (d.CenaBezDph = pol.CenaBezDph) AndAlso (d.DphPlnenie Is pol.DphPlnenie) AndAlso (d.DphSadzba Is pol.DphSadzba) AndAlso (d.MJPV Is pol.MJPV)).FirstOrDefault

                If TypeOf dokladZberaky Is tDokladVE Then
                    RiadokPreKumulaciu.Vydaj += pol.Vydaj
                ElseIf TypeOf dokladZberaky Is tDokladPE Then
                    RiadokPreKumulaciu.Prijem += pol.Prijem
                End If

                ' Merged lines are collected and deleted after the loop so the collection is not
                ' changed while being enumerated.
                PovodneKtoreSaOdstranaja.Add(pol)

                ' The source item's back-link is cleared along with the line's own links, so no
                ' source item points to a deleted line.
                If pol.ZbernaPolozka?.Oid IsNot Nothing Then
                    UnitOfWorkZberne.GetObjectByKey(Of SalesItem)(pol.ZbernaPolozka.Oid).ZbernaPolozka = Nothing
                    pol.ZbernaPolozka = Nothing
                    pol.ZbernyDL = Nothing 'Nemala by byt zberna FA 
                End If
            Else
                PovodneOstavajuce.Add(pol)
            End If
        Next

        ' Lines that were kept are added to the invoice's collection again.
        dokladZberaky.Polozky.AddRange(PovodneOstavajuce)

        ' Removes the merged lines from the unit of work; they are stored deleted at the final
        ' commit.
        UnitOfWorkZberne.Delete(PovodneKtoreSaOdstranaja)

    End Sub

    ''' <summary>
    ''' Groups snapshots by delivery premise (a missing premise forms its own group) and within it
    ''' by VAT rate and fulfilment; each group becomes one line of quantity 1 whose net price sums
    ''' the snapshots, e.g. 10.00 and 5.50 at one rate give CenaBezDph 15.50.
    ''' </summary>
    Private Sub KumulujPolozkyPodlaPrevadzkyADph(ByVal zbernaFa As tDokladPEVE)
        Dim nasmod As New List(Of (tPrevadzka, List(Of SalesItem)))
        Dim miniZoznam As List(Of MiniPolozkaZberFa) = zbernaFa.PomocnyObjekt
        ' The non-stock card comes from the parameters, otherwise from the card with catalog
        ' number "." in warehouse "00", otherwise from the first "." card by warehouse number.
        Dim neskladovaKarta As tKartaNeskladova = otGenZberParametre.NeskladovaKarta
        If neskladovaKarta Is Nothing Then
            neskladovaKarta = (From k As tKartaNeskladova In New XPQuery(Of tKartaNeskladova)(zbernaFa.Uow) Where k.Katalog.Cislo = "." AndAlso k.Sklad.Cislo = "00").FirstOrDefault
            If neskladovaKarta Is Nothing Then
                neskladovaKarta = (From k As tKartaNeskladova In New XPQuery(Of tKartaNeskladova)(zbernaFa.Uow) Where k.Katalog.Cislo = "." Order By k.Sklad.Cislo Select k).FirstOrDefault
            End If
        End If

        For Each tpl As MiniPolozkaZberFa In miniZoznam
            Dim prevadzka As tPrevadzka = Nothing
            prevadzka = tpl.ZbernyDL.AdresaDorucenia?.Prevadzka
            ' Premises are matched by reference, and Nothing matches Nothing.
            If Not nasmod.Where(Function(f) f.Item1 Is prevadzka).Any() Then
                nasmod.Add((prevadzka, New List(Of SalesItem)))
            End If
            ' The tuple is copied, but Item2 refers to the same list, so adding to riadok.Item2
            ' updates the entry in nasmod.
            Dim riadok As (tPrevadzka, List(Of SalesItem)) = nasmod.Where(Function(f) f.Item1 Is prevadzka).First
            Dim zbernaPolozka As SalesItem = riadok.Item2.Where(Function(d) d.DphSadzba Is tpl.DphSadzba AndAlso d.DphPlnenie Is tpl.DphPlnenie).FirstOrDefault
            If zbernaPolozka Is Nothing Then
                zbernaPolozka = New SalesItem(zbernaFa.Uow)
                zbernaPolozka.Oid = Guid.NewGuid()
                zbernaPolozka.ZbernyDL = tpl.ZbernyDL

                zbernaPolozka.TypZbernejPolozky = eTypZbernaPolozka.PrevzataPoznamkaZNeskladovejPolozky
                tpl.ZbernaPolozka.ZbernaPolozka = zbernaPolozka
                zbernaPolozka.SkladKarta = neskladovaKarta
                ' Appends the VAT percentage to whatever name the new item starts with.
                zbernaPolozka.Nazov &= $" (DPH {tpl.DphSadzba?.Percento}%)"
                zbernaPolozka.DphSadzba = tpl.DphSadzba
                zbernaPolozka.DphPlnenie = tpl.DphPlnenie
                zbernaPolozka.Vydaj = 1D
                zbernaPolozka.Vydaj_mj = 1D
                riadok.Item2.Add(zbernaPolozka) ' Pridá do vygenerovaneho zoznamu polozek zbernu 
            End If

            ' Adds both the document-currency and the Cm totals of the snapshot to the group line.
            zbernaPolozka.CenaBezDph += tpl.SpoluBezDPH
            zbernaPolozka.CmCenaBezDph += tpl.CmSpoluBezDPH
        Next

        ' Writes each premise group as a header line named after the premise (or "Bez prevádzky")
        ' followed by its VAT lines.
        For Each tpl As (tPrevadzka, List(Of SalesItem)) In nasmod
            Dim polUzZ As New SalesItem(zbernaFa.Uow)
            polUzZ.Vydaj = 1
            polUzZ.Vydaj_mj = 1
            polUzZ.TypZbernejPolozky = eTypZbernaPolozka.PrevzataPoznamkaZNeskladovejPolozky
            polUzZ.SkladKarta = neskladovaKarta

            polUzZ.DokladFS = zbernaFa
            polUzZ.Nazov = If(tpl.Item1 Is Nothing, "Bez prevádzky", $"{tpl.Item1.IdPrevadzky} {tpl.Item1.Nazov}")
            zbernaFa.Polozky.Add(polUzZ)
            For Each pol In tpl.Item2
                pol.DokladFS = zbernaFa
                zbernaFa.Polozky.Add(pol)
            Next
        Next
    End Sub

    ''' <summary>
    ''' For one source: finds or creates the target, links the source, copies items or snapshots,
    ''' logs progress, lets handlers adjust, then commits and refreshes cards before the next
    ''' source.
    ''' </summary>
    Private Function GetNovyVygFADoklad(ByVal item As tDokladPEVE) As tDokladPEVE
        PocetDL += 1
        Dim NovyDoklad As tDokladPEVE = NajdiNovyDoklad(item)
        PocetDLnaFA += 1

        VyrobPolozkyDokladu(item, NovyDoklad)
        If Not odberatelskuZlavuDajAkoNovuPolozku Then
            NovyDoklad.ZlavaPartnerPercento = DirectCast(NovyDoklad, tDokladFenrevelShop).Organizacia.OdberatelskaZlava
        End If

        PridajRiadok($"  {PocetDL.ToString()}: [{PocetDLnaFA.ToString()}], pracuje sa na DL: {item.Cislo}", String.Empty, EnumObrazok.DVInfo)

        ' Raised before every per-source commit, so handlers see the target with this source's
        ' items added.
        RaiseEvent PredCommitChanges(NovyDoklad)
        UnitOfWorkZberne.CommitChanges()
        ObnovKartyPoUlozeni(False)
        Return NovyDoklad
    End Function

    Private Sub PridajRiadok(ByVal v1 As String, ByVal v2 As String, ByVal info As EnumObrazok) 'NEW
        RaiseEvent InfoRiadok(v1, v2, info)
    End Sub
    Private PridatPolozkuDLNaKumulovanePolozky As Boolean = False

    ''' <summary>
    ''' Reports the number of invoices created, or a warning when none were.
    ''' </summary>
    Sub ZobrazZavercny() 'NEW
        If PocetFA = 0 Then
            PridajRiadok("Neboli vygenerované žiadne zberné faktúry", String.Empty, EnumObrazok.DVVarovanie)
        Else
            PridajRiadok($"Bolo vygenerovaných {PocetFA.ToString()} zberných faktúr", String.Empty, EnumObrazok.DVInfo)
        End If
    End Sub

    ''' <summary>
    ''' Adds identification lines for each group of items sharing an order/DL key and renumbers
    ''' PoradieRiadku, depending on the cumulation mode and the pre-pass flag.
    ''' </summary>
    Private Sub PridajInfoPolozky(ByVal pDoklad As tDokladPEVE)

        ' The fallback orders by PoradieRiadku as text, so 10 precedes 2.
        Dim lZoradenie As Func(Of SalesItem, String)
        Select Case otGenZberParametre.Triedenie
            Case eTriedeniePolozieDokladu.CisloTovaru
                lZoradenie = Function(x As SalesItem) x.SkladKarta.Katalog.Cislo
            Case eTriedeniePolozieDokladu.NazovTovaru
                lZoradenie = Function(x As SalesItem) x.SkladKarta.Katalog.Nazov
            Case Else
                lZoradenie = Function(x As SalesItem) x.PoradieRiadku.ToString()
        End Select

        Dim objednavkaTmp As tPolOPF
        Dim dictTrie As New Dictionary(Of SalesItem, clsInfoTriedenie)

        ' Lines without a card and of type PrevzataPoznamkaZNeskladovejPolozky (identification and
        ' header lines) are excluded, so repeated calls do not regroup them.
        For Each Pol As SalesItem In pDoklad.Polozky.OfType(Of SalesItem).
            Where(Function(x As SalesItem) x.SkladKarta IsNot Nothing OrElse x.TypZbernejPolozky <> eTypZbernaPolozka.PrevzataPoznamkaZNeskladovejPolozky).
            OrderBy(lZoradenie)
            Dim pre As New clsInfoTriedenie(otGenZberParametre.TriedenieDokladov)
            pre.Dodaci = Pol.ZbernyDL.Cislo 'Cislo DL
            pre.Objednavka = String.Empty
            pre.Prevadzka = String.Empty

            ' The order number comes from the linked order item; without one, a VE source supplies
            ' its external order number.
            If Not Pol.PolozkaOPF.Equals(Guid.Empty) Then
                objednavkaTmp = UnitOfWorkZberne.FindObjectByOid(Of tPolOPF)(Pol.PolozkaOPF, False)
                If objednavkaTmp IsNot Nothing Then
                    pre.Objednavka = objednavkaTmp.DokladOPF.VS_OBJ
                End If
            Else
                If TypeOf Pol.DokladFS Is tDokladVE Then
                    If Pol.ZbernyDL IsNot Nothing AndAlso TypeOf Pol.ZbernyDL Is tDokladVE Then
                        pre.Objednavka = DirectCast(Pol.ZbernyDL, tDokladVE).CisloExternejOBJ
                    End If
                End If
            End If

            ' The premise id is taken only when the whole chain from the item to IdPrevadzky
            ' exists; otherwise it stays empty.
            If Pol?.ZbernyDL?.AdresaDorucenia?.Prevadzka?.IdPrevadzky IsNot Nothing Then
                pre.Prevadzka = Pol.ZbernyDL.AdresaDorucenia.Prevadzka.IdPrevadzky
            End If

            dictTrie.Add(Pol, pre)
        Next

        Dim prehTmp As clsInfoTriedenie = Nothing
        Dim poradie As Integer
        ' Final order is the group key text, then the numeric line order.
        For Each pTpl As KeyValuePair(Of SalesItem, clsInfoTriedenie) In dictTrie.OrderBy(Function(x) x.Value.ToString()).ThenBy(Function(x) x.Key.PoradieRiadku)
            ' A key that differs from the previous one starts a new group and takes the next
            ' number for its identification line.
            If pTpl.Value <> prehTmp Then
                prehTmp = pTpl.Value
                poradie += 1

                ' The group total sums CelkomBezDph over all items whose key equals this one by
                ' the = operator.
                Dim suma As Decimal = dictTrie.Where(Function(pk) pk.Value = pTpl.Value).Sum(Function(x) x.Key.CelkomBezDph)

                ' Identification lines are written when not cumulating, or during the cumulation
                ' pre-pass.
                If (Not otGenZberParametre.KumulovatPolNaDL) Or PridatPolozkuDLNaKumulovanePolozky Then
                    PridajIdentifikacnuPolozku(pTpl.Key.ZbernyDL, pDoklad, otGenZberParametre, pTpl.Value, suma, poradie)
                End If

            End If

            If Not otGenZberParametre.KumulovatPolNaDL Then
                poradie += 1
                pTpl.Key.PoradieRiadku = poradie
            Else
                ' With cumulation, items continue after the DL count; only the later pass with the
                ' flag off stores the numbers.
                PocitadloPreKumulovanePol += 1
                If Not PridatPolozkuDLNaKumulovanePolozky Then
                    pTpl.Key.PoradieRiadku = PocitadloPreKumulovanePol
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Composes the identification text in the chosen key order, e.g. "OBJ: X1, DL: 42 z
    ''' dd.MM.yyyy"; ", " is added only when text already exists, and shared application flags
    ''' select how much DL detail appears.
    ''' </summary>
    Private Sub PridajIdentifikacnuPolozku(ByVal pDokladZdroj As tDokladPEVE, ByVal pDokladCiel As tDokladPEVE, ByVal pParametre As tGenZberParametre, ByVal pKluc As clsInfoTriedenie, ByVal pSuma As Decimal, ByVal pPoradie As Decimal)

        Dim Text2 As String = String.Empty

        Dim textNovPol As SalesItem


        ' Any other ordering value leaves the text empty apart from the optional sum.
        Select Case pParametre.TriedenieDokladov
            Case tGenZberParametre.eTriedenieDokladov.ObjednavkaDodaci
                If Not pKluc.Objednavka.IsEmpty Then
                    Text2 &= $"OBJ: {pKluc.Objednavka}"
                End If
                If pKluc.Dodaci <> 0 Then
                    If AplikaciaData.SpolocneAppData.Tormero Then
                        Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}DL: {pKluc.Dodaci} z {pDokladZdroj.Datum.ToString("dd.MM.yyyy")}  {pDokladZdroj.Osoba?.CeleMeno}"
                    ElseIf AplikaciaData.SpolocneAppData.Krupa OrElse AplikaciaData.SpolocneAppData.ZenleTix Then
                        Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}DL: {pKluc.Dodaci}"
                    Else
                        If AplikaciaData.SpolocneAppData.Syreza Then
                            Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}DL: {pKluc.Dodaci} z {pDokladZdroj.Datum.ToString("dd.MM.yyyy")} Prevzal: {pDokladZdroj.Osoba?.MenoPriezvisko}  Bez DPH: {pDokladZdroj.Zaklad.ToString("n2")}  S DPH: {pDokladZdroj.Celkom.ToString("n2")}"
                        Else
                            Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}DL: {pKluc.Dodaci} z {pDokladZdroj.Datum.ToString("dd.MM.yyyy")}"
                        End If
                    End If
                End If
            Case tGenZberParametre.eTriedenieDokladov.DodaciObjednavka
                If pKluc.Dodaci <> 0 Then
                    If AplikaciaData.SpolocneAppData.Tormero Then
                        Text2 &= $"DL: {pKluc.Dodaci} z {pDokladZdroj.Datum.ToString("dd.MM.yyyy")} {pDokladZdroj.Osoba?.CeleMeno}"
                    ElseIf AplikaciaData.SpolocneAppData.Krupa OrElse AplikaciaData.SpolocneAppData.ZenleTix Then
                        Text2 &= $"DL: {pKluc.Dodaci}"
                    Else
                        If AplikaciaData.SpolocneAppData.Syreza Then
                            Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}DL: {pKluc.Dodaci} z {pDokladZdroj.Datum.ToString("dd.MM.yyyy")} Prevzal: {pDokladZdroj.Osoba?.MenoPriezvisko}  Bez DPH: {pDokladZdroj.Zaklad.ToString("n2")}  S DPH: {pDokladZdroj.Celkom.ToString("n2")}"
                        Else
                            Text2 &= $"DL: {pKluc.Dodaci} z {pDokladZdroj.Datum.ToString("dd.MM.yyyy")}"
                        End If
                    End If
                End If

                If Not pKluc.Objednavka.IsEmpty Then
                    Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}OBJ: {pKluc.Objednavka}"
                End If
            Case tGenZberParametre.eTriedenieDokladov.PrevadzkaDodaci
                If Not pKluc.Prevadzka.IsEmpty Then
                    Text2 &= $"PREV. {pKluc.Prevadzka} "
                End If
                If pKluc.Dodaci <> 0 Then
                    If AplikaciaData.SpolocneAppData.Tormero Then
                        Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}DL: {pKluc.Dodaci} z {pDokladZdroj.Datum.ToString("dd.MM.yyyy")}  {pDokladZdroj.Osoba?.CeleMeno}"
                    ElseIf AplikaciaData.SpolocneAppData.Krupa OrElse AplikaciaData.SpolocneAppData.ZenleTix Then
                        Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}DL: {pKluc.Dodaci}"
                    Else
                        If AplikaciaData.SpolocneAppData.Syreza Then
                            Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}DL: {pKluc.Dodaci} z {pDokladZdroj.Datum.ToString("dd.MM.yyyy")} Prevzal: {pDokladZdroj.Osoba?.MenoPriezvisko}  Bez DPH: {pDokladZdroj.Zaklad.ToString("n2")}  S DPH: {pDokladZdroj.Celkom.ToString("n2")}"
                        Else
                            Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}DL: {pKluc.Dodaci} z {pDokladZdroj.Datum.ToString("dd.MM.yyyy")}"
                        End If
                    End If
                End If
        End Select

        ' Adds the group's original total with two decimals.
        If pParametre.InfoPolozkaSuma Then
            Text2 &= $"{If(Not Text2.IsEmpty, ", ", String.Empty)}Suma pôvodných položiek: {pSuma:n2}"
        End If

        ' The text starts on a new line before it is converted to RTF.
        Text2 = $"{vbCrLf}{Text2}"

        ' A line with no card, an empty name and an RTF note, tied to the source DL so later
        ' passes can recognise and skip it.
        textNovPol = New SalesItem(UnitOfWorkZberne)
        textNovPol.Poznamka = KonvertujStringNaRtfPoznamku(Text2)
        textNovPol.SetDokladFenrevel(pDokladCiel)
        textNovPol.Nazov = String.Empty
        textNovPol.TypZbernejPolozky = eTypZbernaPolozka.PrevzataPoznamkaZNeskladovejPolozky
        textNovPol.ZbernyDL = pDokladZdroj
        textNovPol.PoradieRiadku = pPoradie
        pDokladCiel.Polozky.Add(textNovPol)

        'objednavka priradenie
        If DirectCast(pDokladCiel, EcoSunPersistentBase).AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PriGenerovaniZbernejFaJejSpravitVazbyNaObjDodakov Then

            ' Under this global setting, each source order is linked to the invoice once; orders
            ' already linked are skipped.
            For Each obj As tDokladOPF2FS In pDokladZdroj.Objednavky.Cast(Of tDokladOPF2FS)
                If Not pDokladCiel.Objednavky.Cast(Of tDokladOPF2FS).Where(Function(o) o.Objednavka Is obj.Objednavka).Any() Then
                    pDokladCiel.PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu(obj.Objednavka)
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Wraps plain text as bold 8.25 pt Tahoma RTF for the item note.
    ''' </summary>
    Public Shared Function KonvertujStringNaRtfPoznamku(ByVal poznamka As String) As String
        Return Retazce.Text2RtfFontBold(poznamka, "Tahoma", 8.25F)
    End Function

    ''' <summary>
    ''' Either collects snapshots for merge mode or copies every source item onto the target.
    ''' </summary>
    Private Sub VyrobPolozkyDokladu(ByVal pDokladZdroj As tDokladPEVE, ByVal pDokladCiel As tDokladPEVE)

        'Pre novu zbernu FA
        Dim pocitadlo As Integer

        ' Snapshots accumulate in one list on the target across all its sources; no items are
        ' copied in this mode.
        If otGenZberParametre.ZlucitPolozkyPodlaPRevadzkyADph Then
            Dim miniPol As List(Of MiniPolozkaZberFa) = pDokladZdroj.Polozky.Cast(Of SalesItem).Select(Function(x As SalesItem) New MiniPolozkaZberFa With
                                                                                                           {.ZbernyDL = x.DokladFS,
                                                                                                           .ZbernaPolozka = x,
                                                                                                           .DphSadzba = x.DphSadzba,
                                                                                                           .DphPlnenie = x.DphPlnenie,
                                                                                                           .SpoluBezDPH = x.SpoluBezDPH,
                                                                                                           .SpoluDPH = x.SpoluDPH,
                                                                                                           .CmSpoluBezDPH = x.CmSpoluBezDPH,
                                                                                                           .CmSpoluDPH = x.CmSpoluDPH,
                                                                                                           .Cislo = x.Cislo,
                                                                                                           .Nazov = x.Nazov}).ToList

            If pDokladCiel.PomocnyObjekt Is Nothing Then
                pDokladCiel.PomocnyObjekt = miniPol
            Else
                Dim temp As List(Of MiniPolozkaZberFa) = DirectCast(pDokladCiel.PomocnyObjekt, List(Of MiniPolozkaZberFa))
                temp.AddRange(miniPol)
            End If

        Else
            Dim PoLo As SalesItem
            Dim PoSkra As SalesItem
            pocitadlo = pDokladZdroj.Polozky.Count
            For y = 1 To pocitadlo 'Pri DL zoradenie mozno použití PoradieDL
                ' Items are copied in collection order by index.
                PoLo = DirectCast(pDokladZdroj.Polozky.[Object](y - 1), SalesItem)

                PoSkra = PoLo.Kopia
                PoSkra.Oid = Guid.NewGuid()
                PoSkra.ZbernyDL = pDokladZdroj
                PoSkra.TypZbernejPolozky = eTypZbernaPolozka.ObycajnaZPrevzatejSkladovejKarty
                ' The copy and the original point at each other through ZbernaPolozka;
                ' KumulujPolozky uses this link to clear the source side.
                PoSkra.ZbernaPolozka = PoLo
                PoSkra.SetDokladFenrevel(pDokladCiel)
                PoLo.ZbernaPolozka = PoSkra
                PoSkra.PoradieRiadku = PoLo.PoradieRiadku
                pDokladCiel.Polozky.Add(PoSkra)

                ' Posting is applied to each copied line as it is added.
                pDokladCiel.PredkontaciaPolozkyBase(PoSkra)
            Next
        End If
    End Sub

#Region "Nemazat, len komentovat"
    ''' <summary>
    ''' Returns the first invoice of this run for the same organization Oid that also passes the
    ''' enabled HS and premise checks, otherwise creates one; sources without an organization always
    ''' get a new invoice.
    ''' </summary>
    Private Function NajdiNovyDoklad(ByVal AkyDoklad As tDokladPEVE) As tDokladPEVE
        Dim polozkaNew As tDokladPEVE = Nothing

        For Each polozkaVstup As tDokladPEVE In VyslednaXpColFaZberne
            'Neporovnávam, či sa doklady niekde rozbíjajú
            If polozkaVstup.Organizacia IsNot Nothing AndAlso DirectCast(AkyDoklad, tDokladFenrevelShop).Organizacia IsNot Nothing AndAlso DirectCast(AkyDoklad, tDokladFenrevelShop).Organizacia?.Oid.Equals(polozkaVstup.Organizacia?.Oid) Then
                Dim priznakJeZhoda As Boolean = True

                'tu priznak groupby HS a rozbijanie po
                If otGenZberParametre.GroupByHS Then
                    ' The HS check rejects a match only when both HS values are set and differ.
                    If AkyDoklad.HS IsNot Nothing AndAlso polozkaVstup.HS IsNot Nothing Then
                        If AkyDoklad.HS Is polozkaVstup.HS Then 'OK uz je dany novy
                            priznakJeZhoda = True
                        Else
                            priznakJeZhoda = False
                        End If
                    End If
                End If
                ' When both options are enabled, the premise result replaces the HS result.
                If otGenZberParametre.RozbitPoPrevadzkach Then
                    If AkyDoklad.AdresaDorucenia?.Prevadzka Is polozkaVstup.AdresaDorucenia?.Prevadzka Then 'OK uz je dany novy
                        priznakJeZhoda = True
                    Else
                        priznakJeZhoda = False
                    End If
                End If
                'ak sa hodia - použi ho
                If priznakJeZhoda Then
                    polozkaNew = polozkaVstup
                    Exit For
                End If
            End If
        Next


        ' New invoices join the result collection, so later sources can be matched to them.
        If polozkaNew Is Nothing Then
            polozkaNew = VyrobNovyDoklad(AkyDoklad)
            VyslednaXpColFaZberne.Add(polozkaNew)
        End If
        ' The source is marked as collected and linked to its invoice, which also stops the
        ' built-in criteria from selecting it again.
        AkyDoklad.TypZbernehoDokladu = eTypZbernyDoklad.ViacDoklJedenaZbernaFa
        If GenrTypPoh = MovementType.VE Then
            DirectCast(AkyDoklad, tDokladVE).ZbernaFa = polozkaNew
        ElseIf GenrTypPoh = MovementType.PE Then
            DirectCast(AkyDoklad, tDokladPE).ZbernaFa = polozkaNew
        End If
        Return polozkaNew
    End Function

    ''' <summary>
    ''' Creates an invoice from the first source of its group, copying partner, addresses and tax
    ''' ids and applying dates, currency and type from the parameters.
    ''' </summary>
    Private Function VyrobNovyDoklad(ByVal doklad As tDokladPEVE) As tDokladPEVE
        Dim novyPoloz As tDokladPEVE = Nothing

        If GenrTypPoh = MovementType.VE Then
            novyPoloz = New tDokladVE(UnitOfWorkZberne)
        ElseIf GenrTypPoh = MovementType.PE Then
            novyPoloz = New tDokladPE(UnitOfWorkZberne)
        End If


        novyPoloz.Organizacia = doklad.Organizacia
        novyPoloz.FakturacnaAdresa = doklad.FakturacnaAdresa
        novyPoloz.AdresaDorucenia = doklad.AdresaDorucenia


        ' The own bank account falls back from the source to the organization's UcetNaDoklady,
        ' then to the own organization's main account.
        novyPoloz.VlastnyBU = doklad.VlastnyBU
        If novyPoloz.VlastnyBU Is Nothing Then
            If Not novyPoloz.Organizacia.UcetNaDoklady.IsEmpty Then
                novyPoloz.VlastnyBU = UnitOfWorkZberne.FindObjectByOid(Of tBankovyUcet)(novyPoloz.Organizacia.UcetNaDoklady, False)
            End If
            If novyPoloz.VlastnyBU Is Nothing Then
                novyPoloz.VlastnyBU = UnitOfWorkZberne.VlastnaOrganizacia.HlavnyUcet
            End If
        End If
        novyPoloz.BankovyUcet = doklad.BankovyUcet
        novyPoloz.ICDPH = doklad.ICDPH
        novyPoloz.VlastneICDPH = doklad.VlastneICDPH

        ' HS follows the source when grouping by HS, otherwise it comes from the parameters.
        If otGenZberParametre.GroupByHS Then
            novyPoloz.HS = doklad.HS
        Else
            novyPoloz.HS = otGenZberParametre.HS
        End If

        If otGenZberParametre.KumulovatPolNaDL Then
            novyPoloz.KumulovanaZberFa = True
        End If

        novyPoloz.Oid = Guid.NewGuid
        novyPoloz.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFa
        novyPoloz.FA = True
        novyPoloz.DL = False

        If GenrTypPoh = MovementType.VE Then
            DirectCast(doklad, tDokladVE).ZbernaFa = doklad
        ElseIf GenrTypPoh = MovementType.PE Then
            DirectCast(doklad, tDokladPE).ZbernaFa = doklad
        End If

        ' The invoice type comes from the issued or received document type parameter, according to
        ' the movement type.
        If GenrTypPoh = MovementType.VE Then
            novyPoloz.Typ = otGenZberParametre.TypVystDokl
        ElseIf GenrTypPoh = MovementType.PE Then
            novyPoloz.Typ = otGenZberParametre.TypDoslyDokl
        End If

        novyPoloz.Datum = otGenZberParametre.DatumGenr
        novyPoloz.DatumDanPln = otGenZberParametre.DatumDP
        novyPoloz.DatumV = otGenZberParametre.DatumV
        novyPoloz.DatumP = otGenZberParametre.DatumP

        ' The exchange rate is taken for the invoice date only when a currency is set.
        novyPoloz.Mena = otGenZberParametre.MenaDokladu
        If novyPoloz.Mena IsNot Nothing Then
            novyPoloz.Kurz = novyPoloz.Mena.DajKurzPreDatum(novyPoloz.Datum)
        End If

        ' Only received invoices take the KV number, VS and due date from the parameters.
        If GenrTypPoh = MovementType.PE Then
            novyPoloz.CisloKV = otGenZberParametre.CisloKV
            novyPoloz.VS = otGenZberParametre.VS

            novyPoloz.DatumSplatnosti = otGenZberParametre.DatumSplatnosti
        End If

        novyPoloz.OznacX = "X"

        ' Starts the per-invoice source counter for the log.
        PocetDLnaFA = 0
        PocetFA += 1

        PridajRiadok($"{PocetFA.ToString()}: Nová zberná faktúra: {novyPoloz.CisloFa}, typ: {If(novyPoloz.Typ?.KodNazov, "-")}", String.Empty, EnumObrazok.DVInfo)

        Return novyPoloz
    End Function
#End Region

    ''' <summary>
    ''' Releases the lock taken by ZamkniGenerovanie for this module and movement type.
    ''' </summary>
    Public Sub OdomkniGenerovanie()
        ZamokData.OdomkniModul(ModulLock1, ModId, AplikaciaData)
    End Sub

    ''' <summary>
    ''' Returns True once the lock is taken; if a lock already exists, dead locks are released and
    ''' the count is checked once more before giving up.
    ''' </summary>
    Public Function ZamkniGenerovanie() As Boolean
        Dim PoNeuspechu = False
        Dim pocetZam As Integer = 0

        ZamkniGenerovanie = False

        pocetZam = ZamokData.PocetZamkovModulu(ModulLock1, ModId, AplikaciaData)
        If pocetZam < 1 Then
            ZamkniGenerovanie = True
            ZamokData.ZamkniModul(ModulLock1, ModId, AplikaciaData)
        Else
            ZamokData.OdomkniVsetkoNezive(AplikaciaData)
            ZamkniGenerovanie = False
            pocetZam = ZamokData.PocetZamkovModulu(ModulLock1, ModId, AplikaciaData)
            If pocetZam < 1 Then
                ZamkniGenerovanie = True
                ZamokData.ZamkniModul(ModulLock1, ModId, AplikaciaData)
            End If
        End If

    End Function

    ''' <summary>
    ''' Adds one negative-quantity line per distinct VAT rate, priced at that rate's net total times
    ''' the percentage, e.g. 200.00 at 5 % gives CenaBezDph 10.00 with Vydaj -1.
    ''' </summary>
    Private Sub VytvorDokladuPolozkuZlavy(ByVal fa As tDokladPEVE, ByVal percentoZlavy As Decimal, ByVal popisZlavy As String)
        If percentoZlavy = 0 Then Exit Sub
        Dim nasmod As New List(Of SalesItem)

        ' Rates are collected from items that have a rate; items without one add nothing to any
        ' discount.
        For Each radTmp As VatRate In DirectCast(fa, tDokladFS).Polozky.Cast(Of SalesItem).Where(Function(p) p.DphSadzba IsNot Nothing).Select(Function(p) p.DphSadzba).Distinct
            Dim kwL, celkemBezDphStornoR As Decimal
            Dim percZlavyTmp As Decimal = radTmp.Percento
            kwL = DirectCast(DirectCast(fa, tDokladFS).Polozky, XPBaseCollection).Cast(Of SalesItem)().Where(Function(p) p.DphSadzba IsNot Nothing AndAlso p.DphSadzba.Percento = percZlavyTmp).Select(Function(p) p.SpoluBezDPH).Sum()

            ' A zero rate total gives no line for that rate.
            celkemBezDphStornoR = kwL / 100 * percentoZlavy

            If celkemBezDphStornoR <> 0 Then
                Dim pol As New SalesItem(DirectCast(fa, EcoSunPersistentBase).Uow)
                pol.Oid = Guid.NewGuid
                pol.TypZbernejPolozky = eTypZbernaPolozka.PrevzataPoznamkaZNeskladovejPolozky
                pol.DphSadzba = radTmp

                ' VAT fulfilment is copied from the first item with the same rate object.
                pol.DphPlnenie = DirectCast(DirectCast(fa, tDokladFS).Polozky, XPBaseCollection).Cast(Of SalesItem)().Where(Function(p) p.DphSadzba Is radTmp And p.DphPlnenie IsNot Nothing).Select(Function(p) p.DphPlnenie).FirstOrDefault
                Dim popis As String = $"{popisZlavy} ({percZlavyTmp}% DPH)"
                pol.Nazov = popis
                Select Case DirectCast(fa, tDokladFenrevelShop).Tpoh
                    Case MovementType.VE
                        pol.Vydaj = -1D
                    Case MovementType.PE
                        pol.Prijem = -1D
                End Select
                pol.CenaBezDph = celkemBezDphStornoR
                nasmod.Add(pol)
            End If

        Next

        ' Lines are attached after the loop, because the rate query enumerates Polozky lazily and
        ' must not see the collection change.
        For Each puolozka As SalesItem In nasmod
            puolozka.SetDokladFenrevel(DirectCast(fa, tDoklad))
            DirectCast(fa, tDokladFS).Polozky.Add(puolozka)
        Next

    End Sub

End Class
