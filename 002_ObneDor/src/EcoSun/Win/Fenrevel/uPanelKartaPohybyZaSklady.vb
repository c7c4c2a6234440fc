' Shows one catalog item's stock movements in a grid, by warehouse and by accounting year, with
' totals for receipts, issues and closing balance. Load fills the warehouse and period filter bars
' first, because NastavDatovyZdroj reads the chosen warehouse. NastavDatovyZdroj then queries
' document line items, limited by warehouse and by the user's read rights on four agendas, and
' PohybyZaSkladyHelper turns them into tPohybyZaSklady rows. For one year those rows are bound
' through InitAsParent; for "Všetky roky" the change handlers open a unit of work per year and
' collect the rows in listPohybyZaSklady. Zostatok, SumaPrijem and SumaVydaj are set during each
' rebuild and returned by the custom summary handler. Option Compare Text makes the "="
' comparisons against "Všetky roky" and "(Všetky sklady)" ignore case.
Option Compare Text

Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Public Class uPanelKartaPohybyZaSklady
    Inherits uPanelGrid

    ''' <summary>
    ''' Holds the card whose movements are shown. It is a value type, so the handlers change the
    ''' Karta of the kartaDetail field in place, which VB allows only because kartaDetail is a field
    ''' and not a property.
    ''' </summary>
    Private Structure DetailKarty


        Private _karta As tKarta

        Public Property Karta() As tKarta
            Get
                Return _karta
            End Get
            Set(ByVal value As tKarta)
                _karta = value
            End Set
        End Property


        ''' <summary>
        ''' A Nothing card leaves Karta at its default of Nothing, so the result is the same either
        ''' way.
        ''' </summary>
        Public Sub New(ByVal lKarta As tKarta)
            If lKarta IsNot Nothing Then
                Karta = lKarta
            End If
        End Sub

    End Structure

    ''' <summary>
    ''' The current card. ObnovKartu, NastavHodnotyFiltrovPanelu, NastavDatovyZdroj and the filter
    ''' handlers all read it, and the handlers move it to the matching card of each year they visit.
    ''' </summary>
    Dim kartaDetail As New DetailKarty
    ''' <summary>
    ''' Holds the bound rows in single-year mode. In all-years mode it is only a temporary container
    ''' and is set back to Nothing once its rows have been copied into listPohybyZaSklady.
    ''' </summary>
    Dim _dataSource As XPCollectionSun = Nothing
    ''' <summary>
    ''' Collects rows across several calls of NastavDatovyZdroj(…, True). The handlers replace it
    ''' with a new list before they walk the years, then bind it directly to GridControl.
    ''' </summary>
    Dim listPohybyZaSklady As New List(Of tPohybyZaSklady)
    Dim appWin As Fw.Win.AplikaciaWin

    Dim _dataTable As DataTable = Nothing
    ''' <summary>
    ''' Stays False until Load has finished, so the filter handlers ignore the EditValue changes
    ''' made while the panel is being set up.
    ''' </summary>
    Dim loaded As Boolean
    ''' <summary>
    ''' The closing balance shown as the Zostatok total. It is recomputed on each rebuild and is not
    ''' derived from the rows left visible by a grid filter.
    ''' </summary>
    Dim Zostatok As Decimal
    Dim SumaPrijem As Decimal
    Dim SumaVydaj As Decimal

    ''' <summary>
    ''' The grid filter saved by the period handler before a rebuild and reapplied afterwards. The
    ''' warehouse handler reapplies the last saved value without saving a new one.
    ''' </summary>
    Public UlozenyFilterExpression As String

    ''' <summary>
    ''' Casts the base Uow on each access. Because the handlers replace Uow with a unit of work for
    ''' another year, this and ADE always refer to the current one.
    ''' </summary>
    Private ReadOnly Property UowEcoSun() As UnitOfWorkEcoSun
        Get
            Return CType(Uow, UnitOfWorkEcoSun)
        End Get
    End Property


    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return UowEcoSun.AplikaciaDataEcoSun
        End Get
    End Property


    ''' <summary>
    ''' The warehouse list is loaded once, on first use, and then kept for the life of the panel,
    ''' even when Uow later changes to another year.
    ''' </summary>
    Private _ZoznamSkladov As List(Of ListSklad)
    Private ReadOnly Property ZoznamSkladov() As List(Of ListSklad)
        Get
            If _ZoznamSkladov Is Nothing Then
                _ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, CType(Uow, UnitOfWorkEcoSun), False, eAplikaciaTyp.Ucto Or eAplikaciaTyp.UctoPouzivane)
            End If
            Return _ZoznamSkladov
        End Get
    End Property


    ''' <summary>
    ''' Creates the panel's own unit of work on the application data with the current period
    ''' parameters. No data is read here: Load does that, and it uses the card stored in
    ''' kartaDetail.
    ''' </summary>
    Public Sub New(ByVal lKarta As tKarta, ByVal lAppWin As Fw.Win.AplikaciaWin, ByVal lPozadovanyTabIndex As Integer)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridať akúkoľvek inicializáciu po volaní InitializeComponent().

        appWin = lAppWin
        Uow = New UnitOfWorkEcoSun(appWin.AplikaciaData)

        Uow.ParamObjekt = New ParametreObdobiaPreUow(appWin.AplikaciaData.ROT.Obdobie, 12)

        DC_Postfix = "KPZS"
        TypLayout = "KPZS"
        NechcemEditEnter = True
        BarHlavny.Visible = False
        kartaDetail = New DetailKarty(lKarta)
        ' GetLinkObjectForPlainProperty is set so that the hyperlink columns are resolved through
        ' the GetLinkobject override below.
        GetLinkObjectForPlainProperty = True

        GridView.ActiveFilterString = ""

    End Sub

    ''' <summary>
    ''' Switches the panel to another card. The filter bars are filled again and the rows are
    ''' rebuilt for a single year, whatever period was chosen before.
    ''' </summary>
    Public Sub ObnovKartu(ByVal lKarta As tKarta)
        kartaDetail = New DetailKarty(lKarta)
        NastavHodnotyFiltrovPanelu()
        NastavDatovyZdroj(lKarta, False)
    End Sub


    ''' <summary>
    ''' Runs the setup only once and never in the designer. The steps are ordered: the filters must
    ''' exist before the data source reads them, and the columns created by binding must exist
    ''' before nastavStlpce formats them.
    ''' </summary>
    Private Sub uPanelKartaPohybyZaSklady_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return

        If Not loaded Then
            loaded = False
            NastavBarNadpis("Pohyby za sklady a obdobie")
            NastavHodnotyFiltrovPanelu()

            NastavDatovyZdroj(kartaDetail.Karta, False)

            ' For Prijem_mj both the display and group format types become Custom. For the others
            ' FormatType.None equals the omitted value, so only their display type is set. Empty
            ' format strings leave the existing FormatString untouched.
            nastavStlpce("Prijem_mj", FormatType.Custom, String.Empty, FormatType.Custom)

            nastavStlpce("Vydaj_mj", FormatType.Custom, "", FormatType.None)
            nastavStlpce("Zostatok", FormatType.Custom, "", FormatType.None)
            nastavStlpce("CenaBezDph", FormatType.Custom, "", FormatType.None)
            nastavStlpce("CenaDPH", FormatType.Custom, "", FormatType.None)
            nastavStlpce("PotrebneDodatMJ", FormatType.Custom, "", FormatType.None)

            Me.GridView.FocusedRowHandle = 0

            ' Set only after all the filter values have been assigned above, so none of those
            ' assignments triggers a second rebuild through the change handlers.
            loaded = True

        End If
    End Sub

    ''' <summary>
    ''' Gives the grid keyboard focus once the base panel has finished its setup.
    ''' </summary>
    Private Sub uPanelKartaPohybyZaSklady_PoInitPanelu(PanelGrid As uPanelGrid) Handles MyBase.PoInitPanelu
        GridControl.Select()
    End Sub

    ''' <summary>
    ''' Builds the rows for one card. With zaVsetkyRoky False it fills _dataSource, computes the
    ''' totals and binds the grid. With True it only appends to listPohybyZaSklady and updates the
    ''' totals; the caller binds the list after it has visited every year.
    ''' </summary>
    Private Sub NastavDatovyZdroj(ByVal karta As tKarta, ByVal zaVsetkyRoky As Boolean)

        ' Clears the identity map so that documents and cards are read again from the database and
        ' not served from objects cached by an earlier query.
        If Uow IsNot Nothing Then
            Uow.DropIdentityMap()
        End If

        ' A missing card shows a message. In single-year mode an empty collection is bound so the
        ' old rows disappear. In all-years mode nothing is added for that year.
        If karta Is Nothing Then
            Info.Zakaz("Karta neexistuje")
            If zaVsetkyRoky = False Then
                InitAsParent(New XPCollectionSun(Uow, GetType(tPohybyZaSklady), False), Nothing, appWin, True, True, Nothing)
            End If
        Else

            Dim helper = New PohybyZaSkladyHelper(UowEcoSun)
            Dim lPolozkyFS As XPCollectionSun
            Dim lSklad As Guid
            Dim lObjektCislo As String
            ' With no warehouse selected, lSklad stays Guid.Empty and lObjektCislo stays Nothing,
            ' so the query below takes the branch that spans every warehouse.
            If BarEditItemSklad.EditValue IsNot Nothing Then
                lSklad = CType(BarEditItemSklad.EditValue, ListSklad).Oid
                lObjektCislo = CType(BarEditItemSklad.EditValue, ListSklad).Cislo
            End If

            ' The read rights of the current user on four document agendas. Each one becomes a
            ' criterion that is ANDed onto every query below.
            Dim chitu5 = UowEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.PristupAgendyCZV("OasisPolVE", eOpravnenieAgendaCo.Citat, False)
            Dim chitu4 = UowEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.PristupAgendyCZV("OasisPolPE", eOpravnenieAgendaCo.Citat, False)
            Dim chitu3 = UowEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.PristupAgendyCZV("OasisPolVI", eOpravnenieAgendaCo.Citat, False)
            Dim chitu1 = UowEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.PristupAgendyCZV("OasisPolPI", eOpravnenieAgendaCo.Citat, False)

            ' Each call returns either a restriction or Nothing. CriteriaOperator.And skips
            ' Nothing operands, so an agenda with full rights adds no condition.
            Dim chituVE As CriteriaOperator = Me.DajOpravneniePoloziekPohybov(chitu5, "[DokladVE]")
            Dim chituPE As CriteriaOperator = Me.DajOpravneniePoloziekPohybov(chitu4, "[DokladPE]")

            Dim chituVI As CriteriaOperator = Me.DajOpravneniePoloziekPohybov(chitu3, "[DokladVI]")
            Dim chituPI As CriteriaOperator = Me.DajOpravneniePoloziekPohybov(chitu1, "[DokladPI]")


            ' For this particular warehouse Guid, the items are limited to those whose warehouse
            ' Oid text occurs in the permitted-warehouse string from DajPovoleneSklady. They are
            ' not matched to a single warehouse.
            If lSklad = Guid.Parse("596e38f6-d9d4-442e-84d7-98a331708606") Then

                Dim lPovoleneSkladyPouziv As String = uPanelGridKarta.DajPovoleneSklady(UowEcoSun, UowEcoSun.AplikaciaDataEcoSun.ROT.Aplikacia)

                ' When checked, items whose document is marked VyradenyZoSkladu are included as
                ' well as those with DL set.
                If BarCheckItemNeskladovePohyby.Checked Then
                    lPolozkyFS = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.And(CriteriaOperator.FromLambda(Of tPolFS)(Function(pol) (pol.DokladFS.DL = True OrElse pol.DokladFS.VyradenyZoSkladu) AndAlso pol.SkladKarta.Katalog.Oid = kartaDetail.Karta.Katalog.Oid AndAlso lPovoleneSkladyPouziv.Contains(pol.SkladKarta.Sklad.Oid.ToString())),
                             chituVE, chituPE, chituPI, chituVI))
                Else
                    lPolozkyFS = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.And(CriteriaOperator.FromLambda(Of tPolFS)(Function(pol) pol.DokladFS.DL = True AndAlso pol.SkladKarta.Katalog.Oid = kartaDetail.Karta.Katalog.Oid AndAlso lPovoleneSkladyPouziv.Contains(pol.SkladKarta.Sklad.Oid.ToString())),
                             chituVE, chituPE, chituPI, chituVI))
                End If
            Else
                ' A concrete warehouse is matched by its number (Sklad.Cislo), not by Oid. This
                ' lets the same warehouse be found in the data of another year.
                If lSklad <> Guid.Empty Then
                    If BarCheckItemNeskladovePohyby.Checked Then
                        lPolozkyFS = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.And(CriteriaOperator.Parse("(DokladFS.DL = True or DokladFS.VyradenyZoSkladu = true) And SkladKarta.Katalog.Oid = ? And SkladKarta.Sklad.Cislo = ?",
                                kartaDetail.Karta.Katalog.Oid, lObjektCislo), chituVE, chituPE, chituPI, chituVI))
                    Else
                        lPolozkyFS = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.And(CriteriaOperator.Parse("DokladFS.DL = True And SkladKarta.Katalog.Oid = ? And SkladKarta.Sklad.Cislo = ?",
                                kartaDetail.Karta.Katalog.Oid, lObjektCislo), chituVE, chituPE, chituPI, chituVI))
                    End If

                Else
                    ' With no warehouse chosen, the only limit is the catalog item, so movements
                    ' from all warehouses are returned.
                    If BarCheckItemNeskladovePohyby.Checked Then
                        lPolozkyFS = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.And(CriteriaOperator.Parse("(DokladFS.DL = True or DokladFS.VyradenyZoSkladu = true) And SkladKarta.Katalog.Oid = ?", kartaDetail.Karta.Katalog.Oid), chituVE, chituPE, chituPI, chituVI))
                    Else
                        lPolozkyFS = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.And(CriteriaOperator.Parse("DokladFS.DL = True And SkladKarta.Katalog.Oid = ?", kartaDetail.Karta.Katalog.Oid), chituVE, chituPE, chituPI, chituVI))
                    End If

                End If
            End If


            ' Both flags come from the same Pelmevex setting. When it is set, rows are always
            ' filled per warehouse.
            Dim lPohybyZaVsetkySklady As Boolean = Me.ADE.SpolocneAppDataEcoSun.Pelmevex

            Dim lPohybyZaVsetkyObdobia = Me.ADE.SpolocneAppDataEcoSun.Pelmevex

            ' All-years path. The handlers call it once per year, and the rows of each year are
            ' appended after those of the years before.
            If zaVsetkyRoky Then

                Dim takejTentoSkladSubory As Boolean = False
                ' Per-warehouse filling is used when no warehouse is chosen or the special Guid
                ' above is chosen, even if Pelmevex is off.
                If lSklad = Guid.Empty OrElse lSklad = Guid.Parse("596e38f6-d9d4-442e-84d7-98a331708606") Then
                    takejTentoSkladSubory = True

                End If
                ' The helper writes into a temporary collection, and its rows are copied sorted by
                ' warehouse number and then by date. Dropping the reference afterwards keeps
                ' _dataSource for single-year binding only.
                If lPohybyZaVsetkySklady OrElse takejTentoSkladSubory Then
                    _dataSource = New XPCollectionSun(Uow, GetType(tPohybyZaSklady), False)
                    helper.NaplnDataPoSkladoch(kartaDetail.Karta.Katalog, lPolozkyFS, _dataSource, lPohybyZaVsetkyObdobia, Guid.Empty)
                    listPohybyZaSklady.AddRange(From x As tPohybyZaSklady In _dataSource Order By x.Sklad.Cislo, x.Datum)
                    _dataSource = Nothing
                Else
                    ' Single-warehouse layout: an opening row built from the card, followed by one
                    ' row per item in ascending document date.
                    If kartaDetail.Karta IsNot Nothing Then
                        listPohybyZaSklady.Add(helper.GetFirstRowFromKarta(kartaDetail.Karta, kartaDetail.Karta.Katalog))
                    End If
                    If lPolozkyFS.Count > 0 Then
                        lPolozkyFS.Sorting.Clear()
                        lPolozkyFS.Sorting.Add(New DevExpress.Xpo.SortProperty("DokladFS.Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
                        For Each lPolozkaFS As tPolFS In lPolozkyFS
                            listPohybyZaSklady.Add(helper.GetRowFromPolozka(lPolozkaFS))
                        Next

                    End If
                End If

                ' Recomputed over the whole list collected so far, so after the last year has been
                ' visited it reflects every year. Example: warehouse A has rows with balances 5
                ' (January) and 8 (March) and warehouse B has 2 (February); the per-warehouse sum
                ' is 8 + 2 = 10.
                Zostatok = 0
                If takejTentoSkladSubory Then

                    Zostatok += (From d In listPohybyZaSklady Where d.Sklad IsNot Nothing
                                 Group By Sklad = d.Sklad.Oid Into Group
                                 Select (From x In Group Order By x.Datum Ascending Select x).Last.Zostatok).Sum
                Else
                    ' The balance of the latest row by date. It is 0 when the list is empty.
                    Zostatok += (From d As tPohybyZaSklady In listPohybyZaSklady Order By d.Datum Select d.Zostatok).LastOrDefault
                End If


                VypocitajSumy(listPohybyZaSklady)
            Else

                ' Single-year path. The rows go into a fresh collection that is bound to the grid
                ' at the end.
                _dataSource = New XPCollectionSun(Uow, GetType(tPohybyZaSklady), False)

                Dim takejTentoSklad As Boolean = False
                If lSklad = Guid.Empty OrElse lSklad = Guid.Parse("596e38f6-d9d4-442e-84d7-98a331708606") Then
                    takejTentoSklad = True

                End If
                ' Or does not short-circuit, but both operands are plain Booleans, so the result
                ' is the same as OrElse.
                If lPohybyZaVsetkySklady Or takejTentoSklad Then
                    helper.NaplnDataPoSkladoch(kartaDetail.Karta.Katalog, lPolozkyFS, _dataSource, lPohybyZaVsetkyObdobia, Guid.Empty)
                Else
                    lPolozkyFS.Sorting.Clear()
                    lPolozkyFS.Sorting.Add(New DevExpress.Xpo.SortProperty("DokladFS.Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    _dataSource.Add(helper.GetFirstRowFromKarta(kartaDetail.Karta, kartaDetail.Karta.Katalog))
                    For Each lPolozkaFS As tPolFS In lPolozkyFS
                        _dataSource.Add(helper.GetRowFromPolozka(lPolozkaFS))
                    Next
                End If

                Zostatok = 0

                If takejTentoSklad Then
                    ' Takes the last balance of each warehouse group and adds them up. Groups that
                    ' yield no value are dropped by the HasValue filter, and an empty collection
                    ' gives 0.
                    Zostatok = (From d As tPohybyZaSklady In _dataSource
                                Group By Sklad = d.Sklad Into Group
                                Select (From x In Group Order By x.Datum Select x).LastOrDefault?.Zostatok).Where(Function(z) z.HasValue).Sum(Function(z) z.Value)
                Else
                    Zostatok = (From d As tPohybyZaSklady In _dataSource Order By d.Datum Select d.Zostatok).LastOrDefault
                End If


                VypocitajSumy(_dataSource.Cast(Of tPohybyZaSklady)().ToList())

                ' Binds the new collection, then restores a filter that was saved earlier so that
                ' a rebuild keeps the user's grid filter.
                InitAsParent(_dataSource, Nothing, appWin, True, True, Nothing)
                If Not String.IsNullOrEmpty(UlozenyFilterExpression) Then
                    GridView.ActiveFilterString = UlozenyFilterExpression
                End If
            End If


        End If
    End Sub


    ''' <summary>
    ''' Sets SumaPrijem and SumaVydaj from a list of rows. Opening-state (PS) receipts are counted
    ''' only for the year of the earliest row, and rows with MovementKind 0 are never counted.
    ''' Example: PS 10 in the first year, a receipt of 5, an issue of 3 and a PS of 12 in the next
    ''' year give SumaPrijem = 5 + 10 = 15 and SumaVydaj = 3.
    ''' </summary>
    Private Sub VypocitajSumy(ByVal zoznam As List(Of tPohybyZaSklady))
        If zoznam Is Nothing OrElse Not zoznam.Any Then
            SumaPrijem = 0
            SumaVydaj = 0
        Else
            Dim tentoSkladSubory As Boolean = False
            If BarEditItemSklad.EditValue IsNot Nothing AndAlso (CType(BarEditItemSklad.EditValue, ListSklad).Oid = Guid.Empty OrElse CType(BarEditItemSklad.EditValue, ListSklad).Oid = Guid.Parse("596e38f6-d9d4-442e-84d7-98a331708606")) Then
                tentoSkladSubory = True
            End If
            Dim lVsetkyrokySummaryRow As Boolean = BarEditItemObdobie.EditValue?.ToString = "Všetky roky"
            Dim PrijemZPociatocnehoStavu As Decimal = 0

            ' The year of the earliest row. Only the PS rows of this year count toward receipts,
            ' so opening states carried into later years are not counted twice.
            Dim lRokPrveho As Integer = (From d In zoznam Order By d.Datum Select d.Datum.Year).FirstOrDefault
            ' Across warehouses, every PS row of that year is summed, one per warehouse. For a
            ' single warehouse only the first PS row found is used.
            If tentoSkladSubory Then
                PrijemZPociatocnehoStavu = (From d In zoznam Where d.Datum.Year = lRokPrveho AndAlso d.MovementKind = eTpoh.PS
                                                Select d.Prijem_mj).Sum
            Else
                Dim obj = (From d In zoznam Where d.Datum.Year = lRokPrveho AndAlso d.MovementKind = eTpoh.PS
                                                Select d).FirstOrDefault
                If obj IsNot Nothing Then
                    PrijemZPociatocnehoStavu = obj.Prijem_mj
                End If
            End If


            SumaPrijem = (From d In zoznam Where d.MovementKind <> eTpoh.PS AndAlso d.MovementKind <> 0 Select d.Prijem_mj).Sum + PrijemZPociatocnehoStavu

            ' Issues are summed from OutgoingUnits, with the same exclusions as for receipts.
            SumaVydaj = (From d In zoznam Where d.MovementKind <> eTpoh.PS AndAlso d.MovementKind <> 0 Select d.OutgoingUnits).Sum

        End If
    End Sub

    ''' <summary>
    ''' Turns an agenda read right into a criterion on line items. Zaky adds nothing.
    ''' SVlastnymiZaznamami keeps items owned by the user or not linked to that document type.
    ''' SHierarchiouPodriadenych also allows owners from the user's group. InaTyp keeps only items
    ''' without that document link. Any other value adds nothing.
    ''' </summary>
    Private Function DajOpravneniePoloziekPohybov(CitanieVE As eOpravnenieAgendaUzivatel, doklad As String) As CriteriaOperator
        Dim chitu As CriteriaOperator = Nothing
        If CitanieVE = eOpravnenieAgendaUzivatel.Zaky Then
            chitu = Nothing
        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.SVlastnymiZaznamami Then
            ' The "doklad IS NULL" alternative leaves items of other document types unaffected by
            ' this agenda's restriction.
            chitu = CriteriaOperator.Or(CriteriaOperator.Parse("VlastnikZaznamu = ?", Me.UowEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.Oid), CriteriaOperator.Parse(doklad + "IS NULL"))
        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.SHierarchiouPodriadenych Then
            ' The free join looks for a tUzivatel whose Oid equals the row's VlastnikZaznamu and
            ' whose Skupina is the current user's group.
            chitu = CriteriaOperator.Or(CriteriaOperator.Parse("VlastnikZaznamu = ? Or [<tUzivatel>][[^.VlastnikZaznamu]=Oid and Skupina=?]", Me.UowEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.Oid, Me.UowEcoSun.AplikaciaDataEcoSun.AktualnyUzivatel.Skupina.Oid), CriteriaOperator.Parse(doklad + "IS NULL"))
        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.InaTyp Then
            chitu = CriteriaOperator.Parse(doklad + "IS NULL")
        End If
        Return chitu
    End Function
    ''' <summary>
    ''' Opening-state and previous-period rows are greyed. HighPriority lets this colour win over
    ''' other appearance settings of the row.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView.RowStyle
        Dim lGridView As bGridView = sender
        Dim row = lGridView.GetRow(e.RowHandle)
        If row IsNot Nothing Then
            Select Case CType(row, tPohybyZaSklady).MovementKind
                Case eTpoh.PS, eTpoh.PredchoziObdobi
                    e.Appearance.BackColor = Color.LightGray
                    e.HighPriority = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Supplies the values of the custom total summaries. At Finalize the receipt and issue totals
    ''' are recomputed from the rows the grid currently shows, so a grid filter changes them.
    ''' Zostatok keeps the value from the last rebuild. Group summaries are not given values here.
    ''' </summary>
    Private Sub Grid_CustomSummary(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView.CustomSummaryCalculate
        Dim summaryInfo As GridSummaryItem = TryCast(e.Item, GridSummaryItem)

        If summaryInfo Is Nothing Then Return


        If e.IsTotalSummary AndAlso e.SummaryProcess = CustomSummaryProcess.Finalize Then
            Select Case summaryInfo.FieldName
                Case "Prijem_mj", "Vydaj_mj"

                    Dim lZoznam As New List(Of tPohybyZaSklady)
                    ' Walks the visible row handles. TryCast skips any handle that does not return
                    ' a movement row.
                    For lRowNumber As Integer = 0 To Me.GridView.RowCount - 1
                        Dim lPol As tPohybyZaSklady = TryCast(Me.GridView.GetRow(lRowNumber), tPohybyZaSklady)
                        If lPol IsNot Nothing Then
                            lZoznam.Add(lPol)
                        End If
                    Next
                    VypocitajSumy(lZoznam)

            End Select

            Select Case summaryInfo.FieldName
                Case "Zostatok"
                    e.TotalValue = Zostatok
                Case "Prijem_mj"
                    e.TotalValue = SumaPrijem
                Case "Vydaj_mj"
                    e.TotalValue = SumaVydaj
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Formats one column if it exists. An omitted or None format type equals Nothing (0) and is
    ''' left unchanged, and an empty format string keeps the existing one.
    ''' </summary>
    Private Sub nastavStlpce(ByVal lNazov As String,
           Optional lDisplayFormat As FormatType = Nothing,
           Optional lFormatString As String = "",
           Optional lGroupFormat As FormatType = Nothing)
        Dim lColumn As GridColumn = GridView.Columns(lNazov)
        If lColumn Is Nothing Then Return

        If lDisplayFormat <> Nothing Then
            lColumn.DisplayFormat.FormatType = lDisplayFormat
        End If
        If lGroupFormat <> Nothing Then
            lColumn.GroupFormat.FormatType = lGroupFormat
        End If
        If Not String.IsNullOrEmpty(lFormatString) Then
            lColumn.DisplayFormat.FormatString = lFormatString
        End If

    End Sub

    ''' <summary>
    ''' Applies the quantity and price formats to the known columns. Once the panel is loaded it may
    ''' also switch the period to all years, which triggers a full rebuild through the period
    ''' handler.
    ''' </summary>
    Public Overrides Sub SetValuesFormat(lFormatMnozstva As String, lFormatPredajCeny As String, lFormatNakupCeny As String)

        If Me.loaded Then
            Dim lFormat = UowEcoSun.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NastavitPrehlad5NaVsetkyRoky
            ' By De Morgan, all years is selected when the setting is True, or TelneFen is set, or
            ' ZenleTix is set. Setting the value raises the period handler and rebuilds the data.
            If Not (lFormat = False AndAlso Not Me.oAplikaciaData.SpolocneAppData.TelneFen) OrElse Me.oAplikaciaData.SpolocneAppData.ZenleTix Then
                Me.BarEditItemObdobie.EditValue = "Všetky roky"
            End If
        End If

        If GridView.Columns("Prijem_mj") IsNot Nothing Then
            GridView.Columns("Prijem_mj").DisplayFormat.FormatString = lFormatMnozstva
            GridView.Columns("Prijem_mj").GroupFormat.FormatString = lFormatMnozstva
        End If
        If GridView.Columns("Prijem") IsNot Nothing Then
            GridView.Columns("Prijem").DisplayFormat.FormatString = lFormatMnozstva
        End If
        If GridView.Columns("Vydaj_mj") IsNot Nothing Then GridView.Columns("Vydaj_mj").DisplayFormat.FormatString = lFormatMnozstva
        If GridView.Columns("Vydaj") IsNot Nothing Then GridView.Columns("Vydaj").DisplayFormat.FormatString = lFormatMnozstva
        If GridView.Columns("Zostatok") IsNot Nothing Then GridView.Columns("Zostatok").DisplayFormat.FormatString = lFormatMnozstva

        If GridView.Columns("CenaBezDph") IsNot Nothing Then GridView.Columns("CenaBezDph").DisplayFormat.FormatString = lFormatPredajCeny
        If GridView.Columns("CenaDPH") IsNot Nothing Then GridView.Columns("CenaDPH").DisplayFormat.FormatString = lFormatPredajCeny

        ' Removes any grouping by warehouse number, for example from a stored layout, so rows are
        ' shown ungrouped.
        If GridView.Columns("Sklad.Cislo") IsNot Nothing Then GridView.Columns("Sklad.Cislo").GroupIndex = -1

        If GridView.Columns("ON1") IsNot Nothing Then GridView.Columns("ON1").DisplayFormat.FormatString = lFormatNakupCeny
        If GridView.Columns("ON2") IsNot Nothing Then GridView.Columns("ON2").DisplayFormat.FormatString = lFormatNakupCeny

        ' The summaries refer to all three quantity columns, so they are created only when every
        ' one of them exists.
        If GridView.Columns("Prijem_mj") IsNot Nothing AndAlso GridView.Columns("Vydaj_mj") IsNot Nothing AndAlso
            GridView.Columns("Zostatok") IsNot Nothing Then

            NastavGroupSummary(lFormatMnozstva)
            NastavTotalSummary(lFormatMnozstva)
        End If

    End Sub

    ''' <summary>
    ''' Replaces the group summaries with Custom items for receipts, issues and balance, shown in
    ''' group footers only while a group is expanded.
    ''' </summary>
    Private Sub NastavGroupSummary(ByVal lFormatMnozstva As String)

        GridView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        GridView.GroupSummary.Clear()
        Dim lSumaPrij As GridGroupSummaryItem = New GridGroupSummaryItem
        lSumaPrij.FieldName = "Prijem_mj"
        lSumaPrij.SummaryType = SummaryItemType.Custom
        lSumaPrij.DisplayFormat = lFormatMnozstva
        lSumaPrij.ShowInGroupColumnFooter = GridView.Columns("Prijem_mj")
        GridView.GroupSummary.Add(lSumaPrij)
        Dim lSumaVyd As GridGroupSummaryItem = New GridGroupSummaryItem
        lSumaVyd.FieldName = "Vydaj_mj"
        lSumaVyd.SummaryType = SummaryItemType.Custom
        lSumaVyd.DisplayFormat = lFormatMnozstva
        lSumaVyd.ShowInGroupColumnFooter = GridView.Columns("Vydaj_mj")
        GridView.GroupSummary.Add(lSumaVyd)
        Dim lSumZostatok As GridGroupSummaryItem = New GridGroupSummaryItem
        lSumZostatok.FieldName = "Zostatok"
        lSumZostatok.SummaryType = SummaryItemType.Custom
        lSumZostatok.DisplayFormat = lFormatMnozstva
        lSumZostatok.ShowInGroupColumnFooter = GridView.Columns("Zostatok")
        GridView.GroupSummary.Add(lSumZostatok)
    End Sub

    ''' <summary>
    ''' Puts Custom total summaries on the three columns, so their values come from
    ''' Grid_CustomSummary. Clearing each column's summaries first keeps repeated calls from
    ''' stacking items. The local names shadow the fields of the same name.
    ''' </summary>
    Private Sub NastavTotalSummary(ByVal lFormatMnozstva As String)
        GridView.OptionsView.ShowFooter = True


        Dim SumaPrijem As GridColumnSummaryItem = New GridColumnSummaryItem
        SumaPrijem.FieldName = "Prijem_mj"
        SumaPrijem.SummaryType = SummaryItemType.Custom
        SumaPrijem.DisplayFormat = lFormatMnozstva


        GridView.Columns("Prijem_mj").Summary.Clear()
        GridView.Columns("Prijem_mj").Summary.Add(SumaPrijem)


        Dim SumaVydaj As GridColumnSummaryItem = New GridColumnSummaryItem
        SumaVydaj.FieldName = "Vydaj_mj"
        SumaVydaj.SummaryType = SummaryItemType.Custom
        SumaVydaj.DisplayFormat = lFormatMnozstva

        GridView.Columns("Vydaj_mj").Summary.Clear()
        GridView.Columns("Vydaj_mj").Summary.Add(SumaVydaj)


        Dim lSumaZostatok As GridColumnSummaryItem = New GridColumnSummaryItem
        lSumaZostatok.FieldName = "Zostatok"
        lSumaZostatok.SummaryType = SummaryItemType.Custom
        lSumaZostatok.DisplayFormat = lFormatMnozstva
        GridView.Columns("Zostatok").Summary.Clear()
        GridView.Columns("Zostatok").Summary.Add(lSumaZostatok)
    End Sub
    ''' <summary>
    ''' Builds the warehouse part of the card lookup from the chosen warehouse, and expects
    ''' BarEditItemSklad to hold a ListSklad. The special Guid uses the permitted-warehouse string,
    ''' a concrete warehouse matches by number, and Guid.Empty gives the always-true criterion
    ''' "True".
    ''' </summary>
    Private Function DajSkladFilterPreKarty() As CriteriaOperator
        Dim lSklad As Guid = CType(BarEditItemSklad.EditValue, ListSklad).Oid
        Dim lObjektCislo As String = CType(BarEditItemSklad.EditValue, ListSklad).Cislo
        Dim lSkladFilter As CriteriaOperator
        If lSklad = Guid.Parse("596e38f6-d9d4-442e-84d7-98a331708606") Then
            Dim lPovoleneSklady As String = uPanelGridKarta.DajPovoleneSklady(UowEcoSun, UowEcoSun.AplikaciaDataEcoSun.ROT.Aplikacia)
            lSkladFilter = CriteriaOperator.FromLambda(Of tKarta)(Function(x) lPovoleneSklady.Contains(x.Oid.ToString()))
        Else
            If lSklad <> Guid.Empty Then
                lSkladFilter = CriteriaOperator.Parse("Sklad.Cislo = ?", lObjektCislo)
            Else
                lSkladFilter = CriteriaOperator.Parse("True")
            End If
        End If
        Return lSkladFilter
    End Function

    ''' <summary>
    ''' Rebuilds the rows after a warehouse change. For all years it visits each year up to the
    ''' current one, switches Uow to that year, finds the card of the same catalog item and appends
    ''' its rows. Otherwise it finds the card in the current unit of work and rebuilds one year.
    ''' </summary>
    Private Sub BarEditItemSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemSklad.EditValueChanged
        If Not loaded Then Return
        Fw.Win.AplikaciaWin.WaitCursorStart()

        If BarEditItemObdobie.EditValue?.ToString = "Všetky roky" Then
            Zostatok = 0
            listPohybyZaSklady = New List(Of tPohybyZaSklady)

            ' When every year is a calendar year, the dictionary is walked in its own order and
            ' the loop stops after the current calendar year.
            If Uow.AplikaciaData.ROTDict.HlavneRoky.Values.All(Function(appRok) appRok.JeKalendarny) Then
                For Each tabVal In Uow.AplikaciaData.ROTDict.HlavneRoky
                    ' Uow is replaced, so the card lookup and the whole of NastavDatovyZdroj run
                    ' against that year's data.
                    Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, tabVal.Value.Rok, eAplikaciaTyp.Ucto Or eAplikaciaTyp.UctoPouzivane, "1")
                    Dim tentoObjekt As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.And(DajSkladFilterPreKarty(), CriteriaOperator.Parse("Katalog.Oid = ? ", kartaDetail.Karta.Katalog.Oid, CType(BarEditItemSklad.EditValue, ListSklad).Oid)))
                    If tentoObjekt IsNot Nothing Then
                        kartaDetail.Karta = tentoObjekt
                        NastavDatovyZdroj(tentoObjekt, True)
                    End If
                    If CInt(tabVal.Value.Rok) = Date.Now.Year Then
                        Exit For
                    End If
                Next
            Else
                ' Otherwise the periods are sorted by start date. Periods that start after today
                ' are skipped, and the loop ends with the period that contains today.
                For Each poradieObdobia As AppRok In (From appRok In Uow.AplikaciaData.ROTDict.HlavneRoky.Values Order By appRok.RokuZaciatok)

                    If poradieObdobia.RokuZaciatok.Date > Date.Today Then
                        Exit For
                    Else
                        Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, poradieObdobia.Rok, eAplikaciaTyp.Ucto Or eAplikaciaTyp.UctoPouzivane, "1")
                        Dim tentoObjekt As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.And(DajSkladFilterPreKarty(), CriteriaOperator.Parse("Katalog.Oid = ? ", kartaDetail.Karta.Katalog.Oid, CType(BarEditItemSklad.EditValue, ListSklad).Oid)))
                        If tentoObjekt IsNot Nothing Then
                            kartaDetail.Karta = tentoObjekt
                            NastavDatovyZdroj(tentoObjekt, True)
                        End If
                        If poradieObdobia.ObsahujeDatum(Date.Today) Then
                            Exit For
                        End If
                    End If

                Next
            End If

            ' Binds the list collected over all the years visited. NastavDatovyZdroj does not bind
            ' in this mode.
            GridControl.DataSource = listPohybyZaSklady

        Else
            Dim lCurrentSkaldFilter As CriteriaOperator = CriteriaOperator.And(DajSkladFilterPreKarty(), CriteriaOperator.Parse("Katalog.Oid = ?", kartaDetail.Karta.Katalog.Oid))
            Dim lObjekt As tKarta = Uow.FindObject(Of tKarta)(lCurrentSkaldFilter)
            If lObjekt IsNot Nothing Then
                kartaDetail.Karta = lObjekt
            End If
            ' If no card exists for the new warehouse, Nothing is passed, which shows the "Karta
            ' neexistuje" message and an empty grid. kartaDetail keeps the previous card.
            NastavDatovyZdroj(lObjekt, False)
        End If
        GridView.ActiveFilterString = UlozenyFilterExpression
        GridView.UpdateSummary()
        Me.GridView.FocusedRowHandle = 0
        Fw.Win.AplikaciaWin.WaitCursorEnd()
    End Sub

    ''' <summary>
    ''' Rebuilds after a period change. It follows the same all-years loop as the warehouse handler,
    ''' but first saves the current grid filter so it can be reapplied after the rebuild.
    ''' </summary>
    Private Sub BarEditItemObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemObdobie.EditValueChanged
        If Not loaded Then Return
        Fw.Win.AplikaciaWin.WaitCursorStart()
        UlozenyFilterExpression = GridView.ActiveFilterString

        If (BarEditItemObdobie.EditValue).ToString = "Všetky roky" Then

            Zostatok = 0
            listPohybyZaSklady = New List(Of tPohybyZaSklady)

            If Uow.AplikaciaData.ROTDict.HlavneRoky.Values.All(Function(appRok) appRok.JeKalendarny) Then

                For Each tabVal In Uow.AplikaciaData.ROTDict.HlavneRoky
                    Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, tabVal.Value.Rok, eAplikaciaTyp.Ucto Or eAplikaciaTyp.UctoPouzivane, "1")
                    Dim tentoObjekt As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.And(DajSkladFilterPreKarty(), CriteriaOperator.Parse("Katalog.Oid = ? ", kartaDetail.Karta.Katalog.Oid, CType(BarEditItemSklad.EditValue, ListSklad).Oid)))
                    If tentoObjekt IsNot Nothing Then
                        kartaDetail.Karta = tentoObjekt
                        NastavDatovyZdroj(tentoObjekt, True)
                    End If
                    If CInt(tabVal.Value.Rok) = Date.Now.Year Then
                        Exit For
                    End If
                Next

            Else

                For Each poradieObdobia As AppRok In (From appRok In Uow.AplikaciaData.ROTDict.HlavneRoky.Values Order By appRok.RokuZaciatok)

                    If poradieObdobia.RokuZaciatok.Date > Date.Today Then
                        Exit For
                    Else
                        Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, poradieObdobia.Rok, eAplikaciaTyp.Ucto Or eAplikaciaTyp.UctoPouzivane, "1")
                        Dim tentoObjekt As tKarta = Uow.FindObject(Of tKarta)(CriteriaOperator.And(DajSkladFilterPreKarty(), CriteriaOperator.Parse("Katalog.Oid = ? ", kartaDetail.Karta.Katalog.Oid, CType(BarEditItemSklad.EditValue, ListSklad).Oid)))
                        If tentoObjekt IsNot Nothing Then
                            kartaDetail.Karta = tentoObjekt
                            NastavDatovyZdroj(tentoObjekt, True)
                        End If
                        If poradieObdobia.ObsahujeDatum(Date.Today) Then
                            Exit For
                        End If
                    End If

                Next
            End If


            GridControl.DataSource = listPohybyZaSklady
            ' Refreshes the view so it redraws the newly bound list and its summaries.
            GridView.RefreshData()

        Else
            Dim lKalendarnyPrirastkovyRok As AppRok = Nothing
            ' A year that is found in the dictionary and is not a calendar year is opened by its
            ' key string; any other value is converted to an Integer year.
            If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(CStr(BarEditItemObdobie.EditValue), lKalendarnyPrirastkovyRok) AndAlso lKalendarnyPrirastkovyRok.JeKalendarny = False Then
                Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CStr(BarEditItemObdobie.EditValue), eAplikaciaTyp.Ucto Or eAplikaciaTyp.UctoPouzivane, "1")
            Else
                Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BarEditItemObdobie.EditValue), eAplikaciaTyp.Ucto Or eAplikaciaTyp.UctoPouzivane, "1")
            End If


            Dim lCurrentSkaldFilter As CriteriaOperator = CriteriaOperator.And(DajSkladFilterPreKarty(), CriteriaOperator.Parse("Katalog.Oid = ?", kartaDetail.Karta.Katalog.Oid))
            Dim lObjekt As tKarta = Uow.FindObject(Of tKarta)(lCurrentSkaldFilter)
            If lObjekt IsNot Nothing Then
                kartaDetail.Karta = lObjekt
            End If
            NastavDatovyZdroj(lObjekt, False)

        End If
        GridView.ActiveFilterString = UlozenyFilterExpression
        GridView.UpdateSummary()
        Me.GridView.FocusedRowHandle = 0
        Fw.Win.AplikaciaWin.WaitCursorEnd()

    End Sub

    ''' <summary>
    ''' Switching the non-stock movements option reuses the period handler, so the rows, totals and
    ''' saved filter all go through the same rebuild.
    ''' </summary>
    Private Sub BarCheckItemNeskladovePohyby_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemNeskladovePohyby.CheckedChanged
        If Not loaded Then Return
        BarEditItemObdobie_EditValueChanged(sender, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Colours whole rows whose receipt is non-zero. If UzJeConditionExpresion already finds a
    ''' matching condition, only its colour is updated, so repeated calls do not add duplicates.
    ''' </summary>
    Sub ZvyraznitPrijem()
        Dim lFormat = String.Format("[{0}]<>0", "Prijem_mj")
        Dim col As GridColumn = GridView.Columns("Prijem_mj")

        Dim formatV = UzJeConditionExpresion(lFormat, col)

        If formatV IsNot Nothing Then
            formatV.Appearance.ForeColor = Konstanty.ColorPrijmu
        Else
            formatV = New StyleFormatCondition()
            formatV.ApplyToRow = True

            formatV.Appearance.ForeColor = Konstanty.ColorPrijmu
            formatV.Appearance.Options.UseForeColor = True

            formatV.Condition = FormatConditionEnum.Expression
            formatV.Expression = lFormat
            GridView.FormatConditions.Add(formatV)
        End If
    End Sub

    ''' <summary>
    ''' Colours the Zostatok cell alone when the balance is negative, reusing an existing matching
    ''' condition if there is one.
    ''' </summary>
    Sub ZvyraznitMinusStav()
        Dim lFormat = String.Format("[{0}]<0", "Zostatok")
        Dim col As GridColumn = GridView.Columns("Zostatok")

        Dim formatV = UzJeConditionExpresion(lFormat, col)

        If formatV IsNot Nothing Then
            formatV.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
        Else
            formatV = New StyleFormatCondition()
            formatV.ApplyToRow = False
            formatV.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
            formatV.Appearance.Options.UseForeColor = True
            formatV.Column = col
            formatV.Condition = FormatConditionEnum.Expression
            formatV.Expression = lFormat
            GridView.FormatConditions.Add(formatV)
        End If
    End Sub
    ''' <summary>
    ''' Uses the same negative-balance test but colours the MJ column instead of the balance.
    ''' </summary>
    Sub ZvyraznitMinusMJ()
        Dim lFormat = String.Format("[{0}]<0", "Zostatok")
        Dim col As GridColumn = GridView.Columns("MJ")

        Dim formatV = UzJeConditionExpresion(lFormat, col)

        If formatV IsNot Nothing Then
            formatV.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
        Else
            formatV = New StyleFormatCondition()
            formatV.ApplyToRow = False
            formatV.Appearance.ForeColor = SpolFun.ColorZapornyStav(Me)
            formatV.Appearance.Options.UseForeColor = True
            formatV.Column = col
            formatV.Condition = FormatConditionEnum.Expression
            formatV.Expression = lFormat
            GridView.FormatConditions.Add(formatV)
        End If
    End Sub
    ''' <summary>
    ''' Fills the warehouse combo and selects the card's warehouse, so kartaDetail.Karta must
    ''' already be set. It then builds the period lookup table with its "Všetky roky" entry and
    ''' shows the filter bar.
    ''' </summary>
    Private Sub NastavHodnotyFiltrovPanelu()

        RepositoryItemComboBoxSklad.Items.AddRange(ZoznamSkladov)
        BarEditItemSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, kartaDetail.Karta.Sklad.Oid)

        Dim rowFirst As DataRow
        ' With Pelmevex, the "(Všetky sklady)" entry replaces the card's own warehouse when it
        ' exists.
        If Uow.AplikaciaData.SpolocneAppData.Pelmevex Then
            Dim lDefaultSkladDataRow = ZoznamSkladov.FirstOrDefault(Function(s) s.Cislo = "(Všetky sklady)")
            If lDefaultSkladDataRow IsNot Nothing Then
                BarEditItemSklad.EditValue = lDefaultSkladDataRow
            End If
        End If

        ' The period lookup is backed by a table with Rok and Popis columns. The "Všetky roky" row
        ' fills only Rok.
        _dataTable = New DataTable
        _dataTable.Columns.Add(New DataColumn("Rok", GetType(System.String)))
        _dataTable.Columns.Add(New DataColumn("Popis", GetType(System.String)))

        rowFirst = _dataTable.NewRow()
        ' "Všetky roky" is listed before the years, except with TelneFen, where it comes after
        ' them.
        If Not Uow.AplikaciaData.SpolocneAppData.TelneFen Then
            rowFirst("Rok") = "Všetky roky"
            _dataTable.Rows.Add(rowFirst)
            SpolFun.NastavRoky(_dataTable, BarEditItemObdobie, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData)
        Else
            SpolFun.NastavRoky(_dataTable, BarEditItemObdobie, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData)
            rowFirst("Rok") = "Všetky roky"
            _dataTable.Rows.Add(rowFirst)
        End If

        CType(BarEditItemObdobie.Edit, RepositoryItemLookUpEdit).DataSource = Nothing
        CType(BarEditItemObdobie.Edit, RepositoryItemLookUpEdit).DataSource = _dataTable


        BarFilter.Visible = True
        BarEditItemSklad.Visibility = BarItemVisibility.Always
        BarEditItemObdobie.Visibility = BarItemVisibility.Always
    End Sub

    ''' <summary>
    ''' Releases the lookup table, the single-year collection and the current unit of work when the
    ''' panel goes away.
    ''' </summary>
    Private Sub uPanelKartaPohybyZaSklady_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        _dataTable?.Dispose()
        _dataSource?.Dispose()
        Uow?.Dispose()
        appWin = Nothing
    End Sub

    ''' <summary>
    ''' Shows Date.MinValue as blank. In any column whose field name contains "cena" or "spolu",
    ''' rows with a non-zero Prijem show "***" when the user's VidietMarzu access is denied. For
    ''' example, a row with Prijem 4 shows "***" in CenaBezDph.
    ''' </summary>
    Private Sub GridView_CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs) Handles GridView.CustomColumnDisplayText
        If TypeOf e.Value Is Date AndAlso CDate(e.Value) = Date.MinValue Then
            e.DisplayText = String.Empty
        Else
            If e.Column.FieldName.ToLower.Contains("cena") Or e.Column.FieldName.ToLower.Contains("spolu") Then
                Dim lObjekt As Object = GridView.GetListSourceRowCellValue(e.ListSourceRowIndex, "Prijem")
                If CDec(lObjekt) <> Decimal.Zero Then
                    If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Zamietnut Then
                        e.DisplayText = "***"
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resolves the CisloDL and CisloFA hyperlinks to the tDokladFS with the row's document type
    ''' and number. It returns Nothing when the row has neither a delivery number nor a document
    ''' type, and passes every other tag to the base class.
    ''' </summary>
    Public Overrides Function GetLinkobject(lHyperlinkTag As String, rowObject As DevExpress.Xpo.XPCustomObject) As XPObjectObneDor
        If rowObject IsNot Nothing Then
            Dim po As tPohybyZaSklady = CType(rowObject, tPohybyZaSklady)
            If po.CisloDL Is Nothing AndAlso po.DokladTyp Is Nothing Then Return Nothing
            If lHyperlinkTag = "CisloDL" Then
                Return (From o In Uow.Query(Of tDokladFS)() Where (o.Typ.Oid = po.DokladTyp.Oid) AndAlso (o.Cislo = CLng(po.CisloDL)) Select o).FirstOrDefault
            End If

            If lHyperlinkTag = "CisloFA" Then
                Return (From o In Uow.Query(Of tDokladFS)() Where (o.Typ.Oid = po.DokladTyp.Oid) AndAlso (o.CisloFa = CLng(po.CisloFA)) Select o).FirstOrDefault
            End If

        End If

        Return MyBase.GetLinkobject(lHyperlinkTag, rowObject)

    End Function

End Class
End Namespace
