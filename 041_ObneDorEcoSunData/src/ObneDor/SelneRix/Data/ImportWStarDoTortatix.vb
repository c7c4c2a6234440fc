' Copies reference data, organizations, persons, cases, tasks and attachments from a source
' database, chosen through Inicializacia, into the target application data given to the
' constructor. Spust runs a fixed sequence of passes. First-round ImportCiselnik passes match
' records by a natural key column and create the missing ones with the source Oid. Second-round
' passes then fill links between imported records, and a third round copies loose attachments.
' Each pass opens fresh units of work on both sides, commits after every record and reports
' progress through the Zaciatok, Priebeh and Koniec events. References are re-resolved in the
' target by natural key or by the preserved Oid, so a lookup finds nothing for records that a
' later pass has yet to create.
Imports ObneDor.EcoSun.Data
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace Global.ObneDor.EcoSun.Data

''' <summary>
''' Holds the source and target app data between Inicializacia and Spust. Inicializacia must succeed
''' before Spust, otherwise Spust returns False with a message in pOdpoved.
''' </summary>
Public Class ImportWStarDoTortatix
    Implements IDisposable

    ''' <summary>
    ''' Raised once at the start of each pass with its caption and the number of source records the
    ''' pass will walk.
    ''' </summary>
    Public Delegate Sub ZaciatokEventHandler(ByVal pNadpis As String, ByVal pCelkom As Integer)
    ''' <summary>
    ''' Raised for each record with a progress text and the 1-based position, which runs up to the
    ''' total given in Zaciatok.
    ''' </summary>
    Public Delegate Sub PriebehEventHandler(ByVal pText As String, ByVal pAktualny As Integer)
    ''' <summary>
    ''' Raised when a pass's loop finishes, so a complete Spust raises up to 25 Zaciatok/Koniec
    ''' pairs, one per pass.
    ''' </summary>
    Public Delegate Sub KoniecEventHandler()

    Public Event Zaciatok As ZaciatokEventHandler
    Public Event Koniec As KoniecEventHandler
    Public Event Priebeh As PriebehEventHandler

    ''' <summary>
    ''' Marks that Dispose(Boolean) has run, so its cleanup branch is entered only on the first
    ''' call.
    ''' </summary>
    Private UzBoloDispose As Boolean
    ''' <summary>
    ''' Target app data supplied by the caller. Every target unit of work is built on it, and its
    ''' current user's login stamps the imported records.
    ''' </summary>
    Private CielAppData As AplikaciaDataSelnerix
    ''' <summary>
    ''' Source app data built by Inicializacia. It is Nothing before that and after Dispose, and
    ''' then VratNoveZdrojUow returns Nothing.
    ''' </summary>
    Private ZdrojAppData As AplikaciaDataSelnerix


    ''' <summary>
    ''' Takes only the target; the source connection is set up separately by Inicializacia.
    ''' </summary>
    Public Sub New(ByVal pCielAppData As AplikaciaDataSelnerix)
        MyBase.New
        Me.CielAppData = pCielAppData
    End Sub

    ''' <summary>
    ''' Klonovanie AppRok
    ''' </summary>
    ''' <param name="pAppData">Zdrojove AppData</param>
    Private Function VratKlonAppRok(ByVal pAppData As AplikaciaDataSelnerix) As AppRok
        ' Builds a separate AppRok carrying the same year, start, end, description and data
        ' version as the given app data. The source context then works with the target's year
        ' without holding the target's own AppRok object.
        Dim vAppRok As New AppRok()
        Dim vZdroj As AppRok = pAppData.ROT.AppRok
        vAppRok.BolaZmenaUzivatelov = vZdroj.BolaZmenaUzivatelov
        vAppRok.KonverziaRoku = vZdroj.KonverziaRoku
        vAppRok.PopisRoku = vZdroj.PopisRoku
        vAppRok.Rok = vZdroj.Rok
        vAppRok.RokuKoniec = vZdroj.RokuKoniec
        vAppRok.RokuZaciatok = vZdroj.RokuZaciatok
        vAppRok.VerziaDatRoku = vZdroj.VerziaDatRoku
        Return vAppRok
    End Function

    ''' <summary>
    ''' Creates a standalone Windows-type app data for the source database. It reuses a clone of the
    ''' target year and the target's Obdobie, so period-dependent logic agrees on both sides.
    ''' </summary>
    Private Function VratNoveZdrojAppData(ByVal pDatoveProstredie As tDatoveProstredie) As AplikaciaDataSelnerix
        Dim vAppData As New AplikaciaDataSelnerix(eAplikaciaTyp.ekWin, New SpolocneAppDataSelneRix())
        vAppData.ROT.AppRok = Me.VratKlonAppRok(Me.CielAppData)
        vAppData.ROT.Obdobie = Me.CielAppData.ROT.Obdobie

        ' The connection string comes from the chosen data environment record. SchemaAlreadyExists
        ' tells XPO to use the source schema as it stands rather than create or alter tables
        ' there.
        Dim vConnString As String = ConnectionSun.DajConnectionString(pDatoveProstredie)
        vAppData.NastavDefaultDataLayerPreDP(vConnString, AutoCreateOption.SchemaAlreadyExists, False)

        Return vAppData
    End Function


    Public Sub Dispose() Implements IDisposable.Dispose
        Me.UzBoloDispose = False
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Releases only the reference to the source app data. The target app data passed to the
    ''' constructor is left untouched.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not UzBoloDispose Then
            If disposing Then
                Me.ZdrojAppData = Nothing
            End If
        End If
        Me.UzBoloDispose = True
    End Sub


    ''' <summary>
    ''' Vráti nový UnitOfWork nového zdrojového dátového prostredia vytvoreného v tejto inštancii triedy.
    ''' </summary>
    Public Function VratNoveZdrojUow() As UnitOfWorkSelneRix
        ' Returns Nothing before a successful Inicializacia or after Dispose. Each call yields a
        ' new unit of work, so every pass works with its own session.
        If Me.ZdrojAppData Is Nothing Then Return Nothing
        Return New UnitOfWorkSelneRix(Me.ZdrojAppData)
    End Function

    ''' <summary>
    ''' Vráti nový UnitOfWork cieľového dátového prostredia poskytnutého v konštruktore triedy.
    ''' </summary>
    Public Function VratNoveCielUow() As UnitOfWorkSelneRix
        ' Returns Nothing only if the constructor received Nothing.
        If Me.CielAppData Is Nothing Then Return Nothing
        Return New UnitOfWorkSelneRix(Me.CielAppData)
    End Function

    ''' <summary>
    ''' Imports one persistent type keyed by a natural key column. For each source record it looks
    ''' up a target record with an equal key. A missing one is created with copied properties and
    ''' the source Oid. An existing one is skipped, or, with pPovolitAktualizaciu, handed to the
    ''' type-specific handler to add references and child records. Returns False if any commit
    ''' failed, with pPocetChybnych holding how many failed.
    ''' </summary>
    Private Function ImportCiselnik(ByVal pTyp As Type,
                                    ByVal pStlpecKluc As String,
                                    ByVal pFilter As CriteriaOperator,
                                    ByVal pPovolitAktualizaciu As Boolean,
                                    ByRef pPocetChybnych As Integer) As Boolean
        Dim vVysledok As Boolean = True
        pPocetChybnych = 0

        Dim vZdrojUow As UnitOfWorkSelneRix = Me.VratNoveZdrojUow
        Dim vCielUow As UnitOfWorkSelneRix = Me.VratNoveCielUow

        ' Records with an empty key are never imported, since they could not be matched. With
        ' pFilter Nothing only the key condition remains. For the second organization pass the
        ' result is Not IsNullOrEmpty(Nazov) And IsNullOrEmpty(ICO).
        Dim vVyraz As CriteriaOperator = CriteriaOperator.Parse(String.Format("Not IsNullOrEmpty({0})", pStlpecKluc)) And pFilter
        Dim vZdrojCollection As XPCollectionSun = New XPCollectionSun(vZdrojUow, pTyp, vVyraz)

        Dim vCielObjekt As XPObjectObneDor
        Dim vHodnotaKluca As Object
        Dim vChybeHodnotaKluca As Boolean
        Dim vIndex As Integer

        ' The count is read once up front, so Zaciatok and every Priebeh text share the same
        ' total.
        Dim vPocetZaznamov As Integer = vZdrojCollection.Count
        RaiseEvent Zaciatok("Číselník", vPocetZaznamov)

        For Each vZdrojObjekt As XPObjectObneDor In vZdrojCollection
            vChybeHodnotaKluca = False

            vIndex += 1
            ' The text uses the full type name, e.g. "ObneDor.SelneRix.Data.tObce: 3/120".
            RaiseEvent Priebeh($"{pTyp}: {vIndex}/{vPocetZaznamov}", vIndex)

            vHodnotaKluca = vZdrojObjekt.GetMemberValue(pStlpecKluc)
            ' Matching is by key value only. For tPripad and tUloha the key is Oid, so a record is
            ' found exactly when an earlier run already copied it.
            vCielObjekt = CType(vCielUow.FindObject(pTyp, CriteriaOperator.Parse($"{pStlpecKluc} = ?", vHodnotaKluca)), XPObjectObneDor)

            ' vChybeHodnotaKluca marks a newly created record, which the organization and person
            ' handlers turn into Tag1 WS-N versus WS-A. Scalar properties are copied only for new
            ' records, so an existing record keeps its own values even when updates are allowed.
            If vCielObjekt Is Nothing Then
                vChybeHodnotaKluca = True
                vCielObjekt = CType(Activator.CreateInstance(pTyp, New Object() {vCielUow}), XPObjectObneDor)
                vCielObjekt.ImportPropertyFrom(vZdrojObjekt, False)
                ' Keeping the source Oid lets the second and third rounds find the source record
                ' from the target one by the same Oid.
                vCielObjekt.Oid = vZdrojObjekt.Oid
            ElseIf pPovolitAktualizaciu = False Then
                Continue For
            End If

            ' The creator login of every handled record becomes the current target user's login
            ' with a leading asterisk.
            vCielObjekt.NotSetLogVytvorenie = True
            vCielObjekt.LogVytvorilLogin = $"*{CielAppData.AktualnyUzivatel.LoginMeno}"

            'CASE: konkretny import pre dany typ
            Select Case vCielObjekt.GetType
                ' Dispatch is on the exact runtime type. Types with no case here, such as the
                ' simple code lists, get only the copied properties.
                Case GetType(tUzivatel) : Me.ImportUzivatel(vZdrojObjekt, vCielObjekt)
                Case GetType(tUcetAnalytika) : Me.ImportAnalytika(vZdrojObjekt, vCielObjekt)
                Case GetType(tObce) : Me.ImportObce(vZdrojObjekt, vCielObjekt)
                Case GetType(tOrganizacia) : Me.ImportOrganizacia(vZdrojObjekt, vCielObjekt, vChybeHodnotaKluca)
                Case GetType(tOsoba) : Me.ImportOsoba(vZdrojObjekt, vCielObjekt, vChybeHodnotaKluca)
                Case GetType(tUloha) : Me.ImportUloha(vZdrojObjekt, vCielObjekt)
                Case GetType(tPripad) : Me.ImportPripad(vZdrojObjekt, vCielObjekt)
                Case GetType(tKategoriaPripadu) : Me.ImportKategoriaPripadu(vZdrojObjekt, vCielObjekt)
            End Select

            'CASE: commit
            Try
                ' Each record commits on its own. A failure counts the record and the loop goes on
                ' with the next one instead of ending the pass.
                vCielUow.CommitChanges()
            Catch ex As Exception
                vVysledok = False
                pPocetChybnych += 1
            End Try
        Next

        RaiseEvent Koniec
        Return vVysledok
    End Function

    ''' <summary>
    ''' Finds the source data environment record by Oid through the data environment management and
    ''' builds ZdrojAppData from it. If the record is missing, it warns the user and returns False,
    ''' leaving ZdrojAppData as it was.
    ''' </summary>
    Public Function Inicializacia(ByVal pProstredieOid As Guid) As Boolean
        ' A separate app data is used here only to read the list of data environments.
        Dim vAppData As New AplikaciaDataSelnerix(eAplikaciaTyp.ekWin, New SpolocneAppDataSelneRix())
        Dim vSpravaDP As New SpravaDatovehoProstredia(vAppData)
        Dim vDatoveProstredie As tDatoveProstredie = vSpravaDP.UowDP.FindObject(Of tDatoveProstredie)(CriteriaOperator.Parse("Oid = ?", pProstredieOid))

        If vDatoveProstredie Is Nothing Then
            Info.Vystraha("Nie je možné nájsť zadané pripojenie k zdrojovému dátovému prostrediu!")
            Return False
        End If

        Me.ZdrojAppData = Me.VratNoveZdrojAppData(vDatoveProstredie)
        Return True
    End Function

    ''' <summary>
    ''' Runs the passes in dependency order. Each step runs only while every earlier step succeeded,
    ''' so the first failure stops the rest. pOdpoved is overwritten after every step, so it names
    ''' the failing step only when the result is False; on success it still holds the last step's
    ''' text.
    ''' </summary>
    Public Function Spust(ByRef pOdpoved As String) As Boolean
        Dim vVysledok As Boolean = True
        pOdpoved = String.Empty

        If Me.ZdrojAppData Is Nothing Or Me.CielAppData Is Nothing Then
            pOdpoved = "Zdrojové alebo cieľové AppData sú Nothing!"
            Return False
        End If

        Dim vPocetChybnych As Integer

        'HINT: Uzivatelske skupiny
        If vVysledok Then
            vPocetChybnych = 0
            ' User groups come before users because ImportUzivatel looks up a user's group by
            ' LoginMeno in the target.
            vVysledok = Me.ImportCiselnik(GetType(tUzivatelSkupina), "LoginMeno", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import skupín používateľov! (chybných: {vPocetChybnych})"
        End If

        'HINT: Uzivatelia
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tUzivatel), "LoginMeno", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import používateľov! (chybných: {vPocetChybnych})"
        End If

        'HINT: Skupina partnerov
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tSkupinaPartnerov), "SkupOd", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import skupiny partnerov! (chybných: {vPocetChybnych})"
        End If

        'HINT: Účet syntetika
        If vVysledok Then
            vPocetChybnych = 0
            ' Synthetic accounts come before analytic ones, which ImportAnalytika links to by
            ' Ucet.
            vVysledok = Me.ImportCiselnik(GetType(tUcetSyntetika), "Ucet", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import účet syntetika! (chybných: {vPocetChybnych})"
        End If

        'HINT: Účet analytika
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tUcetAnalytika), "Ucet", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import účet analytika! (chybných: {vPocetChybnych})"
        End If

        'HINT: Okresy
        If vVysledok Then
            vPocetChybnych = 0
            ' Districts and regions come before municipalities, which ImportObce links to by Okres
            ' and Kraj. States come before organizations because addresses look them up by Stat.
            vVysledok = Me.ImportCiselnik(GetType(tOkres), "Okres", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import okresov! (chybných: {vPocetChybnych})"
        End If

        'HINT: Kraje
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tKraj), "Kraj", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import krajov! (chybných: {vPocetChybnych})"
        End If

        'HINT: Staty
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tStat), "Stat", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import štátov! (chybných: {vPocetChybnych})"
        End If

        'HINT: Obce
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tObce), "NazovObce", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import obcí! (chybných: {vPocetChybnych})"
        End If

        'HINT: Typy čísla
        If vVysledok Then
            vPocetChybnych = 0
            ' Number types, titles, salutations, activity types, case categories and case states
            ' are all looked up by these key values when organizations, persons, tasks and cases
            ' are imported below.
            vVysledok = Me.ImportCiselnik(GetType(tTypCisla), "TypID", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import typov čísiel! (chybných: {vPocetChybnych})"
        End If

        'HINT: Tituly pred menom
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tTitul), "Titul", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import titulov pred menom! (chybných: {vPocetChybnych})"
        End If

        'HINT: Tituly za menom
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tTitulZa), "TitulZa", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import titulov za menom! (chybných: {vPocetChybnych})"
        End If

        'HINT: Oslovenia
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tOslovenie), "Oslovenie", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import oslovení! (chybných: {vPocetChybnych})"
        End If

        'HINT: Typy aktivít
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tTypAktivity), "Nazov", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import typov aktivít! (chybných: {vPocetChybnych})"
        End If

        'HINT: Kategórie prípadu
        If vVysledok Then
            vPocetChybnych = 0
            ' Subcategories are created together with each new category by ImportKategoriaPripadu.
            ' Existing categories are skipped, so their subcategories are not touched.
            vVysledok = Me.ImportCiselnik(GetType(tKategoriaPripadu), "Nazov", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import kategórií prípadu! (chybných: {vPocetChybnych})"
        End If

        'HINT: Stavy prípadu
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tStavPripadu), "Stav", Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import stavov prípadu! (chybných: {vPocetChybnych})"
        End If

        'HINT: Organizácie
        If vVysledok Then
            vPocetChybnych = 0
            ' Organizations are imported in two passes with updates allowed: first those with an
            ' ICO, keyed by ICO, then those without one, keyed by Nazov. Organizations already in
            ' the target still receive missing addresses, branches and contacts.
            vVysledok = Me.ImportCiselnik(GetType(tOrganizacia), "ICO", Nothing, True, vPocetChybnych)
            pOdpoved = $"Zlyhal import organizácií podľa IČO! (chybných: {vPocetChybnych})"
        End If
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tOrganizacia), "Nazov", CriteriaOperator.Parse($"IsNullOrEmpty({NameOf(tOrganizacia.ICO)})"), True, vPocetChybnych)
            pOdpoved = $"Zlyhal import organizácií podľa názvu! (chybných: {vPocetChybnych})"
        End If

        'HINT: Osoby
        If vVysledok Then
            vPocetChybnych = 0
            ' IsExactType limits the pass to plain tOsoba records and leaves derived types out.
            ' Persons come after organizations because ImportOsoba finds the organization by ICO
            ' or name.
            vVysledok = Me.ImportCiselnik(GetType(tOsoba), "CeleMenoBezFunkcie", CriteriaOperator.Parse("IsExactType(this, 'ObneDor.SelneRix.Data.tOsoba')"), True, vPocetChybnych)
            pOdpoved = $"Zlyhal import osôb! (chybných: {vPocetChybnych})"
        End If

        'HINT: Príapdy
        If vVysledok Then
            vPocetChybnych = 0
            ' Cases and tasks are keyed by Oid, so one already present with the same Oid is
            ' skipped. Links between cases, and task links to cases and other tasks, are set in
            ' the second round once all of them exist.
            vVysledok = Me.ImportCiselnik(GetType(tPripad), NameOf(tPripad.Oid), Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import prípadov! (chybných: {vPocetChybnych})"
        End If

        'HINT: Úlohy
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.ImportCiselnik(GetType(tUloha), NameOf(tUloha.Oid), Nothing, False, vPocetChybnych)
            pOdpoved = $"Zlyhal import úloh! (chybných: {vPocetChybnych})"
        End If

        'DRUHE KOLO
        'HINT: Organizácie: hlavná osoba
        If vVysledok Then
            vPocetChybnych = 0
            ' The second round walks target records tagged WS-N by the first round and fills links
            ' that needed other imported records to exist first.
            vVysledok = Me.DruheKoloOrganizacieHlavnaOsoba(vPocetChybnych)
            pOdpoved = $"DRUHÉ KOLO: Zlyhal import osôb! (chybných: {vPocetChybnych})"
        End If
        'HINT: Príapdy
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.DruheKoloPripady(vPocetChybnych)
            pOdpoved = $"DRUHÉ KOLO: Zlyhal import prípadov! (chybných: {vPocetChybnych})"
        End If
        'HINT: Úlohy
        If vVysledok Then
            vPocetChybnych = 0
            vVysledok = Me.DruheKoloUlohy(vPocetChybnych)
            pOdpoved = $"DRUHÉ KOLO: Zlyhal import úloh! (chybných: {vPocetChybnych})"
        End If

        'TRETIE KOLO
        If vVysledok Then
            vPocetChybnych = 0
            ' The third round covers attachments flagged VolnyDokument in the source.
            vVysledok = Me.TretieKoloPrilohy(vPocetChybnych)
            pOdpoved = $"TRETIE KOLO: Zlyhal import voľných príloh! (chybných: {vPocetChybnych})"
        End If

        Return vVysledok
    End Function


    ''' <summary>
    ''' Copies source attachments flagged VolnyDokument that are not yet in the target, matched by
    ''' Oid. Attachments already copied under organizations, persons, tasks or cases in the first
    ''' round carry the source Oid and are skipped here.
    ''' </summary>
    Private Function TretieKoloPrilohy(ByRef pPocetChybnych As Integer) As Boolean
        Dim vVysledok As Boolean = True
        pPocetChybnych = 0

        Dim vZdrojUow As UnitOfWorkSelneRix = Me.VratNoveZdrojUow
        Dim vCielUow As UnitOfWorkSelneRix = Me.VratNoveCielUow

        Dim vVyraz As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPriloha.VolnyDokument)} = ?", True)
        Dim vZdrojCollection As XPCollectionSun = New XPCollectionSun(vZdrojUow, GetType(tPriloha), vVyraz)
        Dim vZdrojObjekt As tPriloha
        Dim vCielObjekt As tPriloha
        Dim vIndex As Integer

        Dim vPocetZaznamov As Integer = vZdrojCollection.Count
        RaiseEvent Zaciatok("III. kolo, prílohy", vPocetZaznamov)

        For Each vZdrojObjekt In vZdrojCollection
            vIndex += 1
            RaiseEvent Priebeh($"TretieKoloPrilohy: {vIndex}/{vPocetZaznamov}", vIndex)

            'HINT: ak objekt existuje, uz bol upraveny
            If vCielUow.FindObjectByOid(Of tPriloha)(vZdrojObjekt.Oid, False) IsNot Nothing Then Continue For

            ' The new attachment receives the source properties and the source Oid, which the
            ' existence check above relies on in later runs.
            vCielObjekt = New tPriloha(vCielUow)
            vCielObjekt.ImportPropertyFrom(vZdrojObjekt, False)
            vCielObjekt.Oid = vZdrojObjekt.Oid

            'CASE: commit
            Try
                ' Commits per attachment; a failed one is counted and the loop continues.
                vCielUow.CommitChanges()
            Catch ex As Exception
                vVysledok = False
                pPocetChybnych += 1
            End Try
        Next

        RaiseEvent Koniec
        Return vVysledok


    End Function

    ''' <summary>
    ''' Walks target tasks tagged WS-N and finds each source task by the shared Oid. It then points
    ''' Pripad, NadUloha and SpolocnaUloha at the target objects that carry the same Oids as the
    ''' source links.
    ''' </summary>
    Private Function DruheKoloUlohy(ByRef pPocetChybnych As Integer) As Boolean
        Dim vVysledok As Boolean = True
        pPocetChybnych = 0

        Dim vZdrojUow As UnitOfWorkSelneRix = Me.VratNoveZdrojUow
        Dim vCielUow As UnitOfWorkSelneRix = Me.VratNoveCielUow

        ' Despite the variable name, this collection is read from the target unit of work. The
        ' source side is used only for per-record lookups.
        Dim vZdrojCollection As XPCollectionSun = New XPCollectionSun(vCielUow, GetType(tUloha), CriteriaOperator.Parse($"{NameOf(tUloha.Tag1)} = ?", "WS-N"))
        Dim vZdrojUloha As tUloha
        Dim vCielUloha As tUloha
        Dim vIndex As Integer

        Dim vPocetZaznamov As Integer = vZdrojCollection.Count
        RaiseEvent Zaciatok("II. kolo, úlohy", vPocetZaznamov)

        For Each vCielUloha In vZdrojCollection
            vIndex += 1
            RaiseEvent Priebeh($"DruheKoloUlohy: {vIndex}/{vPocetZaznamov}", vIndex)

            vZdrojUloha = vZdrojUow.FindObjectByOid(Of tUloha)(vCielUloha.Oid, False)
            ' A task with no source counterpart is counted but does not set the result to False,
            ' so the method can return True with a non-zero count.
            If vZdrojUloha Is Nothing Then
                pPocetChybnych += 1
                Continue For
            End If

            ' Only links set in the source are written; a link that is empty in the source leaves
            ' the target value unchanged.
            If vZdrojUloha.Pripad IsNot Nothing Then vCielUloha.Pripad = vCielUow.FindObjectByOid(Of tPripad)(vZdrojUloha.Pripad.Oid, False)
            If vZdrojUloha.NadUloha IsNot Nothing Then vCielUloha.NadUloha = vCielUow.FindObjectByOid(Of tUloha)(vZdrojUloha.NadUloha.Oid, False)
            If vZdrojUloha.SpolocnaUloha IsNot Nothing Then vCielUloha.SpolocnaUloha = vCielUow.FindObjectByOid(Of tUloha)(vZdrojUloha.SpolocnaUloha.Oid, False)

            Try
                vCielUow.CommitChanges()
            Catch ex As Exception
                vVysledok = False
                pPocetChybnych += 1
            End Try
        Next

        RaiseEvent Koniec
        Return vVysledok
    End Function

    ''' <summary>
    ''' Follows the same scheme as DruheKoloUlohy for cases. Target cases tagged WS-N get their
    ''' parent Pripad pointed at the target case that has the source parent's Oid.
    ''' </summary>
    Private Function DruheKoloPripady(ByRef pPocetChybnych As Integer) As Boolean
        Dim vVysledok As Boolean = True
        pPocetChybnych = 0

        Dim vZdrojUow As UnitOfWorkSelneRix = Me.VratNoveZdrojUow
        Dim vCielUow As UnitOfWorkSelneRix = Me.VratNoveCielUow

        ' NameOf(tUloha.Tag1) only yields the text Tag1, which this tPripad query uses as its own
        ' property name.
        Dim vZdrojCollection As XPCollectionSun = New XPCollectionSun(vCielUow, GetType(tPripad), CriteriaOperator.Parse($"{NameOf(tUloha.Tag1)} = ?", "WS-N"))
        Dim vZdrojPripad As tPripad
        Dim vCielPripad As tPripad
        Dim vIndex As Integer

        Dim vPocetZaznamov As Integer = vZdrojCollection.Count
        RaiseEvent Zaciatok("II. kolo, prípady", vPocetZaznamov)

        For Each vCielPripad In vZdrojCollection
            vIndex += 1
            RaiseEvent Priebeh($"DruheKoloPripady: {vIndex}/{vPocetZaznamov}", vIndex)

            vZdrojPripad = vZdrojUow.FindObjectByOid(Of tPripad)(vCielPripad.Oid, False)
            If vZdrojPripad Is Nothing Then
                pPocetChybnych += 1
                Continue For
            End If

            ' Cases whose source has no parent are skipped without a commit.
            If vZdrojPripad.Pripad Is Nothing Then Continue For
            vCielPripad.Pripad = vCielUow.FindObjectByOid(Of tPripad)(vZdrojPripad.Pripad.Oid, False)

            Try
                vCielUow.CommitChanges()
            Catch ex As Exception
                vVysledok = False
                pPocetChybnych += 1
            End Try
        Next

        RaiseEvent Koniec
        Return vVysledok
    End Function

    ''' <summary>
    ''' For new target organizations (Tag1 WS-N) with a ServisnaSprava, finds the source
    ''' organization through the Oid text that ImportOrganizacia stored there. If the target has no
    ''' main person yet, it takes the first of its persons whose full name without function equals
    ''' the source main person's name.
    ''' </summary>
    Private Function DruheKoloOrganizacieHlavnaOsoba(ByRef pPocetChybnych As Integer) As Boolean
        Dim vVysledok As Boolean = True
        pPocetChybnych = 0

        Dim vZdrojUow As UnitOfWorkSelneRix = Me.VratNoveZdrojUow
        Dim vCielUow As UnitOfWorkSelneRix = Me.VratNoveCielUow

        Dim vZdrojCollection As XPCollectionSun = New XPCollectionSun(vCielUow, GetType(tOrganizacia),
                                                                      CriteriaOperator.Parse($"(Not IsNullOrEmpty({NameOf(tOrganizacia.ServisnaSprava)})) And ({NameOf(tUloha.Tag1)} = ?)", "WS-N"))
        Dim vZdrojOrganizacia As tOrganizacia
        Dim vCielOrganizacia As tOrganizacia
        Dim vCielOsoba As tOsoba
        Dim vIndex As Integer

        Dim vPocetZaznamov As Integer = vZdrojCollection.Count
        RaiseEvent Zaciatok("II. kolo, hlavná osoba", vPocetZaznamov)

        For Each vCielOrganizacia In vZdrojCollection
            vIndex += 1
            RaiseEvent Priebeh($"DruheKoloOrganizacieHlavnaOsoba: {vIndex}/{vPocetZaznamov}", vIndex)

            ' ServisnaSprava must hold Guid text. ImportOrganizacia writes the source Oid there,
            ' and Guid.Parse throws outside the Try for any other value.
            vZdrojOrganizacia = vZdrojUow.FindObjectByOid(Of tOrganizacia)(Guid.Parse(vCielOrganizacia.ServisnaSprava), False)
            If vZdrojOrganizacia Is Nothing Then
                pPocetChybnych += 1
                Continue For
            End If

            ' Organizations whose source has no main person, or whose target already has one, are
            ' left as they are and not committed.
            If vZdrojOrganizacia.HlavnaOsoba Is Nothing Then Continue For
            If vCielOrganizacia.HlavnaOsoba IsNot Nothing Then Continue For

            ' Names are compared after lowering case and trimming, so " ABC Def " matches "abc
            ' def". The first match wins.
            For Each vCielOsoba In vCielOrganizacia.Osoby
                If vCielOsoba.CeleMenoBezFunkcie.ToLower.Trim = vZdrojOrganizacia.HlavnaOsoba.CeleMenoBezFunkcie.ToLower.Trim Then
                    vCielOrganizacia.HlavnaOsoba = vCielOsoba
                    Exit For
                End If
            Next

            Try
                vCielUow.CommitChanges()
            Catch ex As Exception
                vVysledok = False
                pPocetChybnych += 1
            End Try
        Next

        RaiseEvent Koniec
        Return vVysledok
    End Function


    '===================
    'IMPORT: UZIVATELE
    '===================

    Private Sub ImportUzivatel(ByVal pZdroj As tUzivatel, ByVal pCiel As tUzivatel)
        ' The group is looked up among target user records with the same LoginMeno and JeSkupina =
        ' 1, so a plain user who shares the group's login is not picked.
        If pZdroj.Skupina IsNot Nothing Then pCiel.Skupina = pCiel.Uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse($"({NameOf(tUzivatelBase.LoginMeno)} = ?) And ({NameOf(tUzivatelBase.JeSkupina)} = ?)", pZdroj.Skupina.LoginMeno, 1))
    End Sub


    '===================
    'IMPORT: UCTY
    '===================

    Private Sub ImportAnalytika(ByVal pZdroj As tUcetAnalytika, ByVal pCiel As tUcetAnalytika)
        ' If the target has no synthetic account with that Ucet, FindObject returns Nothing and
        ' the link stays empty.
        If pZdroj.Syntetika IsNot Nothing Then pCiel.Syntetika = pCiel.Uow.FindObject(Of tUcetSyntetika)(CriteriaOperator.Parse($"{NameOf(tUcetSyntetika.Ucet)} = ?", pZdroj.Syntetika.Ucet))
    End Sub


    '===================
    'IMPORT: OBCE
    '===================

    Private Sub ImportObce(ByVal pZdroj As tObce, ByVal pCiel As tObce)
        ' Okres and Kraj are matched by their code values, which earlier passes imported.
        If pZdroj.Okres IsNot Nothing Then pCiel.Okres = pCiel.Uow.FindObject(Of tOkres)(CriteriaOperator.Parse($"{NameOf(tOkres.Okres)} = ?", pZdroj.Okres.Okres))
        If pZdroj.Kraj IsNot Nothing Then pCiel.Kraj = pCiel.Uow.FindObject(Of tKraj)(CriteriaOperator.Parse($"{NameOf(tKraj.Kraj)} = ?", pZdroj.Kraj.Kraj))
    End Sub


    '===================
    'IMPORT: URGANIZACIE
    '===================

    Private Sub ImportOrganizacia(ByVal pZdroj As tOrganizacia, ByVal pCiel As tOrganizacia, ByVal pNovyZaznam As Boolean)
        ' New organizations are tagged WS-N and existing ones WS-A, and only WS-N ones are
        ' revisited for the main person in the second round. ServisnaSprava keeps the source Oid
        ' as text for that lookup.
        pCiel.Tag1 = If(pNovyZaznam, "WS-N", "WS-A")
        pCiel.ServisnaSprava = pZdroj.Oid.ToString

        ' References go to target records found by natural key; when none is found the link is
        ' Nothing.
        If pZdroj.Ucet IsNot Nothing Then pCiel.Ucet = pCiel.Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", pZdroj.Ucet.Ucet))
        If pZdroj.SkupinaPartnerov IsNot Nothing Then pCiel.SkupinaPartnerov = pCiel.Uow.FindObject(Of tSkupinaPartnerov)(CriteriaOperator.Parse($"{NameOf(tSkupinaPartnerov.SkupOd)} = ?", pZdroj.SkupinaPartnerov.SkupOd))
        If pZdroj.Priradeny IsNot Nothing Then pCiel.Priradeny = pCiel.Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatelBase.LoginMeno)} = ?", pZdroj.Priradeny.LoginMeno))

        Me.ImportOrganizaciaAdresy(pZdroj, pCiel)
        ' Branches are created before contacts, since the contact branch lookups run InTransaction
        ' and find new branches only once they exist in this unit of work.
        Me.ImportOrganizaciaPrevadzky(pZdroj, pCiel)
        Me.ImportOrganizaciaKontakty(pZdroj, pCiel)
        Me.ImportOrganizaciaPrilohy(pZdroj, pCiel)
        Me.ImportOrganizaciaBankoveUcty(pZdroj, pCiel)
    End Sub

    ''' <summary>
    ''' Adds source addresses that are not already on the target organization. It points the target
    ''' postal and billing addresses at the new copies when the target has none yet.
    ''' </summary>
    Private Sub ImportOrganizaciaAdresy(ByVal pZdroj As tOrganizacia, ByVal pCiel As tOrganizacia)
        Dim vCielAdresa As tAdresa

        For Each vZdrojAdresa As tAdresa In pZdroj.Adresy
            If Me.ImportOrganizaciaAdresyExistuje(vZdrojAdresa, pCiel) Then Continue For

            'HINT: vytvor novu
            vCielAdresa = New tAdresa(pCiel.Uow)
            vCielAdresa.ImportPropertyFrom(vZdrojAdresa, False)
            vCielAdresa.Oid = vZdrojAdresa.Oid
            vCielAdresa.Organizacia = pCiel

            If vZdrojAdresa.Stat IsNot Nothing Then vCielAdresa.Stat = pCiel.Uow.FindObject(Of tStat)(CriteriaOperator.Parse($"{NameOf(tStat.Stat)} = ?", vZdrojAdresa.Stat.Stat))

            ' Is compares object identity; the pointer and the collection item come from the same
            ' source session, so the address that serves as the postal one is recognized.
            If pZdroj.PostovaAdresa Is vZdrojAdresa AndAlso pCiel.PostovaAdresa Is Nothing Then
                pCiel.PostovaAdresa = vCielAdresa
            End If

            If pZdroj.FakturacnaAdresa Is vZdrojAdresa AndAlso pCiel.FakturacnaAdresa Is Nothing Then
                pCiel.FakturacnaAdresa = vCielAdresa
            End If
        Next
    End Sub

    ''' <summary>
    ''' An address counts as present when its full text matches ignoring case and outer spaces, such
    ''' as "Street 1 " against "street 1", or when the Oid matches.
    ''' </summary>
    Private Function ImportOrganizaciaAdresyExistuje(ByVal pAdresa As tAdresa, ByVal pCielOrganizacia As tOrganizacia) As Boolean
        Dim vZaznamExistuje As Boolean
        Dim vCielAdresa As tAdresa

        For Each vCielAdresa In pCielOrganizacia.Adresy
            If vCielAdresa.CelaAdresa.ToLower.Trim = pAdresa.CelaAdresa.ToLower.Trim Or
                    pAdresa.Oid = vCielAdresa.Oid Then
                vZaznamExistuje = True
                Exit For
            End If
        Next

        Return vZaznamExistuje
    End Function

    ''' <summary>
    ''' Adds source branches not already on the target organization, with the source Oid and the
    ''' target organization as owner.
    ''' </summary>
    Private Sub ImportOrganizaciaPrevadzky(ByVal pZdroj As tOrganizacia, ByVal pCiel As tOrganizacia)
        Dim vCielPrevadzka As tPrevadzka

        For Each vZdrojPrevadzka As tPrevadzka In pZdroj.Prevadzky
            If Me.ImportOrganizaciaPrevadzkyExistuje(vZdrojPrevadzka, pCiel) Then Continue For

            'HINT: vytvor novu
            vCielPrevadzka = New tPrevadzka(pCiel.Uow)
            vCielPrevadzka.ImportPropertyFrom(vZdrojPrevadzka, False)
            vCielPrevadzka.Oid = vZdrojPrevadzka.Oid
            vCielPrevadzka.Organizacia = pCiel
        Next
    End Sub

    ''' <summary>
    ''' Branches match by IdPrevadzky, ignoring case and outer spaces, or by Oid.
    ''' </summary>
    Private Function ImportOrganizaciaPrevadzkyExistuje(ByVal pPrevadzka As tPrevadzka, ByVal pCielOrganizacia As tOrganizacia) As Boolean
        Dim vZaznamExistuje As Boolean
        Dim vCielPrevadzka As tPrevadzka

        For Each vCielPrevadzka In pCielOrganizacia.Prevadzky
            If vCielPrevadzka.IdPrevadzky.ToLower.Trim = pPrevadzka.IdPrevadzky.ToLower.Trim Or
                    pPrevadzka.Oid = vCielPrevadzka.Oid Then
                vZaznamExistuje = True
                Exit For
            End If
        Next

        Return vZaznamExistuje
    End Function

    ''' <summary>
    ''' Adds source contacts not already on the target organization. It resolves their number type
    ''' and branch in the target and fills the organization's contact pointers.
    ''' </summary>
    Private Sub ImportOrganizaciaKontakty(ByVal pZdroj As tOrganizacia, ByVal pCiel As tOrganizacia)
        Dim vCielKontakt As tKomunikacneCislo

        For Each vZdrojKontakt As tKomunikacneCislo In pZdroj.KomunikacnyZoznam
            If Me.ImportOrganizaciaKontaktyExistuje(vZdrojKontakt, pCiel) Then Continue For

            'HINT: vytvor kontkat
            vCielKontakt = New tKomunikacneCislo(pCiel.Uow)
            vCielKontakt.ImportPropertyFrom(vZdrojKontakt, False)
            vCielKontakt.Oid = vZdrojKontakt.Oid
            vCielKontakt.Organizacia = pCiel

            If vZdrojKontakt.TypCisla IsNot Nothing Then vCielKontakt.TypCisla = pCiel.Uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse($"{NameOf(tTypCisla.TypID)} = ?", vZdrojKontakt.TypCisla.TypID))
            ' InTransaction makes the search include branches created earlier in this same unit of
            ' work and not yet committed. The match is by IdPrevadzky alone, across all
            ' organizations.
            If vZdrojKontakt.Prevadzka IsNot Nothing Then vCielKontakt.Prevadzka = pCiel.Uow.FindObject(Of tPrevadzka)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tPrevadzka.IdPrevadzky)} = ?", vZdrojKontakt.Prevadzka.IdPrevadzky))

            'HINT: nastav aj ich pointre v organizumacii
            If pZdroj.Telefon Is vZdrojKontakt AndAlso pCiel.Telefon Is Nothing Then pCiel.Telefon = vCielKontakt
            ' Each contact pointer, including the phone above, is set only when the target has
            ' none, so an existing choice is kept.
            If pZdroj.Mobil Is vZdrojKontakt AndAlso pCiel.Mobil Is Nothing Then pCiel.Mobil = vCielKontakt
            If pZdroj.Fax Is vZdrojKontakt AndAlso pCiel.Fax Is Nothing Then pCiel.Fax = vCielKontakt
            If pZdroj.Mail Is vZdrojKontakt AndAlso pCiel.Mail Is Nothing Then pCiel.Mail = vCielKontakt
        Next
    End Sub

    ''' <summary>
    ''' Numbers are compared after lowering case, trimming and removing every space, so "12 34 56"
    ''' matches "123456". A missing number counts as empty, so two contacts without a number also
    ''' match. An equal Oid counts as a match too.
    ''' </summary>
    Private Function ImportOrganizaciaKontaktyExistuje(ByVal pKontakt As tKomunikacneCislo, ByVal pCielOrganizacia As tOrganizacia) As Boolean
        Dim vZaznamExistuje As Boolean
        Dim pCielKontakt As tKomunikacneCislo
        Dim vCielHodnota As String
        Dim vZdrojHodnota As String

        For Each pCielKontakt In pCielOrganizacia.KomunikacnyZoznam
            vCielHodnota = If(pCielKontakt.Cislo, String.Empty).ToLower.Trim.Replace(" ", "")
            vZdrojHodnota = If(pKontakt.Cislo, String.Empty).ToLower.Trim.Replace(" ", "")

            If vCielHodnota = vZdrojHodnota Or pKontakt.Oid = pCielKontakt.Oid Then
                vZaznamExistuje = True
                Exit For
            End If
        Next

        Return vZaznamExistuje
    End Function

    ''' <summary>
    ''' Attachments are copied with no existence check. Each source attachment gets a new target
    ''' object with the source Oid, owned by the organization.
    ''' </summary>
    Private Sub ImportOrganizaciaPrilohy(ByVal pZdroj As tOrganizacia, ByVal pCiel As tOrganizacia)
        Dim vCielPriloha As tPriloha

        For Each vZdrojPriloha As tPriloha In pZdroj.Prilohy
            vCielPriloha = New tPriloha(pCiel.Uow)
            vCielPriloha.ImportPropertyFrom(vZdrojPriloha, False)
            vCielPriloha.Oid = vZdrojPriloha.Oid
            vCielPriloha.Organizacia = pCiel
        Next
    End Sub

    ''' <summary>
    ''' Bank accounts are copied with no existence check. The main account pointer is set to the
    ''' copy only if the target has no main account.
    ''' </summary>
    Private Sub ImportOrganizaciaBankoveUcty(ByVal pZdroj As tOrganizacia, ByVal pCiel As tOrganizacia)
        Dim vCielUcet As tBankovyUcet

        For Each vZdrojUcet As tBankovyUcet In pZdroj.BankoveUcty
            vCielUcet = New tBankovyUcet(pCiel.Uow)
            vCielUcet.ImportPropertyFrom(vZdrojUcet, False)
            vCielUcet.Oid = vZdrojUcet.Oid
            vCielUcet.Organizacia = pCiel

            'HINT: nastav hlavny ucet
            If pZdroj.HlavnyUcet Is vZdrojUcet AndAlso pCiel.HlavnyUcet Is Nothing Then
                pCiel.HlavnyUcet = vCielUcet
            End If
        Next
    End Sub


    '===================
    'IMPORT: OSOB
    '===================

    Private Sub ImportOsoba(ByVal pZdroj As tOsoba, ByVal pCiel As tOsoba, ByVal pNovyZaznam As Boolean)
        ' Persons use the same tagging as organizations: WS-N for new, WS-A for existing, with the
        ' source Oid kept as text in ServisnaSprava.
        pCiel.Tag1 = If(pNovyZaznam, "WS-N", "WS-A")
        pCiel.ServisnaSprava = pZdroj.Oid.ToString

        'HINT: organizacia
        If pZdroj.Organizacia IsNot Nothing Then
            ' The organization is cleared and then resolved the way organizations were imported:
            ' by ICO when the source has one, and if that finds nothing, by Nazov among
            ' organizations with no ICO.
            pCiel.Organizacia = Nothing

            'CASE: tolerovanie servisnych sprav
            If pZdroj.Organizacia.ICO.IsNotEmpty Then pCiel.Organizacia = pCiel.Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", pZdroj.Organizacia.ICO))
            If pCiel.Organizacia Is Nothing Then pCiel.Organizacia = pCiel.Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"({NameOf(tOrganizacia.Nazov)} = ?) And (IsNullOrEmpty({NameOf(tOrganizacia.ICO)}))", pZdroj.Organizacia.Nazov))
        End If

        'HINT: organizacia - prevadzka
        If pZdroj.Prevadzka IsNot Nothing AndAlso pCiel.Organizacia IsNot Nothing Then
            ' The branch is searched only among the resolved organization's branches, by exact
            ' IdPrevadzky; unlike the existence checks, this comparison is case-sensitive.
            For Each vPrevadzka As tPrevadzka In pCiel.Organizacia.Prevadzky
                If vPrevadzka.IdPrevadzky = pZdroj.Prevadzka.IdPrevadzky Then
                    pCiel.Prevadzka = vPrevadzka
                    Exit For
                End If
            Next
        End If

        ' Titles and the salutation resolve by their own text values, imported in earlier passes.
        If pZdroj.Titul IsNot Nothing Then pCiel.Titul = pCiel.Uow.FindObject(Of tTitul)(CriteriaOperator.Parse($"{NameOf(tTitul.Titul)} = ?", pZdroj.Titul.Titul))
        If pZdroj.TitulZa IsNot Nothing Then pCiel.TitulZa = pCiel.Uow.FindObject(Of tTitulZa)(CriteriaOperator.Parse($"{NameOf(tTitulZa.TitulZa)} = ?", pZdroj.TitulZa.TitulZa))
        If pZdroj.Oslovenie IsNot Nothing Then pCiel.Oslovenie = pCiel.Uow.FindObject(Of tOslovenie)(CriteriaOperator.Parse($"{NameOf(tOslovenie.Oslovenie)} = ?", pZdroj.Oslovenie.Oslovenie))

        Me.ImportOsobaKontakty(pZdroj, pCiel)
        Me.ImportOsobaPrilohy(pZdroj, pCiel)
    End Sub

    ''' <summary>
    ''' Adds the source person's contacts that are not yet present, resolving number type and branch
    ''' in the target.
    ''' </summary>
    Private Sub ImportOsobaKontakty(ByVal pZdroj As tOsoba, ByVal pCiel As tOsoba)
        Dim vCielKontakt As tKomunikacneCislo

        For Each vZdrojKontakt As tKomunikacneCislo In pZdroj.KomunikacnyZoznam
            If Me.ImportOsobaKontaktyExistuje(vZdrojKontakt, pCiel) Then Continue For
            ' Besides the per-person check, a contact whose Oid already exists anywhere in the
            ' target is skipped, since the copy would reuse that Oid.
            If pCiel.Uow.FindObjectByOid(Of tKomunikacneCislo)(vZdrojKontakt.Oid, False) IsNot Nothing Then Continue For

            'HINT: skontroluj, ci dany kontakt neexistuje a polozka bola pridana do komunikacneho zoznamu
            vCielKontakt = New tKomunikacneCislo(pCiel.Uow)
            vCielKontakt.ImportPropertyFrom(vZdrojKontakt, False)
            vCielKontakt.Oid = vZdrojKontakt.Oid
            vCielKontakt.Osoba = pCiel

            If vZdrojKontakt.TypCisla IsNot Nothing Then vCielKontakt.TypCisla = pCiel.Uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse($"{NameOf(tTypCisla.TypID)} = ?", vZdrojKontakt.TypCisla.TypID))
            If vZdrojKontakt.Prevadzka IsNot Nothing Then vCielKontakt.Prevadzka = pCiel.Uow.FindObject(Of tPrevadzka)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(tPrevadzka.IdPrevadzky)} = ?", vZdrojKontakt.Prevadzka.IdPrevadzky))
        Next
    End Sub

    ''' <summary>
    ''' Uses the same comparison as ImportOrganizaciaKontaktyExistuje, run over the person's contact
    ''' list.
    ''' </summary>
    Private Function ImportOsobaKontaktyExistuje(ByVal pKontakt As tKomunikacneCislo, ByVal pCielOsoba As tOsoba) As Boolean
        Dim vZaznamExistuje As Boolean
        Dim pCielKontakt As tKomunikacneCislo
        Dim vCielHodnota As String
        Dim vZdrojHodnota As String

        For Each pCielKontakt In pCielOsoba.KomunikacnyZoznam
            vCielHodnota = If(pCielKontakt.Cislo, String.Empty).ToLower.Trim.Replace(" ", "")
            vZdrojHodnota = If(pKontakt.Cislo, String.Empty).ToLower.Trim.Replace(" ", "")

            If vCielHodnota = vZdrojHodnota Or pKontakt.Oid = pCielKontakt.Oid Then
                vZaznamExistuje = True
                Exit For
            End If
        Next

        Return vZaznamExistuje
    End Function

    ''' <summary>
    ''' Copies every source attachment of the person with its Oid, with no existence check.
    ''' </summary>
    Private Sub ImportOsobaPrilohy(ByVal pZdroj As tOsoba, ByVal pCiel As tOsoba)
        Dim vCielPriloha As tPriloha

        For Each vZdrojPriloha As tPriloha In pZdroj.Prilohy
            vCielPriloha = New tPriloha(pCiel.Uow)
            vCielPriloha.ImportPropertyFrom(vZdrojPriloha, False)
            vCielPriloha.Oid = vZdrojPriloha.Oid
            vCielPriloha.Osoba = pCiel
        Next
    End Sub


    '===================
    'IMPORT: ULOHY
    '===================

    Private Sub ImportUloha(ByVal pZdroj As tUloha, ByVal pCiel As tUloha)
        ' Only new tasks reach this handler because the task pass disallows updates. Tag1 WS-N
        ' selects them for DruheKoloUlohy.
        pCiel.Tag1 = "WS-N"

        'HINT: organizacia
        If pZdroj.Organizacia IsNot Nothing Then
            ' The organization is resolved by ICO first and then by Nazov among organizations with
            ' no ICO, as in ImportOsoba.
            pCiel.Organizacia = Nothing

            'CASE: tolerovanie servisnych sprav
            If pZdroj.Organizacia.ICO.IsNotEmpty Then pCiel.Organizacia = pCiel.Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", pZdroj.Organizacia.ICO))
            If pCiel.Organizacia Is Nothing Then pCiel.Organizacia = pCiel.Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"({NameOf(tOrganizacia.Nazov)} = ?) And (IsNullOrEmpty({NameOf(tOrganizacia.ICO)}))", pZdroj.Organizacia.Nazov))
        End If

        ' Users are matched by LoginMeno; an unknown login leaves the link Nothing.
        If pZdroj.Zadal IsNot Nothing Then pCiel.Zadal = pCiel.Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatelBase.LoginMeno)} = ?", pZdroj.Zadal.LoginMeno))
        If pZdroj.Zodpovedny IsNot Nothing Then pCiel.Zodpovedny = pCiel.Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatelBase.LoginMeno)} = ?", pZdroj.Zodpovedny.LoginMeno))
        If pZdroj.Vykonal IsNot Nothing Then pCiel.Vykonal = pCiel.Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatelBase.LoginMeno)} = ?", pZdroj.Vykonal.LoginMeno))
        If pZdroj.Aktivita IsNot Nothing Then pCiel.Aktivita = pCiel.Uow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse($"{NameOf(tTypAktivity.Nazov)} = ?", pZdroj.Aktivita.Nazov))
        Me.ImportUlohaPrilohy(pZdroj, pCiel)
    End Sub

    ''' <summary>
    ''' Copies every source attachment of the task with its Oid and assigns it to the target task.
    ''' </summary>
    Private Sub ImportUlohaPrilohy(ByVal pZdroj As tUloha, ByVal pCiel As tUloha)
        Dim vCielPriloha As tPriloha

        For Each vZdrojPriloha As tPriloha In pZdroj.Prilohy
            vCielPriloha = New tPriloha(pCiel.Uow)
            vCielPriloha.ImportPropertyFrom(vZdrojPriloha, False)
            vCielPriloha.Oid = vZdrojPriloha.Oid
            vCielPriloha.Uloha = pCiel
        Next
    End Sub


    '===================
    'IMPORT: PRIPADY
    '===================

    Private Sub ImportPripad(ByVal pZdroj As tPripad, ByVal pCiel As tPripad)
        ' Only new cases reach this handler because the case pass disallows updates. Tag1 WS-N
        ' selects them for DruheKoloPripady.
        pCiel.Tag1 = "WS-N"

        'HINT: organizacia
        If pZdroj.Organizacia IsNot Nothing Then
            ' The organization is resolved by ICO first and then by Nazov among organizations with
            ' no ICO, as for persons and tasks.
            pCiel.Organizacia = Nothing

            'CASE: tolerovanie servisnych sprav
            If pZdroj.Organizacia.ICO.IsNotEmpty Then pCiel.Organizacia = pCiel.Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", pZdroj.Organizacia.ICO))
            If pCiel.Organizacia Is Nothing Then pCiel.Organizacia = pCiel.Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"({NameOf(tOrganizacia.Nazov)} = ?) And (IsNullOrEmpty({NameOf(tOrganizacia.ICO)}))", pZdroj.Organizacia.Nazov))
        End If

        If pZdroj.Stav IsNot Nothing Then pCiel.Stav = pCiel.Uow.FindObject(Of tStavPripadu)(CriteriaOperator.Parse($"{NameOf(tStavPripadu.Stav)} = ?", pZdroj.Stav.Stav))
        If pZdroj.Kategoria IsNot Nothing Then pCiel.Kategoria = pCiel.Uow.FindObject(Of tKategoriaPripadu)(CriteriaOperator.Parse($"{NameOf(tKategoriaPripadu.Nazov)} = ?", pZdroj.Kategoria.Nazov))
        ' The subcategory is looked up by Nazov alone, independent of the category chosen above.
        If pZdroj.PodKategoria IsNot Nothing Then pCiel.PodKategoria = pCiel.Uow.FindObject(Of tPodKategoriaPripadu)(CriteriaOperator.Parse($"{NameOf(tPodKategoriaPripadu.Nazov)} = ?", pZdroj.PodKategoria.Nazov))
        If pZdroj.Vytvoril IsNot Nothing Then pCiel.Vytvoril = pCiel.Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatelBase.LoginMeno)} = ?", pZdroj.Vytvoril.LoginMeno))
        If pZdroj.Zodpovedny IsNot Nothing Then pCiel.Zodpovedny = pCiel.Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse($"{NameOf(tUzivatelBase.LoginMeno)} = ?", pZdroj.Zodpovedny.LoginMeno))
        Me.ImportPripadPrilohy(pZdroj, pCiel)
    End Sub

    ''' <summary>
    ''' Runs only for new categories because the category pass disallows updates. Each source
    ''' subcategory is copied with its Oid and attached to the new category.
    ''' </summary>
    Private Sub ImportKategoriaPripadu(ByVal pZdroj As tKategoriaPripadu, ByVal pCiel As tKategoriaPripadu)
        Dim vNovyObjekt As tPodKategoriaPripadu

        For Each vZdrojObjekt As tPodKategoriaPripadu In pZdroj.PodKategoria
            vNovyObjekt = New tPodKategoriaPripadu(pCiel.Uow)
            vNovyObjekt.ImportPropertyFrom(vZdrojObjekt, False)
            vNovyObjekt.Oid = vZdrojObjekt.Oid
            vNovyObjekt.Kategoria = pCiel
        Next
    End Sub

    ''' <summary>
    ''' Copies every source attachment of the case with its Oid and assigns it to the target case.
    ''' </summary>
    Private Sub ImportPripadPrilohy(ByVal pZdroj As tPripad, ByVal pCiel As tPripad)
        Dim vCielObjekt As tPriloha

        For Each vZdrojObjekt As tPriloha In pZdroj.Prilohy
            vCielObjekt = New tPriloha(pCiel.Uow)
            vCielObjekt.ImportPropertyFrom(vZdrojObjekt, False)
            vCielObjekt.Oid = vZdrojObjekt.Oid
            vCielObjekt.Pripad = pCiel
        Next
    End Sub

End Class

End Namespace
