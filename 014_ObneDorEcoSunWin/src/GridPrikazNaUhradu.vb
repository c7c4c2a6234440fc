' Builds a list of open saldo records that are candidates for a payment order (or a direct-debit
' order when InkasnyPrikaz is set), and turns the rows the user marks into payment-order headers
' with items. The constructor creates UnitOfWorkNaUhr for the grid rows and generated orders. It
' also loads or creates the current user's parameter record in a second unit of work. Load fills
' the grid through PripravPrikNaUhrZoznamy, which calls VyrobZoznamFilter: saldo columns are read
' through an XPView on the calling panel's session and filtered in memory against lightweight
' document info, and the surviving tSaldo objects are loaded to make one temporary row each. The
' generate button writes the marked rows into one header, commits, opens each header in an edit
' dialog and queues a rebuild. Closing commits the parameter unit of work and refreshes the
' calling panel.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering

Public Class GridPrikazNaUhradu
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Grid rows. PripravPrikNaUhrZoznamy disposes this collection and replaces it on every
    ''' rebuild, so any reference held elsewhere is stale after a rebuild.
    ''' </summary>
    Public XpcollrikNaUhr As XPCollectionSun(Of tSaldoPrikazNaUhrTemp)
    ''' <summary>
    ''' Owns the temporary rows, the reloaded tSaldo objects and the generated headers and items.
    ''' Only GenerujPrikazNaUhradu commits it.
    ''' </summary>
    Public UnitOfWorkNaUhr As UnitOfWorkEcoSun
    ''' <summary>
    ''' The calling grid panel. VyrobZoznamFilter queries saldo through its Uow. When it is a
    ''' uPanelGridSaldo, its criteria and active grid filter narrow the list. It is refreshed when
    ''' this form closes.
    ''' </summary>
    Dim uPanel As uPanelGrid
    Dim pomMainCollection As XPCollectionSun
    ''' <summary>
    ''' Set only at the end of Load, so VygenerujGrid cannot queue a rebuild before the first fill
    ''' has run.
    ''' </summary>
    Dim UzNastartoval As Boolean = False
    ''' <summary>
    ''' The current user's parameter record, loaded or created in Inicializacia inside
    ''' HlavnyUnitOfWork. The FormClosing commit saves it.
    ''' </summary>
    Private ltSaldoParamPrikazNaUhr As tSaldoParamPrikazNaUhr
    Dim HlavnyUnitOfWork As UnitOfWorkEcoSun
	''' <summary>
	''' Switches the form to direct-debit mode. It changes the caption, requires a mandate number on
	''' the organization, negates the prepared amounts and flags the generated header.
	''' </summary>
	Dim InkasnyPrikaz As Boolean

	''' <summary>
	''' The panel flags are set again here after Inicializacia. The generate button ends up disabled
	''' until a marking raises HodnotaPU above zero in the OznacilX handler.
	''' </summary>
	Private Sub GridPrikazNaUhradu_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

		UPanelPrikNaUhradu.ZakazEdit = True
		UPanelPrikNaUhradu.NechcemNovyDvojklik = True
		UPanelPrikNaUhradu.NieBaseGridDvojklik = True

        PripravPrikNaUhrZoznamy()
        ' Inicializacia enabled the button, so this line decides the state after loading:
        ' disabled.
        BSimpleButtonGeneruj.Enabled = False
        UPanelPrikNaUhradu.GridControl.Select()
        UzNastartoval = True
        If InkasnyPrikaz Then
			Me.Text = "Príprava inkasných príkazov"
		End If
    End Sub
	''' <summary>
	''' InkasnyPrikaz is assigned after Inicializacia, which does not read it, but before Load,
	''' whose first fill depends on it.
	''' </summary>
	Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUPanelGrid As uPanelGrid, Optional pInkasnyPrikaz As Boolean = False)
		MyBase.New(lAplikaciaWin)
		InitializeComponent()

        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        uPanel = lUPanelGrid
        Inicializacia()
		InkasnyPrikaz = pInkasnyPrikaz

	End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnPrepocitaj_Click(sender As Object, e As EventArgs)
        PripravPrikNaUhrZoznamy()
    End Sub


    ''' <summary>
    ''' Sets up two units of work: UnitOfWorkNaUhr for grid rows and generated orders, and
    ''' HlavnyUnitOfWork only for the parameter record. The panel and UnitOfWorkNaUhr share one
    ''' PocitaciObjekt instance.
    ''' </summary>
    Private Sub Inicializacia()
        UnitOfWorkNaUhr = New UnitOfWorkEcoSun(Me.AplikaciaData)


        UPanelPrikNaUhradu.lPocitaciObjekt = New PocitaciObjekt
        UnitOfWorkNaUhr.PomocnyObjekt = UPanelPrikNaUhradu.lPocitaciObjekt

        XpcollrikNaUhr = New XPCollectionSun(Of tSaldoPrikazNaUhrTemp)(UnitOfWorkNaUhr, False)

        HlavnyUnitOfWork = New UnitOfWorkEcoSun(Me.AplikaciaWin.AplikaciaData)
        ' Selects parameter records by the current user's Oid. The empty sort array gives no
        ' ordering, so if several exist, index 0 is whichever the query returns first.
        Dim lCriteria = CriteriaOperator.Parse("Uzivatel= ?", Me.AplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid)
        pomMainCollection = New XPCollectionSun(HlavnyUnitOfWork, GetType(tSaldoParamPrikazNaUhr), lCriteria, New SortProperty(-1) {})
        ' With no record yet, a new one gets default values and is committed right away, so the
        ' next opening finds it instead of creating another.
        If pomMainCollection.Count = 0 Then
            ltSaldoParamPrikazNaUhr = New tSaldoParamPrikazNaUhr(HlavnyUnitOfWork)
            ltSaldoParamPrikazNaUhr.Uzivatel = Me.AplikaciaWin.AplikaciaData.AktualnyUzivatelFromUnit(HlavnyUnitOfWork)
            ltSaldoParamPrikazNaUhr.DoplnPrednastaveneHodnoty()
            pomMainCollection.Add(ltSaldoParamPrikazNaUhr)

            HlavnyUnitOfWork.CommitChanges()
        Else
            ltSaldoParamPrikazNaUhr = pomMainCollection(0)
        End If

        BSimpleButtonGeneruj.Enabled = True
        UPanelPrikNaUhradu.ZakazEdit = True
        UPanelPrikNaUhradu.NechcemNovyDvojklik = True
        UPanelPrikNaUhradu.NieBaseGridDvojklik = True
        JeGridPanel = True
        ' Binds the panel to the initial empty collection. PripravPrikNaUhrZoznamy later swaps the
        ' data source for a filled one.
        UPanelPrikNaUhradu.InitAsParent(XpcollrikNaUhr, Nothing, Me.AplikaciaWin, False, False, Nothing)


        UPanelPrikNaUhradu.InitPoslaneColumns()

    End Sub

    ''' <summary>
    ''' The grid is locked during the rebuild. EndUpdate and the end of the wait indicator run in
    ''' Finally, so both are released even if the query throws.
    ''' </summary>
    Private Sub PripravPrikNaUhrZoznamy()
        Info.Cakaj(True, "Pripravujem zoznam príkazov na úhradu")
        UPanelPrikNaUhradu.GridControl.BeginUpdate()
        Try
            ' The old collection is disposed and both data sources are cleared before the new
            ' collection is created, so the grid is never bound to a disposed collection.
            If Not XpcollrikNaUhr Is Nothing Then
                XpcollrikNaUhr.Dispose()
                XpcollrikNaUhr = Nothing
            End If
            UPanelPrikNaUhradu.DataSource = Nothing
            UPanelPrikNaUhradu.GridControl.DataSource = Nothing
            XpcollrikNaUhr = New XPCollectionSun(Of tSaldoPrikazNaUhrTemp)(UnitOfWorkNaUhr, False)

            ' The new collection is filled completely before it is bound, so the grid receives all
            ' rows at once when updates resume.
            VyrobZoznamFilter()
            UPanelPrikNaUhradu.DataSource = XpcollrikNaUhr
            UPanelPrikNaUhradu.GridControl.DataSource = XpcollrikNaUhr
            ' Re-raises the value-changed handling of the panel's VyberTypZavazku editor so its
            ' current choice is applied to the freshly bound rows.
            UPanelPrikNaUhradu.VyberTypZavazku.PerformEditValueChanged()

        Finally
            UPanelPrikNaUhradu.GridControl.EndUpdate()
            Info.Cakaj(False, "Pracujem")
        End Try

    End Sub


    ''' <summary>
    ''' Works in stages: a database filter, then an in-memory amount check, then checks against
    ''' document info, and finally loading the full tSaldo objects. Each stage exits early when
    ''' nothing passes, which leaves the new collection empty.
    ''' </summary>
    Private Sub VyrobZoznamFilter()
        Dim XpView1 = New XPView(uPanel.Uow, GetType(tSaldo))
        Dim lCriteria As CriteriaOperator = Nothing
        ' Only these twelve scalar columns are fetched, so no persistent saldo objects are built
        ' at this stage.
        XpView1.Properties.AddRange(New ViewProperty() {New ViewProperty("Oid", SortDirection.None, "[Oid]", True, True), New ViewProperty("Predpis", SortDirection.None, "[Predpis]", True, True), New ViewProperty("Poslane", SortDirection.None, "[Poslane]", True, True), New ViewProperty("UhradaBankou", SortDirection.None, "[UhradaBankou]", True, True), New ViewProperty("Uhrada", SortDirection.None, "[Uhrada]", True, True), New ViewProperty("TypPlatby", SortDirection.None, "[TypPlatby]", True, True), New ViewProperty("PredpisSkonto", SortDirection.None, "[PredpisSkonto]", True, True), New ViewProperty("OidZdroj", SortDirection.None, "[OidZdroj]", True, True), New ViewProperty("Tabulka", SortDirection.None, "[Tabulka]", True, True), New ViewProperty("Typ", SortDirection.None, "[Typ]", True, True), New ViewProperty("Rozdiel", SortDirection.None, "[Rozdiel]", True, True), New ViewProperty("Dobropis", SortDirection.None, "[Dobropis]", True, True)})

        ' Both parts require a nonzero Rozdiel and either Predpis different from Uhrada or
        ' Dobropis set. They differ only in TypPlatby, -1 or 1, so the Or excludes every other
        ' TypPlatby value.
        Dim condition1Part1 = CriteriaOperator.Parse(String.Format("({0} = ?) AND ", "TypPlatby") &
                               String.Format("(({0} <> {1}) OR ", "Predpis", "Uhrada") &
                               String.Format(" ({0} = ?)) AND ", "Dobropis") &
                               String.Format("({0} <> 0)", "Rozdiel"), CType(-1, eTypPlatbySaldo), True)

        Dim condition1Part2 = CriteriaOperator.Parse(String.Format("({0} = ?) AND ", "TypPlatby") &
                               String.Format("(({0} <> {1}) OR ", "Predpis", "Uhrada") &
                               String.Format(" ({0} = ?)) AND ", "Dobropis") &
                               String.Format("({0} <> 0)", "Rozdiel"), CType(1, eTypPlatbySaldo), True)

        ' Create condition1Parts using OrOperator
        lCriteria = CriteriaOperator.Or(condition1Part1, condition1Part2)

        ' Exclude organizations configured to not appear in payment orders
        Dim orgNoPayOrderPath As String = String.Format("{0}.{1}", "Organizacia", "NedavatDoPrikazu")
        ' The saldo's own NedavatDoPrikazu must be False. The organization's flag must be null or
        ' False, and isnull also admits a saldo with no organization.
        Dim noPayOrderFilter As CriteriaOperator = CriteriaOperator.Parse(String.Format(
            "{0} = False And (isnull({1}) Or {2} = False)",
            "NedavatDoPrikazu", orgNoPayOrderPath, orgNoPayOrderPath))
        lCriteria = CriteriaOperator.And(lCriteria, noPayOrderFilter)

        ' Only a uPanelGridSaldo caller contributes its criteria and the user's active grid
        ' filter, so the list matches what that panel shows.
        If TypeOf Me.uPanel Is uPanelGridSaldo Then
            lCriteria = lCriteria And uPanel.Criteria And uPanel.GridView.ActiveFilterCriteria
        End If

        ' Exclude Paragon documents in agenda -6
        Dim lCriteriaParagon As CriteriaOperator = Nothing
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.GarneLin Then
            ' Because Not wraps the whole And, rows in agenda -6 without "Paragon" in Tabulka, and
            ' Paragon rows in other agendas, are still kept.
            lCriteriaParagon = New NotOperator(CriteriaOperator.And(
                New BinaryOperator("Agenda", -6, BinaryOperatorType.Equal),
                New FunctionOperator(FunctionOperatorType.Contains, New OperandProperty("Tabulka"), New OperandValue("Paragon"))
            ))
        End If
        ' An And with a Nothing operand leaves the other operand unchanged, so without GarneLin no
        ' Paragon filter is added.
        XpView1.Criteria = lCriteria And lCriteriaParagon

        ' Direct-debit mode keeps only saldo whose organization has a CisloMandatu.
        If InkasnyPrikaz Then
            Dim lCriteriaMandat As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}.{1} Is Not Null", "Organizacia", "CisloMandatu"))
            XpView1.Criteria = XpView1.Criteria And lCriteriaMandat
        End If

        ' ===== OPTIMALIZÁCIA: Najprv načítaj len Saldo položky, ktoré vyhovujú baseCriteria =====
        ' Krok 0: Načítaj všetky saldá, ktoré vyhovujú baseCriteria do pomocnej štruktúry
        Dim saldoDataList As New List(Of SaldoDataRecord)

        ' The numeric columns are converted without a null check, so they are expected to hold
        ' values. OidZdroj, Tabulka and Dobropis get Guid.Empty, an empty string and False when
        ' missing.
        For Each r As ViewRecord In XpView1
            Dim saldoData As New SaldoDataRecord()
            saldoData.Oid = CType(r("Oid"), Guid)
            saldoData.Predpis = CDec(r("Predpis"))
            saldoData.Poslane = CDec(r("Poslane"))
            saldoData.UhradaBankou = CDec(r("UhradaBankou"))
            saldoData.Uhrada = CDec(r("Uhrada"))
            saldoData.TypPlatby = CType(r("TypPlatby"), eTypPlatbySaldo)
            saldoData.PredpisSkonto = CDec(r("PredpisSkonto"))
            saldoData.OidZdroj = If(r("OidZdroj") Is Nothing OrElse IsDBNull(r("OidZdroj")), Guid.Empty, CType(r("OidZdroj"), Guid))
            saldoData.Tabulka = If(r("Tabulka") IsNot Nothing, CStr(r("Tabulka")), String.Empty)
            saldoData.Typ = CType(r("Typ"), eTypNorritec)
            saldoData.Rozdiel = CDec(r("Rozdiel"))
            saldoData.Dobropis = If(r("Dobropis") IsNot Nothing, CBool(r("Dobropis")), False)

            saldoDataList.Add(saldoData)
        Next

        If saldoDataList.Count = 0 Then Exit Sub

        ' Krok 1: Pre-kalkulácia na collection - filter hlavnú podmienku (suma > 0), nasledne zozbieraj doklady do hashsetu
        Dim saldoOidsWithPositiveSumaMozne As New List(Of Guid)
        Dim dokladOidsNeedingPrefetch As New HashSet(Of Guid)

        For Each saldoData In saldoDataList
            ' Vypočítaj sumaMozne z primitívnych hodnôt
            ' Použi funkciu z tSaldoPrikazNaUhrTemp namiesto tSaldo
            Dim platbaKde As Decimal = tSaldoPrikazNaUhrTemp.DajSumaMozne(saldoData.TypPlatby, saldoData.Predpis, saldoData.Uhrada, saldoData.Poslane)
            Dim lPlatbaKde As Decimal = Math.Abs(platbaKde)

            ' Pridaj do zoznamu len ak prejde základnú podmienku
            If lPlatbaKde >= 0.01 Or saldoData.Poslane > 0 Then
                saldoOidsWithPositiveSumaMozne.Add(saldoData.Oid)

                ' Len doklady zo saldoOidsWithPositiveSumaMozne idú do hashsetu
                If saldoData.OidZdroj <> Guid.Empty Then
                    dokladOidsNeedingPrefetch.Add(saldoData.OidZdroj)
                End If
            End If
        Next

        If saldoOidsWithPositiveSumaMozne.Count = 0 Then Exit Sub

        ' Krok 1b: Načítaj len DokladInfo pre obmedzený hashset (namiesto celých dokladov)
        Dim dokladInfoCache As Dictionary(Of Guid, DokladInfo) = NacitajDokladInfo(dokladOidsNeedingPrefetch)

        ' Krok 2: Prejdi iba cez saldoOidsWithPositiveSumaMozne a podrobne skontroluj každý záznam
        Dim saldoZoznamPrikNaUhr As New List(Of Guid)
        Dim saldoDataDict As New Dictionary(Of Guid, SaldoDataRecord)

        For Each saldoData In saldoDataList
            ' Preskoč saldá, ktoré neprešli základnou pre-kalkuláciou
            If Not saldoOidsWithPositiveSumaMozne.Contains(saldoData.Oid) Then
                Continue For
            End If

            ' Preskoč podľa forma uhrady a typu pohybu - použij primitívne dáta
            If saldoData.OidZdroj <> Guid.Empty Then
                ' A source Oid missing from the cache leaves the record in the list with no
                ' payment-form or movement-type check.
                If dokladInfoCache.ContainsKey(saldoData.OidZdroj) Then
                    Dim dokladInfo As DokladInfo = dokladInfoCache(saldoData.OidZdroj)
                    ' Preskoc ak je platba v hotovosti a nastavenie je zaskrtnuté (HotovostVpp)
                    If (dokladInfo.FormaUhrady = eFormaUhrady.HOT) OrElse
                       (dokladInfo.FormaUhrady = eFormaUhrady.HOT) Then
                        ' Cash documents are dropped only while the HotovostVpp setting is on.
                        ' Otherwise they stay in the list.
                        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.HotovostVpp = True Then
                            Continue For
                        End If
                    End If

                    ' Preskochime pokladničnu zálohu ak je nastavené vytváranie pokladničnej zálohy z VO
                    Dim lTypPohybuKod = dokladInfo.TypPohybuKod
                    ' TypPohybuKod is 0 when the document has no type or movement type, so such
                    ' documents are not dropped here.
                    If lTypPohybuKod = 102 OrElse lTypPohybuKod = 202 Then
                        Continue For
                    End If
                End If
            End If

            ' Saldo prejde všetkými filtrami - pridaj ho
            saldoZoznamPrikNaUhr.Add(saldoData.Oid)
            ' Entries are keyed by saldo Oid. NaplnPrikazyNaUhradu walks this dictionary to create
            ' the rows.
            saldoDataDict.Add(saldoData.Oid, saldoData)
        Next

        If saldoZoznamPrikNaUhr.Count = 0 Then Exit Sub

        ' Načítaj full tSaldo záznamy pre saldoZoznamPrikNaUhr a naplň temp-y
        Dim inOperator As New InOperator("Oid", saldoZoznamPrikNaUhr)
        ' One query loads every surviving saldo as a full object into UnitOfWorkNaUhr. A
        ' TopReturnedObjects of 0 places no limit on the count.
        Dim xpcoll = New XPCollection(Of tSaldo)(UnitOfWorkNaUhr, inOperator)
        xpcoll.TopReturnedObjects = 0
        Dim saldoDict As New Dictionary(Of Guid, tSaldo)
        For Each ltSaldo As tSaldo In xpcoll
            saldoDict.Add(ltSaldo.Oid, ltSaldo)
        Next

        ' Naplň temp-y na prikazNaUhr z pomocnych štruktúr
        NaplnPrikazyNaUhradu(saldoDataDict, saldoDict, dokladInfoCache)
    End Sub

    ''' <summary>
    ''' A value copy of the four document fields read by NacitajDokladInfo. Null columns become 0 or
    ''' the enum value 0.
    ''' </summary>
    Private Structure DokladInfo
        Public Oid As Guid
        Public FormaUhrady As Data.eFormaUhrady
        Public TypPohybuKod As Integer
        Public Schvalenie As Data.eWfsStavZaznamu
    End Structure

    ''' <summary>
    ''' A value copy of one saldo view row, so the filtering passes work on plain values instead of
    ''' persistent objects.
    ''' </summary>
    Private Structure SaldoDataRecord
        Public Oid As Guid
        Public Predpis As Decimal
        Public Poslane As Decimal
        Public UhradaBankou As Decimal
        Public Uhrada As Decimal
        Public TypPlatby As eTypPlatbySaldo
        Public PredpisSkonto As Decimal
        Public OidZdroj As Guid
        Public Tabulka As String
        Public Typ As eTypNorritec
        Public Rozdiel As Decimal
        Public Dobropis As Boolean
    End Structure

    ''' <summary>
    ''' Runs one XPView per document type, each restricted to the whole Oid set. The first record
    ''' seen for an Oid wins. A type whose query throws contributes nothing. An empty set returns an
    ''' empty dictionary without querying.
    ''' </summary>
    Private Function NacitajDokladInfo(dokladOids As HashSet(Of Guid)) As Dictionary(Of Guid, DokladInfo)
        ' Načítaj len potrebné info o dokladoch - Oid, FormaUhrady, TypPohybKod
        ' Bez načítania celých DB objektov - rýchlejšie a menej náročné na pamäť

        Dim result As New Dictionary(Of Guid, DokladInfo)

        If dokladOids.Count = 0 Then Return result

        ' Typy dokladov, ktoré môžu byť v OidZdroj
        Dim dokladTypes() As Type = {
            GetType(tDokladVE),
            GetType(tDokladPE),
            GetType(tDokladODPFV),
            GetType(tDokladOVPFD)
        }

        For Each dokladType As Type In dokladTypes
            Try
                ' Vytvorenie XPView pre daný typ dokladu - len potrebné polia
                Dim dokladView As New XPView(UnitOfWorkNaUhr, dokladType)

                ' Pridaj len potrebné properties
                dokladView.Properties.AddRange(New ViewProperty() {
                    New ViewProperty("Oid", SortDirection.None, "[Oid]", True, True),
                    New ViewProperty("FormaUhrady", SortDirection.None, "[FormaUhrady]", True, True),
                    New ViewProperty("TypPohybuKod", SortDirection.None, "[Typ].[TypPohybu].[Kod]", False, True),
                    New ViewProperty("Schvalenie", SortDirection.None, "[Schvalenie]", False, True)
                })

                dokladView.Criteria = New InOperator("Oid", dokladOids.ToList)

                For Each r As ViewRecord In dokladView
                    Dim docInfo As New DokladInfo With {
                        .Oid = CType(r("Oid"), Guid),
                        .FormaUhrady = CType(If(r("FormaUhrady") IsNot Nothing, CInt(r("FormaUhrady")), 0), eFormaUhrady),
                        .TypPohybuKod = If(r("TypPohybuKod") IsNot Nothing AndAlso Not IsDBNull(r("TypPohybuKod")), CInt(r("TypPohybuKod")), 0),
                        .Schvalenie = CType(If(r("Schvalenie") IsNot Nothing, CInt(r("Schvalenie")), 0), eWfsStavZaznamu)
                    }

                    If Not result.ContainsKey(docInfo.Oid) Then
                        result.Add(docInfo.Oid, docInfo)
                    End If
                Next
            Catch ex As Exception
                ' Ignore errors from individual document types
            End Try
        Next

        Return result
    End Function


    ''' <summary>
    ''' Creates one temporary row per record whose tSaldo was loaded. Property-modification tracking
    ''' is off while rows are created and is restored in Finally even if creation throws.
    ''' </summary>
    Private Sub NaplnPrikazyNaUhradu(saldoDataDict As Dictionary(Of Guid, SaldoDataRecord), saldoDict As Dictionary(Of Guid, tSaldo), dokladInfo As Dictionary(Of Guid, DokladInfo))
        ' Naplnenie prikazov na uhradu z primitívnych štruktúr a saldoDict

        ' Vypni tracking na session level na maximálne urýchlenie
        Dim originalTracking As Boolean = UnitOfWorkNaUhr.TrackPropertiesModifications
        UnitOfWorkNaUhr.TrackPropertiesModifications = False

        Try
            For Each kvp In saldoDataDict
                Dim saldoData As SaldoDataRecord = kvp.Value
                Dim lSaldo As tSaldo = Nothing
                ' A record whose full tSaldo did not come back from the load gets no row.
                If Not saldoDict.TryGetValue(saldoData.Oid, lSaldo) Then Continue For

                ' Vypočítaj sumaMozne z primitívnych hodnôt
                ' Použi funkciu z tSaldoPrikazNaUhrTemp namiesto tSaldo
                Dim platbaKde As Decimal = tSaldoPrikazNaUhrTemp.DajSumaMozne(saldoData.TypPlatby, saldoData.Predpis, saldoData.Uhrada, saldoData.Poslane)
                ' The same calculation as above with PredpisSkonto in place of Predpis. It is done
                ' only for a positive PredpisSkonto; otherwise the value is 0.
                Dim lPlatbaKde As Decimal = If(saldoData.PredpisSkonto > 0, tSaldoPrikazNaUhrTemp.DajSumaMozne(saldoData.TypPlatby, saldoData.PredpisSkonto, saldoData.Uhrada, saldoData.Poslane), 0)

                Dim lprikNaUhr As New tSaldoPrikazNaUhrTemp(UnitOfWorkNaUhr)
                lprikNaUhr.Oid = Guid.NewGuid
                lprikNaUhr.Saldo = lSaldo

                'oprava chybného prepísania hodnoty do trebaPoslat pri neg sume
                Dim lDoUhradyPohlad As Decimal = saldoData.Predpis - saldoData.Uhrada
                Dim lTrebaPoslat As Decimal = platbaKde
                ' When the saldo is already overpaid (Predpis below Uhrada), no amount after the
                ' skonto is offered.
                Dim lTrebaPoslatPoSkonte As Decimal = If(saldoData.Predpis - saldoData.Uhrada < 0, 0, lPlatbaKde)

                ' Sign rules: for Typ -1 or -2, an overpaid saldo gets a negative amount;
                ' otherwise the sign from DajSumaMozne is kept. For Typ 1 or 2, an overpaid saldo
                ' becomes positive and an underpaid one negative, as does its skonto amount. Other
                ' Typ values, or Predpis equal to Uhrada, keep DajSumaMozne unchanged.
                If saldoData.Typ = CType(-1, eTypNorritec) Or saldoData.Typ = CType(-2, eTypNorritec) Then
                    If lDoUhradyPohlad < 0 Then
                        lTrebaPoslat = -Math.Abs(platbaKde)
                    End If
                ElseIf lDoUhradyPohlad < 0 AndAlso (saldoData.Typ = CType(1, eTypNorritec) Or saldoData.Typ = CType(2, eTypNorritec)) Then
                    lTrebaPoslat = Math.Abs(lTrebaPoslat)
                ElseIf lDoUhradyPohlad > 0 AndAlso (saldoData.Typ = CType(1, eTypNorritec) Or saldoData.Typ = CType(2, eTypNorritec)) Then
                    ' Example: Typ 1, Predpis 100, Uhrada 30 and DajSumaMozne returning 70 give a
                    ' difference of 70 > 0, so TrebaPoslat is -70.
                    lTrebaPoslat = Math.Abs(lTrebaPoslat) * -1
                    lTrebaPoslatPoSkonte = Math.Abs(lTrebaPoslatPoSkonte) * -1
                End If

                ' GenerujPrikazNaUhradu copies Poslat into the item amount, so an item carries
                ' whatever Poslat holds at generation time. Every row starts at 0.
                lprikNaUhr.Poslat = 0
                lprikNaUhr.TrebaPoslat = lTrebaPoslat
                lprikNaUhr.TrebaUhraditPoSkonte = lTrebaPoslatPoSkonte
                ' The negation comes after the sign rules. In the example above, -70 becomes 70
                ' for a direct-debit order.
                If InkasnyPrikaz Then
					lprikNaUhr.TrebaPoslat *= -1
					lprikNaUhr.TrebaUhraditPoSkonte *= -1
				End If
                NastavPriznakySchvalenia(lprikNaUhr, saldoData.OidZdroj, dokladInfo)
                XpcollrikNaUhr.Add(lprikNaUhr)
            Next
        Finally
            ' Obnov tracking flag
            UnitOfWorkNaUhr.TrackPropertiesModifications = originalTracking
        End Try
    End Sub

    ''' <summary>
    ''' Acts only under the Kaktus setting and only for a cached source document. It sets
    ''' SchvalenaFD to True for an approved document and never sets it to False, so other rows keep
    ''' their default.
    ''' </summary>
    Private Sub NastavPriznakySchvalenia(lprikNaUhr As tSaldoPrikazNaUhrTemp, oidZdroj As Guid, dokladInfo As Dictionary(Of Guid, DokladInfo))
        ' Nastavenie SchvalenaFD z cache dokladInfo (namiesto DB hydratácie)
        If Not CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Kaktus Then Exit Sub
        If oidZdroj = Guid.Empty OrElse Not dokladInfo.ContainsKey(oidZdroj) Then Exit Sub

        If dokladInfo(oidZdroj).Schvalenie = eWfsStavZaznamu.Schválené Then
            lprikNaUhr.SchvalenaFD = True
        End If
    End Sub

    ''' <summary>
    ''' Loads full objects of the four document types into the cache, keyed by Oid, with the first
    ''' occurrence kept. For tDoklad it reads Typ.TypPohybu during the loop, so those references are
    ''' loaded here instead of on later access.
    ''' </summary>
    Private Sub NacitajDokladyDoCache(dokladOids As HashSet(Of Guid), cache As Dictionary(Of Guid, Object))
        ' Nahraj všetky doklady z OidZdroj do cache a pre tDoklady hneď inicializuj Typ a TypPohybu
        ' Zamedzí lazy-load pri prístupe k `.Typ` a `.TypPohybu`
        If dokladOids.Count = 0 Then Exit Sub

        ' Typy dokladov, ktoré môžu byť v OidZdroj
        Dim dokladTypes() As Type = {
            GetType(tDokladVE),
            GetType(tDokladPE),
            GetType(tDokladODPFV),
            GetType(tDokladOVPFD)
        }

        Dim dokladCriteria As New InOperator("Oid", dokladOids.ToList)

        ' Načítaj doklady pre každý typ dokladu
        For Each dokladType As Type In dokladTypes
            Try
                Dim collection = New XPCollection(UnitOfWorkNaUhr, dokladType, dokladCriteria)
                collection.TopReturnedObjects = 0
                For Each doc As XPObjectObneDor In collection
                    If Not cache.ContainsKey(doc.Oid) Then
                        cache.Add(doc.Oid, doc)

                        ' Ak je to tDoklad, hneď načítaj Typ.TypPohybu namiesto čakania na lazy load
                        If TypeOf doc Is tDoklad Then
                            Dim typedDoc = CType(doc, tDoklad)
                            If typedDoc.Typ IsNot Nothing Then
                                ' Reading the property is what triggers the load. The value itself
                                ' is discarded.
                                Dim typPohybuTyp = typedDoc.Typ.TypPohybu
                            End If
                        End If
                    End If
                Next
            Catch ex As Exception
                ' Ignore errors from individual document types
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Fills rows directly from a saldo view and full tSaldo objects. It reads the payment form and
    ''' movement type through lSaldo.Doklad and applies only the Typ -1 sign rule.
    ''' </summary>
    Private Sub naplnZViewu(XpView1 As XPView, saldoDict As Dictionary(Of Guid, tSaldo))
        Dim sumaMozne, sumaMozneSkont As Decimal

        ' Optimalizácia: vypni tracking na session level
        Dim originalTracking As Boolean = UnitOfWorkNaUhr.TrackPropertiesModifications
        UnitOfWorkNaUhr.TrackPropertiesModifications = False

        Try
            For Each r As ViewRecord In XpView1
            ' Vytiahni hodnoty priamo z ViewRecord
            Dim saldoOid As Guid = CType(r("Oid"), Guid)
            Dim predpis As Decimal = CDec(r("Predpis"))
            Dim poslane As Decimal = CDec(r("Poslane"))
            Dim uhradaBankou As Decimal = CDec(r("UhradaBankou"))
            Dim uhrada As Decimal = CDec(r("Uhrada"))
            Dim typPlatby As eTypPlatbySaldo = CType(r("TypPlatby"), eTypPlatbySaldo)
            Dim predpisSkonto As Decimal = CDec(r("PredpisSkonto"))

            ' Vypočítaj sumaMozne priamo z primitívnych hodnôt
            sumaMozne = tSaldoPrikazNaUhrTemp.DajSumaMozne(typPlatby, predpis, uhrada, poslane)
            sumaMozneSkont = If(predpisSkonto > 0, tSaldoPrikazNaUhrTemp.DajSumaMozne(typPlatby, predpisSkonto, uhrada, poslane), 0)

            ' The signed amount is compared here, unlike the Math.Abs check in VyrobZoznamFilter,
            ' so a negative amount with Poslane 0 gets no row.
            If Convert.ToDouble(sumaMozne) >= 0.01 Or poslane > 0 Then
                Dim lSaldo As tSaldo = Nothing
                If Not saldoDict.TryGetValue(saldoOid, lSaldo) Then Continue For

                Dim lDoklad = lSaldo.Doklad
                If Not lDoklad Is Nothing AndAlso (lDoklad.FormaUhrady = eFormaUhrady.HOT OrElse lDoklad.FormaUhrady = eFormaUhrady.HOT) AndAlso CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.HotovostVpp Then
                    Continue For
                End If

                Dim lprikNaUhr As New tSaldoPrikazNaUhrTemp(UnitOfWorkNaUhr)
                lprikNaUhr.Oid = Guid.NewGuid
                lprikNaUhr.Saldo = lSaldo

                Dim lDoUhradyPohlad As Decimal = predpis - uhrada
                Dim lTrebaPoslat As Decimal = sumaMozne

                ' Only Typ -1 is adjusted: when overpaid, the amount is forced negative. Every
                ' other Typ keeps the sign from DajSumaMozne.
                If lSaldo.Typ = CType(-1, eTypNorritec) Then
                    If lDoUhradyPohlad < 0 Then
                        lTrebaPoslat = -Math.Abs(sumaMozne)
                    End If
                End If

                lprikNaUhr.Poslat = 0
                lprikNaUhr.TrebaPoslat = lTrebaPoslat
                lprikNaUhr.TrebaUhraditPoSkonte = If(predpis - uhrada < 0, 0, sumaMozneSkont)
                NastavPriznakySchvalenia(lprikNaUhr)
                If Not lDoklad Is Nothing AndAlso Not lDoklad.Typ?.TypPohybu Is Nothing AndAlso (lDoklad.Typ.TypPohybu.Kod = 102 OrElse lDoklad.Typ.TypPohybu.Kod = 202) Then
                    Continue For 'preskocime pokladnicnu zalohu ak je nastavene vytvaranie pokl zalohy z VO
                End If
                XpcollrikNaUhr.Add(lprikNaUhr)
            End If
            Next
        Finally
            ' Obnov tracking flag
            UnitOfWorkNaUhr.TrackPropertiesModifications = originalTracking
        End Try
    End Sub

    ''' <summary>
    ''' Reads approval from the loaded document, and only under Kaktus. For a tDokladPE with linked
    ''' orders, SchvalenaOBJV ends True only if every linked order is approved; the loop stops at
    ''' the first unapproved one. Without orders, SchvalenaOBJV is left untouched.
    ''' </summary>
    Private Sub NastavPriznakySchvalenia(lprikNaUhr As tSaldoPrikazNaUhrTemp)
        ' Nastavenie SchvalenaFD a SchvalenaOBJV z tSaldo.Doklad
        If Not CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Kaktus Then Exit Sub
        If lprikNaUhr.Saldo Is Nothing OrElse lprikNaUhr.Saldo.Doklad Is Nothing Then Exit Sub

        ' Nastav SchvalenaFD z Doklad.Schvalenie
        Dim lDoklad = lprikNaUhr.Saldo.Doklad
        If lDoklad.StavSchvalenia = eWfsStavZaznamu.Schválené Then
            lprikNaUhr.SchvalenaFD = True
        End If

        ' Pre PE doklady skontroluj OBJV z Objednavky
        If TypeOf lDoklad Is tDokladPE Then
            Dim lDokladPE = CType(lDoklad, tDokladPE)

            If lDokladPE.Objednavky.Count > 0 Then
                lprikNaUhr.SchvalenaOBJV = True

                For Each polozkaOP As tDokladOPF2FS In lDokladPE.Objednavky
                    If Not (polozkaOP.Objednavka.StavSchvalenia = eWfsStavZaznamu.Schválené) Then
                        lprikNaUhr.SchvalenaOBJV = False
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the parameter record through HlavnyUnitOfWork, then lets the calling panel reload its
    ''' grid. The null-conditional call covers a form built without a panel.
    ''' </summary>
    Private Sub GridPrikazNaUhradu_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        HlavnyUnitOfWork.CommitChanges()
        uPanel?.RefreshGrid()
    End Sub

    ''' <summary>
    ''' After generation, the panel totals are reset to 0 and the OznacilX handler is called
    ''' directly, which shows the zeros and disables the button until the user marks rows again.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGeneruj.Click
        GenerujPrikazNaUhradu()
        UPanelPrikNaUhradu.HodnotaPU = 0
        UPanelPrikNaUhradu.PocPU = 0
        UPanelPrikNaUhradu_OznacilX()
    End Sub
    ''' <summary>
    ''' Only rows whose Z is True are used. The group key is always Guid.Empty, so all marked rows
    ''' go into a single header, and the first row decides the header's source account from the
    ''' saldo's own organization's main account.
    ''' </summary>
    Private Sub GenerujPrikazNaUhradu()

        Dim dicPrikazy As New Dictionary(Of Guid, tPrikazHlavicka)
        Dim lCriteria As CriteriaOperator = Nothing

        lCriteria = CriteriaOperator.Parse(String.Format("({0} = ?)", "Z"), True)
        XpcollrikNaUhr.Filter = lCriteria

        If XpcollrikNaUhr.Count > 0 Then

            Dim lHlavickaPrikazu As tPrikazHlavicka
            Dim lPolozkaPrikazu As tPrikazPolozka = Nothing
            Dim lSaldo As tSaldo = Nothing

            For Each lprikNaUhr As tSaldoPrikazNaUhrTemp In XpcollrikNaUhr
                ' The saldo is looked up again in UnitOfWorkNaUhr by Oid. A row whose saldo is not
                ' found adds no item.
                lSaldo = UnitOfWorkNaUhr.FindObject(GetType(tSaldo), CriteriaOperator.Parse("Oid = ?", lprikNaUhr.Saldo.Oid))

                If lSaldo Is Nothing Then Continue For

                Dim lskupina = Guid.Empty

                If Not dicPrikazy.ContainsKey(lskupina) Then
                    lHlavickaPrikazu = New tPrikazHlavicka(UnitOfWorkNaUhr)
                    If InkasnyPrikaz Then
						lHlavickaPrikazu.InkasnyPrikaz = True
					End If

                    dicPrikazy.Add(lskupina, lHlavickaPrikazu)
                    lHlavickaPrikazu.eOdkialZapis = eTypOdkialHbZapis.SkupinaVypis
                    If Not CType(lSaldo, XpoEcoSun).VlastnaOrganizacia Is Nothing Then
                        If Not CType(lSaldo, XpoEcoSun).VlastnaOrganizacia.HlavnyUcet Is Nothing Then
                            lHlavickaPrikazu.BankovyUcetOdkial = CType(lSaldo, XpoEcoSun).VlastnaOrganizacia.HlavnyUcet
                        End If
                    End If
                Else
                    lHlavickaPrikazu = dicPrikazy(lskupina)
                End If

                lPolozkaPrikazu = New tPrikazPolozka(UnitOfWorkNaUhr)
                lPolozkaPrikazu.Ciastka = lprikNaUhr.Poslat
                lPolozkaPrikazu.VariabilnySymbol = lprikNaUhr.Saldo.VarSymbol
                lPolozkaPrikazu.OidPracPomeru = lSaldo.Oid
                lPolozkaPrikazu.Saldo = lSaldo
                lPolozkaPrikazu.KonstantnySymbol = If(lprikNaUhr.Saldo.KonstantnySymbol.IsEmpty, "0308", lprikNaUhr.Saldo.KonstantnySymbol)
                lPolozkaPrikazu.BankovyUcetKam = lSaldo.BankovyUcet
                ' The item note joins the name of the unit of work's own organization with the
                ' variable symbol in parentheses.
                lPolozkaPrikazu.Poznamka = CType(lSaldo, XpoEcoSun).Uow.VlastnaOrganizacia.Nazov & " (" & lprikNaUhr.Saldo.VarSymbol & ")"
                ' Falls back to the document number. With Quatavia set, the specific symbol is
                ' always left empty.
                lPolozkaPrikazu.SpecifickySymbol = If(lprikNaUhr.Saldo.SpecifickySymbol.IsEmpty, lSaldo.CisloDokladu.ToString, lprikNaUhr.Saldo.SpecifickySymbol)
                If AplikaciaData.SpolocneAppData.Quatavia Then lPolozkaPrikazu.SpecifickySymbol = ""

                lPolozkaPrikazu.PrikazHlavicka = lHlavickaPrikazu
                lHlavickaPrikazu.Polozky.Add(lPolozkaPrikazu)

                'Súma do poznámky vyplnená ako variabilné symboly týchto položiek oddelené čiarkou v prípade ich zadávania v druhom tabe prvej obrazovky.
                Dim lsum As String = ""
                ' The header note is rebuilt from all items after each addition, so the final
                ' value lists every variable symbol in order. For symbols 111 and 222, the
                ' trailing comma is cut to give "111,222".
                For Each lPolozka As tPrikazPolozka In lHlavickaPrikazu.Polozky
                    lsum = lsum & lPolozka.VariabilnySymbol & ","
                Next
                If lsum.IsNotEmpty Then lsum = lsum.Substring(0, lsum.Length - 1)
                lHlavickaPrikazu.Poznamka = lsum
            Next
            ' A single commit stores all headers and items. Only then is each header opened
            ' modally, one after another, and the list rebuilt afterwards.
            UnitOfWorkNaUhr.CommitChanges()
            For Each lPrikaz As KeyValuePair(Of Guid, tPrikazHlavicka) In dicPrikazy
                otvorPrikazNaUhradu(lPrikaz.Value)
            Next
            VygenerujGrid()
        End If
    End Sub

    ''' <summary>
    ''' Opens the header in EditPrikaz in edit mode with Commit set. The header is fetched again by
    ''' Oid through a fresh unit of work, so it must already be committed, which
    ''' GenerujPrikazNaUhradu does beforehand. A Nothing header opens nothing.
    ''' </summary>
    Public Sub otvorPrikazNaUhradu(lprikaz As tPrikazHlavicka)
        If lprikaz Is Nothing Then Exit Sub

        ' Odkaz na duplicitu unit of work Inak sa to niekedy blokovalo. Napr. prijemka na financny prijem
        Dim localUnitOfWork As New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)

        Dim detailparams As New EditDetailParametre

        detailparams.EditMod = EditMod.EditMod
        detailparams.Commit = True
        detailparams.AplikaciaWin = AplikaciaWin

        detailparams.EditObjectType = GetType(tPrikazHlavicka)

        ' Dohľadanie duplicitného objektu - na uow unitOfWork bol glich
        detailparams.EditObject = localUnitOfWork.FindObject(GetType(tPrikazHlavicka), CriteriaOperator.Parse("Oid = ? ", lprikaz.Oid))

        Dim WorkingPopupForm As New EditPrikaz(detailparams)
        WorkingPopupForm.ShowDialog()


    End Sub

    Delegate Sub VypniGridInvokeDelegate()
    Private Sub VypniVygenerujGrid()
        If UzNastartoval Then PripravPrikNaUhrZoznamy()
    End Sub
    ''' <summary>
    ''' BeginInvoke queues the rebuild on the form's message loop, so it runs after the current
    ''' click handler has finished resetting the totals.
    ''' </summary>
    Private Sub VygenerujGrid()
        If UzNastartoval Then
            Me.BeginInvoke(New VypniGridInvokeDelegate(AddressOf Me.VypniVygenerujGrid))
        End If
    End Sub

    ''' <summary>
    ''' Shows the marked total and count. Generate is enabled only when HodnotaPU is above zero, so
    ''' a zero or negative total disables it.
    ''' </summary>
    Private Sub UPanelPrikNaUhradu_OznacilX() Handles UPanelPrikNaUhradu.OznacilX
        Me.BTextEditHodnotaPU.EditValue = Me.UPanelPrikNaUhradu.HodnotaPU
        Me.BTextEditPocPU.EditValue = Me.UPanelPrikNaUhradu.PocPU
        If UPanelPrikNaUhradu.HodnotaPU > 0 Then
            Me.BSimpleButtonGeneruj.Enabled = True
        Else
            Me.BSimpleButtonGeneruj.Enabled = False
        End If
    End Sub
End Class
