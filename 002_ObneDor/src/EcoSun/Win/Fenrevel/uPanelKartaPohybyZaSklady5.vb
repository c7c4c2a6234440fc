' Shows, in a grid, the stock movements of one catalog item across warehouses, document types and
' dates. Each row is a tPohybyZaSklady built by PohybyZaSkladyHelper: first an opening row from
' the card, then one row per tPolFS item, sorted by document date. A filter bar with a warehouse
' combo and a period lookup drives reloading. A single period rebuilds _dataSource through
' NastavDatovyZdroj. "Všetky roky" swaps Uow year by year, collects rows in listPohybyZaSklady and
' binds that list to the grid directly. The Zostatok field carries the closing balance that the
' custom total summary shows, and loaded keeps handlers from reloading until Load has finished.
Option Compare Text
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Fenrevel
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Public Class uPanelKartaPohybyZaSklady5
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Current card and its catalog. The catalog changes only when ObnovKartu builds a new
    ''' structure, while the handlers reassign Karta in place whenever the warehouse, type or year
    ''' changes.
    ''' </summary>
    Private kartaDetail As New DetailKarty()
    ''' <summary>
    ''' Rows for the single-period view. A new collection is created on every NastavDatovyZdroj call
    ''' and is disposed when the panel is disposed.
    ''' </summary>
    Private _dataSource As XPCollectionSun = Nothing
    ''' <summary>
    ''' Accumulates rows of all loaded years in the "Všetky roky" mode. It is replaced with an empty
    ''' list before each all-years run.
    ''' </summary>
    Private listPohybyZaSklady As New List(Of tPohybyZaSklady)
    Private appWin As ObneDor.Fw.Win.AplikaciaWin
    Private _dataTable As DataTable = Nothing

    ''' <summary>
    ''' Stays False until Load has filled the filters and data, so EditValue changes made during
    ''' setup do not trigger the reload handlers, and a second Load exits early.
    ''' </summary>
    Private loaded As Boolean
    ''' <summary>
    ''' Balance of the latest-dated row, read by Grid_CustomSummary for the total footer.
    ''' </summary>
    Private Zostatok As Decimal

    Private _ZoznamSkladov As List(Of ListSklad)

#Region " Private struktury "
    ''' <summary>
    ''' Because this is a Structure, it is copied on assignment. The handlers change Karta directly
    ''' on the field kartaDetail, so the update stays in place.
    ''' </summary>
    Private Structure DetailKarty
        Private _karta As tKarta
        Public ReadOnly Katalog As tKatalog

        Public Property Karta() As tKarta
            Get
                Return _karta
            End Get
            Set(ByVal Value As tKarta)
                _karta = Value
            End Set
        End Property

        ''' <summary>
        ''' Callers in this panel read Katalog.Oid and Karta.Sklad.Oid, so they expect a non-Nothing
        ''' card here.
        ''' </summary>
        Public Sub New(ByVal lKarta As tKarta)
            ' Both members get a defined value even when lKarta is Nothing. Katalog, being
            ' ReadOnly, can only be assigned in this constructor.
            Karta = Nothing
            Katalog = Nothing

            If lKarta IsNot Nothing Then
                Karta = lKarta
                Katalog = lKarta.Katalog
            End If
        End Sub
    End Structure
#End Region

#Region " Private property "
    ''' <summary>
    ''' Typed view of the base Uow, used to reach the current user, permissions and settings.
    ''' </summary>
    Private ReadOnly Property ADE() As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
        Get
            Return CType(Uow, ObneDor.EcoSun.Data.UnitOfWorkEcoSun)
        End Get
    End Property

    Private ReadOnly Property ZoznamSkladov() As List(Of ListSklad)
        Get
            ' Filled once on first access and reused, so repeated NastavHodnotyFiltrovPanelu calls
            ' search the same ListSklad objects that the combo holds.
            If _ZoznamSkladov Is Nothing Then _ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, CType(Uow, ObneDor.EcoSun.Data.UnitOfWorkEcoSun), False, eAplikaciaTyp.EcoSun)
            Return _ZoznamSkladov
        End Get
    End Property

#End Region

#Region "Export SPOL"

    ''' <summary>
    ''' Exports using tDokladVE as the document type.
    ''' </summary>
    Public Overrides Sub ExportDoSuboru()
        SpolFunES.ExportDoSuboru(GetType(tDokladVE), Me)
    End Sub
    Public Overrides Property ExportImport() As Boolean = False
#End Region

#Region "Constructor"

    ''' <summary>
    ''' No data is read here. The panel creates and owns its own unit of work for the application's
    ''' current period, and it disposes that unit of work in the Disposed handler.
    ''' </summary>
    Public Sub New(ByVal lKarta As tKarta, ByVal lAppWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lPozadovanyTabIndex As Integer)
        MyBase.New()
        Me.InitializeComponent()
        Me.appWin = lAppWin

        Uow = New UnitOfWorkEcoSun(Me.appWin.AplikaciaData)
        Uow.ParamObjekt = New ParametreObdobiaPreUow(Me.appWin.AplikaciaData.ROT.Obdobie, 12)

        DC_Postfix = "KPZS"
        TypLayout = "KPZS"

        NechcemEditEnter = True

        BarHlavny.Visible = False

        ' Only stores the card; filters and rows are built later in Load.
        kartaDetail = New DetailKarty(lKarta)

    End Sub
#End Region

#Region "BaseForm"
    ''' <summary>
    ''' Switches the panel to another card. The filters must be set first because NastavDatovyZdroj
    ''' reads the warehouse from BarEditItemSklad.EditValue.
    ''' </summary>
    Public Sub ObnovKartu(ByVal lKarta As tKarta)
        kartaDetail = New DetailKarty(lKarta)
        NastavHodnotyFiltrovPanelu()
        NastavDatovyZdroj()
    End Sub
#End Region

#Region "Funkcie"
    Private Sub uPanelKartaPohybyZaSklady_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        If loaded Then Exit Sub

        loaded = False
        NastavBarNadpis("Pohyby za sklady, typy a dátumy")


        ' Must run before NastavDatovyZdroj, which needs the warehouse combo to hold a ListSklad.
        NastavHodnotyFiltrovPanelu()

        NastavDatovyZdroj()

        ' nastavStlpce applies only non-None types and a non-empty format string. Prijem_mj gets
        ' Custom for both display and group format, and the other four columns get a Custom
        ' display format only.
        nastavStlpce("Prijem_mj", DevExpress.Utils.FormatType.Custom, String.Empty, DevExpress.Utils.FormatType.Custom)
        nastavStlpce("Vydaj_mj", DevExpress.Utils.FormatType.Custom, "", DevExpress.Utils.FormatType.None)
        nastavStlpce("Zostatok", DevExpress.Utils.FormatType.Custom, "", DevExpress.Utils.FormatType.None)
        nastavStlpce("CenaBezDph", DevExpress.Utils.FormatType.Custom, "", DevExpress.Utils.FormatType.None)
        nastavStlpce("CenaDPH", DevExpress.Utils.FormatType.Custom, "", DevExpress.Utils.FormatType.None)

        ' Set last, so filter changes made above did not start extra reloads.
        loaded = True

    End Sub

    ''' <summary>
    ''' Gives the grid keyboard focus once the base panel is initialised.
    ''' </summary>
    Private Sub uPanelKartaPohybyZaSklady_PoInitPanelu(ByVal PanelGrid As ObneDor.Fw.Win.uPanelGrid) Handles Me.PoInitPanelu
        Me.GridControl.Select()
    End Sub


    ''' <summary>
    ''' Rebuilds the single-period rows. It reads each document agenda's read permission, picks the
    ''' tPolFS items by warehouse selection, adds the opening row and then one row per item, stores
    ''' the closing balance and binds the result.
    ''' </summary>
    Private Sub NastavDatovyZdroj()

        ' Discards cached objects so that rows reflect current database values after a warehouse
        ' or year change.
        Uow?.DropIdentityMap()
        Dim vysledok As PohybyZaSkladyHelper = New PohybyZaSkladyHelper(Uow)

        Dim polozky As XPCollectionSun

        ' The combo must hold a ListSklad. If it is Nothing, reading .Oid fails.
        Dim oidSklad As Guid = DirectCast(BarEditItemSklad.EditValue, ListSklad).Oid

        Dim CitanieVE As eOpravnenieAgendaUzivatel
        ' One read-permission level is obtained for each of the four document agendas, and each
        ' level becomes its own criterion below.
        CitanieVE = (Me.ADE.AplikaciaDataEcoSun.AktualnyUzivatel).PristupAgendyCZV("OasisPolVE", eOpravnenieAgendaCo.Citanie, False)

        Dim CitaniePE As eOpravnenieAgendaUzivatel
        CitaniePE = (Me.ADE.AplikaciaDataEcoSun.AktualnyUzivatel).PristupAgendyCZV("OasisPolPE", eOpravnenieAgendaCo.Citanie, False)

        Dim CitanieVI As eOpravnenieAgendaUzivatel
        CitanieVI = (Me.ADE.AplikaciaDataEcoSun.AktualnyUzivatel).PristupAgendyCZV("OasisPolVI", eOpravnenieAgendaCo.Citanie, False)

        Dim CitaniePI As eOpravnenieAgendaUzivatel
        CitaniePI = (Me.ADE.AplikaciaDataEcoSun.AktualnyUzivatel).PristupAgendyCZV("OasisPolPI", eOpravnenieAgendaCo.Citanie, False)

        ' All four criteria are ANDed with the item filter, so an item must satisfy every agenda's
        ' rule.
        Dim filtrovatVE = DajOpravneniePoloziekPohybov(CitanieVE, "[DokladVE]")
        Dim filtrovatPE = DajOpravneniePoloziekPohybov(CitaniePE, "[DokladPE]")

        Dim filtrovatVI = DajOpravneniePoloziekPohybov(CitanieVI, "[DokladVI]")
        Dim filtrovatPI = DajOpravneniePoloziekPohybov(CitaniePI, "[DokladPI]")

        ' Three cases: the fixed Guid restricts items to the user's allowed warehouses, another
        ' non-empty Oid restricts them to that warehouse, and Guid.Empty takes the catalog item in
        ' any warehouse.
        If oidSklad = Guid.Parse("596e38f6-d9d4-442e-84d7-98a331708606") Then 'Všetky sklady
            ' The allowed warehouses come back as one string. An item passes when the text of its
            ' warehouse Oid occurs in that string.
            Dim povoleneSklady As String = uPanelGridKarta.DajPovoleneSklady(ADE, ADE.AplikaciaDataEcoSun.ROT.Aplikacia)
            polozky = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.And(
                CriteriaOperator.FromLambda(Of tPolFS)(Function(pol As tPolFS) pol.DokladFS.DL = True AndAlso pol.SkladKarta.Katalog.Oid = kartaDetail.Katalog.Oid AndAlso povoleneSklady.Contains(pol.SkladKarta.Sklad.Oid.ToString())),
                filtrovatVE, filtrovatPE, filtrovatPI, filtrovatVI))

        ElseIf oidSklad <> Guid.Empty Then
            ' Catalog and warehouse Oids are bound through the ? parameters rather than put into
            ' the text.
            polozky = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.And(CriteriaOperator.Parse("DokladFS.DL = True And SkladKarta.Katalog.Oid = ? And SkladKarta.Sklad.Oid = ?", kartaDetail.Katalog.Oid, oidSklad), filtrovatVE, filtrovatPE, filtrovatPI, filtrovatVI))
        Else
            polozky = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.And(CriteriaOperator.Parse("DokladFS.DL = True And SkladKarta.Katalog.Oid = ?", kartaDetail.Katalog.Oid), filtrovatVE, filtrovatPE, filtrovatPI, filtrovatVI))
        End If
        _dataSource = New XPCollectionSun(Uow, GetType(tPohybyZaSklady), False)

        Dim polozka As tPolFS

        ' Sorting is set before enumeration, so item rows follow the opening row in ascending
        ' document date.
        If polozky.Count > 0 Then
            polozky.Sorting.Clear()
            polozky.Sorting.Add(New SortProperty("DokladFS.Datum", SortingDirection.Ascending))

            _dataSource.Add(vysledok.GetFirstRowFromKarta(kartaDetail.Karta, kartaDetail.Katalog))


            For Each polozka In polozky
                _dataSource.Add(vysledok.GetRowFromPolozka(polozka))

            Next
        Else
            ' With no items, the grid shows only the opening row from the card.
            _dataSource.Add(vysledok.GetFirstRowFromKarta(kartaDetail.Karta, kartaDetail.Katalog))
        End If

        ' OrderBy is stable, so among rows with the same latest Datum the last added wins. For
        ' example, if the opening row and two items share the latest date, the second item's
        ' balance is taken. The list always holds the opening row, so LastOrDefault never falls
        ' back to 0 for lack of rows.
        Zostatok = _dataSource.Cast(Of tPohybyZaSklady).OrderBy(Function(d As tPohybyZaSklady) d.Datum).Select(Function(d As tPohybyZaSklady) d.Zostatok).LastOrDefault

        ' Hands the new collection to the base grid panel, which binds it to the grid.
        InitAsParent(_dataSource, Nothing, appWin, True, True, Nothing)

    End Sub

    ''' <summary>
    ''' Turns one agenda's read-permission level into a criterion on tPolFS. Levels not matched
    ''' below return Nothing.
    ''' </summary>
    Private Function DajOpravneniePoloziekPohybov(CitanieVE As eOpravnenieAgendaUzivatel, doklad As String) As CriteriaOperator
        Dim filtrovat = CType(Nothing, CriteriaOperator)

        If CitanieVE = eOpravnenieAgendaUzivatel.Nevidí Then
            filtrovat = Nothing
        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.SVlastnymZaznamom Then
            ' The "doklad IS NULL" alternative lets through items that have no document of this
            ' agenda's type. This keeps one agenda's ownership rule from excluding items that
            ' belong to the other agendas.
            filtrovat = CriteriaOperator.[Or](CriteriaOperator.Parse("VlastnikZaznamu = ?", Me.ADE.AplikaciaDataEcoSun.AktualnyUzivatel.Oid), CriteriaOperator.Parse(doklad + "IS NULL"))

        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.SVSkupine Then
            ' The bracketed part is a free join on tUzivatel. It is true when the user who owns
            ' the item (^ refers to the outer tPolFS) has the current user's group.
            filtrovat = CriteriaOperator.[Or](CriteriaOperator.Parse("VlastnikZaznamu = ? Or [<tUzivatel>][[^.VlastnikZaznamu]=Oid and Skupina=?]", Me.ADE.AplikaciaDataEcoSun.AktualnyUzivatel.Oid, Me.ADE.AplikaciaDataEcoSun.AktualnyUzivatel.Skupina.Oid), CriteriaOperator.Parse(doklad + "IS NULL"))

        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.VšetkySúbory Then
            filtrovat = CriteriaOperator.Parse(doklad + "IS NULL")
        End If

        Return filtrovat


    End Function

    ''' <summary>
    ''' Per-year step of the all-years mode. It uses the Uow and kartaDetail.Karta that the caller
    ''' has just set for that year, appends an opening row plus that year's items to
    ''' listPohybyZaSklady, and leaves binding to the caller.
    ''' </summary>
    Private Sub NastavDatovyZdrojPreVsetkyRoky()
        Uow?.DropIdentityMap()

        Dim vysledok As PohybyZaSkladyHelper = New PohybyZaSkladyHelper(Uow)

        Dim polozky As XPCollectionSun

        Dim oidSklad As Guid = DirectCast(BarEditItemSklad.EditValue, ListSklad).Oid

        Dim povoleneSklady As String = ""

        If oidSklad = Guid.Parse("596e38f6-d9d4-442e-84d7-98a331708606") Then 'Všetky sklady
            povoleneSklady = uPanelGridKarta.DajPovoleneSklady(ADE, ADE.AplikaciaDataEcoSun.ROT.Aplikacia)
            polozky = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.FromLambda(Of tPolFS)(Function(pol As tPolFS) pol.DokladFS.DL = True AndAlso pol.SkladKarta.Katalog.Oid = kartaDetail.Katalog.Oid AndAlso povoleneSklady.Contains(pol.SkladKarta.Sklad.Oid.ToString())))
        ElseIf oidSklad <> Guid.Empty Then
            polozky = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.Parse("DokladFS.DL = True And SkladKarta.Katalog.Oid = ? And SkladKarta.Sklad.Oid = ?", kartaDetail.Katalog.Oid, oidSklad))
        Else
            polozky = New XPCollectionSun(Uow, GetType(tPolFS), CriteriaOperator.Parse("DokladFS.DL = True And SkladKarta.Katalog.Oid = ?", kartaDetail.Katalog.Oid))
        End If

        ' Every year processed adds its own opening row from that year's card.
        Dim novypr = CType(vysledok.GetFirstRowFromKarta(kartaDetail.Karta, kartaDetail.Katalog), tPohybyZaSklady)

        listPohybyZaSklady.Add(novypr)


        Dim polozka As tPolFS

        If polozky.Count > 0 Then
            polozky.Sorting.Clear()
            polozky.Sorting.Add(New SortProperty("DokladFS.Datum", SortingDirection.Ascending))


            For Each polozka In polozky
                listPohybyZaSklady.Add(CType(vysledok.GetRowFromPolozka(polozka), tPohybyZaSklady))

            Next
        End If

        Zostatok += listPohybyZaSklady.OrderBy(Function(d As tPohybyZaSklady) d.Datum).Select(Function(d As tPohybyZaSklady) d.Zostatok).LastOrDefault

    End Sub


    ''' <summary>
    ''' Transfer rows are shaded light gray. HighPriority makes this color take precedence over
    ''' other appearances set on the row.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridView.RowStyle
        ' GetRow gives Nothing for group rows, which the check below skips.
        Dim vvv As Object = DirectCast(sender, bGridView).GetRow(e.RowHandle)

        If vvv IsNot Nothing Then
            Dim prow As tPohybyZaSklady = CType(vvv, tPohybyZaSklady)
            If prow.MovementKind = eTpoh.Prevod Then
                e.Appearance.BackColor = System.Drawing.Color.LightGray
                e.HighPriority = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the total summary receives a value here, and only in calls that carry a data row. The
    ''' total therefore shows Zostatok rather than a sum of per-row balances, and custom group
    ''' summaries get no value from this handler.
    ''' </summary>
    Private Sub Grid_CustomSummary(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView.CustomSummaryCalculate
        If e.IsTotalSummary AndAlso e.Row IsNot Nothing Then
            e.TotalValue = Zostatok
        End If
    End Sub

    ''' <summary>
    ''' A missing column is ignored. Default arguments leave the existing formats unchanged.
    ''' </summary>
    Private Sub nastavStlpce(ByVal lNazov As String,
                           Optional ByVal lDisplayFormat As DevExpress.Utils.FormatType = DevExpress.Utils.FormatType.None,
                           Optional ByVal lFormatString As String = "",
                           Optional ByVal lGroupFormat As DevExpress.Utils.FormatType = DevExpress.Utils.FormatType.None)
        Dim stlpec As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns(lNazov)
        If stlpec IsNot Nothing Then
            If lDisplayFormat <> DevExpress.Utils.FormatType.None Then stlpec.DisplayFormat.FormatType = lDisplayFormat
            If lGroupFormat <> DevExpress.Utils.FormatType.None Then stlpec.GroupFormat.FormatType = lGroupFormat
            If Not String.IsNullOrEmpty(lFormatString) Then stlpec.DisplayFormat.FormatString = lFormatString
        End If
    End Sub

    ''' <summary>
    ''' Called with the quantity, sale price and purchase price formats. After Load it reloads data
    ''' and may switch the period to "Všetky roky", which, with loaded True, raises the period
    ''' handler when the value changes.
    ''' </summary>
    Public Overrides Sub SetValuesFormat(ByVal lFormatMnozstva As String, ByVal lFormatPredajCeny As String, ByVal lFormatNakupCeny As String)

        If loaded Then
            NastavDatovyZdroj()
            If ADE.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NastavitPrehlad5NaVsetkyRoky OrElse oAplikaciaData.SpolocneAppData.TelneFen OrElse oAplikaciaData.SpolocneAppData.ZenleTix Then
                BarEditItemObdobie.EditValue = "Všetky roky"
            End If

        End If

        ' Quantity columns get the quantity format, CenaBezDph and CenaDPH get the sale price
        ' format, and ON1 and ON2 get the purchase price format.
        If GridView.Columns("Prijem_mj") IsNot Nothing Then
            GridView.Columns("Prijem_mj").DisplayFormat.FormatString = lFormatMnozstva
            GridView.Columns("Prijem_mj").GroupFormat.FormatString = lFormatMnozstva
        End If
        If GridView.Columns("Prijem") IsNot Nothing Then
            GridView.Columns("Prijem").DisplayFormat.FormatString = lFormatMnozstva
        End If

        If GridView.Columns("Vydaj_mj") IsNot Nothing Then
            GridView.Columns("Vydaj_mj").DisplayFormat.FormatString = lFormatMnozstva
        End If
        If GridView.Columns("Vydaj") IsNot Nothing Then
            GridView.Columns("Vydaj").DisplayFormat.FormatString = lFormatMnozstva
        End If

        If GridView.Columns("Zostatok") IsNot Nothing Then
            GridView.Columns("Zostatok").DisplayFormat.FormatString = lFormatMnozstva
        End If


        If GridView.Columns("CenaBezDph") IsNot Nothing Then
            GridView.Columns("CenaBezDph").DisplayFormat.FormatString = lFormatPredajCeny
        End If
        If GridView.Columns("CenaDPH") IsNot Nothing Then
            GridView.Columns("CenaDPH").DisplayFormat.FormatString = lFormatPredajCeny
        End If

        ' Removes any grouping by warehouse that a saved layout may have applied.
        If GridView.Columns("Sklad.Cislo") IsNot Nothing Then
            GridView.Columns("Sklad.Cislo").GroupIndex = -1
        End If

        If GridView.Columns("ON1") IsNot Nothing Then
            GridView.Columns("ON1").DisplayFormat.FormatString = lFormatNakupCeny
        End If

        If GridView.Columns("ON2") IsNot Nothing Then
            GridView.Columns("ON2").DisplayFormat.FormatString = lFormatNakupCeny
        End If
        ' Both summary setups index these three columns without checking them, so they run only
        ' when all three exist.
        If GridView.Columns("Prijem_mj") IsNot Nothing AndAlso GridView.Columns("Vydaj_mj") IsNot Nothing AndAlso GridView.Columns("Zostatok") IsNot Nothing Then
            NastavGroupSummary(lFormatMnozstva)
            NastavTotalSummary(lFormatMnozstva)

        End If
    End Sub

    ''' <summary>
    ''' Income and issue are summed per group, while Zostatok uses a Custom type that
    ''' Grid_CustomSummary does not fill for groups. Clearing first keeps repeated calls from
    ''' stacking items.
    ''' </summary>
    Private Sub NastavGroupSummary(lFormatMnozstva As String)
        GridView.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded

        GridView.GroupSummary.Clear()
        Dim gridGroupSummaryItem1 As New DevExpress.XtraGrid.GridGroupSummaryItem()

        gridGroupSummaryItem1.FieldName = "Prijem_mj"
        gridGroupSummaryItem1.SummaryType = DevExpress.Data.SummaryItemType.Sum
        gridGroupSummaryItem1.DisplayFormat = lFormatMnozstva
        gridGroupSummaryItem1.ShowInGroupColumnFooter = GridView.Columns("Prijem_mj")

        GridView.GroupSummary.Add(gridGroupSummaryItem1)

        Dim gridGroupSummaryItem2 As New DevExpress.XtraGrid.GridGroupSummaryItem()

        gridGroupSummaryItem2.FieldName = "Vydaj_mj"
        gridGroupSummaryItem2.SummaryType = DevExpress.Data.SummaryItemType.Sum
        gridGroupSummaryItem2.DisplayFormat = lFormatMnozstva
        gridGroupSummaryItem2.ShowInGroupColumnFooter = GridView.Columns("Vydaj_mj")

        GridView.GroupSummary.Add(gridGroupSummaryItem2)

        Dim gridGroupSummaryItem3 As New DevExpress.XtraGrid.GridGroupSummaryItem()

        gridGroupSummaryItem3.FieldName = "Zostatok"
        gridGroupSummaryItem3.SummaryType = DevExpress.Data.SummaryItemType.Custom
        gridGroupSummaryItem3.DisplayFormat = lFormatMnozstva
        gridGroupSummaryItem3.ShowInGroupColumnFooter = GridView.Columns("Zostatok")

        GridView.GroupSummary.Add(gridGroupSummaryItem3)

    End Sub

    ''' <summary>
    ''' Each column's summary is cleared before adding, so repeated SetValuesFormat calls leave
    ''' exactly one footer item per column.
    ''' </summary>
    Private Sub NastavTotalSummary(lFormatMnozstva As String)
        GridView.OptionsView.ShowFooter = True

        Dim gridGroupSummaryItem1 As New DevExpress.XtraGrid.GridColumnSummaryItem()
        gridGroupSummaryItem1.FieldName = "Prijem_mj"
        gridGroupSummaryItem1.SummaryType = DevExpress.Data.SummaryItemType.Sum
        gridGroupSummaryItem1.DisplayFormat = lFormatMnozstva

        GridView.Columns("Prijem_mj").Summary.Clear()
        GridView.Columns("Prijem_mj").Summary.Add(gridGroupSummaryItem1)

        Dim gridGroupSummaryItem2 As New DevExpress.XtraGrid.GridColumnSummaryItem()

        gridGroupSummaryItem2.FieldName = "Vydaj_mj"
        gridGroupSummaryItem2.SummaryType = DevExpress.Data.SummaryItemType.Sum
        gridGroupSummaryItem2.DisplayFormat = lFormatMnozstva

        GridView.Columns("Vydaj_mj").Summary.Clear()
        GridView.Columns("Vydaj_mj").Summary.Add(gridGroupSummaryItem2)


        Dim gridGroupSummaryItem3 As New DevExpress.XtraGrid.GridColumnSummaryItem()

        gridGroupSummaryItem3.FieldName = "Zostatok"
        gridGroupSummaryItem3.SummaryType = DevExpress.Data.SummaryItemType.Custom
        gridGroupSummaryItem3.DisplayFormat = lFormatMnozstva

        GridView.Columns("Zostatok").Summary.Clear()
        GridView.Columns("Zostatok").Summary.Add(gridGroupSummaryItem3)
    End Sub


    ''' <summary>
    ''' Looks up the card of the same catalog item in the newly chosen warehouse, within the current
    ''' Uow, then reloads.
    ''' </summary>
    Private Sub BarEditItemSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemSklad.EditValueChanged
        If loaded = False Then Exit Sub
        kartaDetail.Karta = CType((Uow), Session).FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ?", kartaDetail.Katalog.Oid, DirectCast(BarEditItemSklad.EditValue, ListSklad).Oid))
        NastavDatovyZdroj()
    End Sub

    ''' <summary>
    ''' "Všetky roky" loads year after year into listPohybyZaSklady and binds it directly. Any other
    ''' value opens that single year's unit of work and reloads normally.
    ''' </summary>
    Private Sub BarEditItemObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemObdobie.EditValueChanged
        If loaded = False Then Exit Sub

        ' Option Compare Text makes this comparison case-insensitive.
        If BarEditItemObdobie.EditValue.ToString = "Všetky roky" Then


            Zostatok = 0
            listPohybyZaSklady = New List(Of tPohybyZaSklady)
            ' When every main year is a calendar year, the loop follows the dictionary order and
            ' stops after the current calendar year.
            If Uow.AplikaciaData.ROTDict.HlavneRoky.Values.All(Function(appRok) appRok.JeKalendarny) Then
                For Each roth As KeyValuePair(Of String, AppRok) In Uow.AplikaciaData.ROTDict.HlavneRoky
                    ' Uow is replaced on every pass, so after the loop the panel keeps the last
                    ' processed year's unit of work.
                    Uow = CType(DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, roth.Value.Rok, eAplikaciaTyp.EcoSun, "1"), UnitOfWorkSun)
                    kartaDetail.Karta = CType((Uow), Session).FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ?", kartaDetail.Katalog.Oid, DirectCast(BarEditItemSklad.EditValue, ListSklad).Oid))
                    NastavDatovyZdrojPreVsetkyRoky()
                    ' The dictionary key must be numeric text, or CInt throws.
                    If CInt(roth.Value.Rok) = DateTime.Now.Year Then Exit For
                Next
            Else
                ' For non-calendar years, the loop goes by start date. Years starting after today
                ' are skipped, and the loop stops after the year containing today. With three
                ' years where the second contains today, the first two are loaded.
                For Each rok As AppRok In Uow.AplikaciaData.ROTDict.HlavneRoky.Values.OrderBy(Function(x) x.RokuZaciatok)
                    If rok.RokuZaciatok.Date > Date.Today Then Exit For
                    Uow = CType(DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, rok.Rok, eAplikaciaTyp.EcoSun, "1"), UnitOfWorkSun)
                    kartaDetail.Karta = CType((Uow), Session).FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ?", kartaDetail.Katalog.Oid, DirectCast(BarEditItemSklad.EditValue, ListSklad).Oid))
                    NastavDatovyZdrojPreVsetkyRoky()
                    If rok.ObsahujeDatum(Date.Today) Then Exit For
                Next
            End If
            ' The accumulated list is bound directly, bypassing _dataSource and InitAsParent.
            GridControl.DataSource = listPohybyZaSklady
        Else
            Dim hh As AppRok = Nothing

            ' A non-calendar year is opened by its string key. Otherwise, including when the key
            ' is not found, the value must convert to Integer.
            If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(CStr(BarEditItemObdobie.EditValue), hh) AndAlso hh.JeKalendarny = False Then
                Uow = CType(DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CStr(BarEditItemObdobie.EditValue), eAplikaciaTyp.EcoSun, "1"), UnitOfWorkSun)
            Else
                Uow = CType(DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BarEditItemObdobie.EditValue), eAplikaciaTyp.EcoSun, "1"), UnitOfWorkSun)
            End If
            kartaDetail.Karta = CType((Uow), Session).FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ?", kartaDetail.Katalog.Oid, DirectCast(BarEditItemSklad.EditValue, ListSklad).Oid))
            ' Rebuilds the rows from the new year's data through the normal single-period path.
            NastavDatovyZdroj()
        End If
    End Sub

    ''' <summary>
    ''' Colors whole rows with non-zero income. If a condition with the same expression already
    ''' exists for the column, only its color is updated, so repeated calls add no duplicate.
    ''' </summary>
    Public Sub ZvyraznitPrijem()
        Dim conditionExpression As String = String.Format("[{0}]<>0", "Prijem_mj")
        Dim column As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns("Prijem_mj")
        Dim spolCondition As DevExpress.XtraGrid.StyleFormatCondition = UzJeConditionExpresion(conditionExpression, column)

        If spolCondition IsNot Nothing Then
            spolCondition.Appearance.ForeColor = Konstanty.ColorPrijmu
        Else
            Dim formatCondition1 As New DevExpress.XtraGrid.StyleFormatCondition()
            formatCondition1.ApplyToRow = True
            formatCondition1.Appearance.ForeColor = Konstanty.ColorPrijmu
            formatCondition1.Appearance.Options.UseForeColor = True
            formatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            formatCondition1.Expression = conditionExpression
            GridView.FormatConditions.Add(formatCondition1)
        End If
    End Sub

    ''' <summary>
    ''' Colors only the Zostatok cell when the balance is negative.
    ''' </summary>
    Public Sub ZvyraznitMinusStav()
        Dim conditionExpression As String = String.Format("[{0}]<0", "Zostatok")
        Dim column As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns("Zostatok")
        Dim spolCondition As DevExpress.XtraGrid.StyleFormatCondition = UzJeConditionExpresion(conditionExpression, column)

        If spolCondition IsNot Nothing Then
            spolCondition.Appearance.ForeColor = Fw.Win.SpolFun.ColorZapornyStav(Me)
        Else
            Dim formatCondition1 As New DevExpress.XtraGrid.StyleFormatCondition()
            formatCondition1.ApplyToRow = False
            formatCondition1.Appearance.ForeColor = Fw.Win.SpolFun.ColorZapornyStav(Me)
            formatCondition1.Appearance.Options.UseForeColor = True
            formatCondition1.Column = column
            formatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            formatCondition1.Expression = conditionExpression
            GridView.FormatConditions.Add(formatCondition1)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same negative-balance expression but colors the MJ cell. Because the lookup
    ''' includes the column, this condition stays separate from the Zostatok one.
    ''' </summary>
    Public Sub ZvyraznitMinusMJ()
        Dim conditionExpression As String = String.Format("[{0}]<0", "Zostatok")
        Dim column As DevExpress.XtraGrid.Columns.GridColumn = GridView.Columns("MJ")
        Dim spolCondition As DevExpress.XtraGrid.StyleFormatCondition = UzJeConditionExpresion(conditionExpression, column)

        If spolCondition IsNot Nothing Then
            spolCondition.Appearance.ForeColor = Fw.Win.SpolFun.ColorZapornyStav(Me)
        Else
            Dim formatCondition1 As New DevExpress.XtraGrid.StyleFormatCondition()
            formatCondition1.ApplyToRow = False
            formatCondition1.Appearance.ForeColor = Fw.Win.SpolFun.ColorZapornyStav(Me)
            formatCondition1.Appearance.Options.UseForeColor = True
            formatCondition1.Column = column
            formatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            formatCondition1.Expression = conditionExpression
            GridView.FormatConditions.Add(formatCondition1)
        End If
    End Sub

    ''' <summary>
    ''' Fills the warehouse combo and selects the card's warehouse, then builds the period list with
    ''' a "Všetky roky" entry and shows the filter bar.
    ''' </summary>
    Private Sub NastavHodnotyFiltrovPanelu()
        RepositoryItemComboBoxSklad.Items.AddRange(ZoznamSkladov)
        ' Requires a card. The selected item comes from the cached ZoznamSkladov list.
        BarEditItemSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, kartaDetail.Karta.Sklad.Oid)

        _dataTable = New DataTable()
        _dataTable.Columns.Add(New DataColumn("Rok", GetType(String)))
        _dataTable.Columns.Add(New DataColumn("Popis", GetType(String)))

        Dim dataRow = _dataTable.NewRow()

        ' The same "Všetky roky" row goes before the years, or after them when TelneFen is set. In
        ' both cases it is added only once.
        If Not Uow.AplikaciaData.SpolocneAppData.TelneFen Then
            dataRow("Rok") = "Všetky roky"
            _dataTable.Rows.Add(dataRow)

            SpolFun.NastavRoky(_dataTable, BarEditItemObdobie, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData)
        Else
            SpolFun.NastavRoky(_dataTable, BarEditItemObdobie, Uow.AplikaciaData.ROTDict.HlavneRoky, Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData)

            dataRow("Rok") = "Všetky roky"
            _dataTable.Rows.Add(dataRow)
        End If

        ' Clears the old binding before attaching the new table.
        CType(BarEditItemObdobie.Edit, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).DataSource = Nothing
        CType(BarEditItemObdobie.Edit, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).DataSource = _dataTable

        BarFilter.Visible = True
        BarEditItemSklad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarEditItemObdobie.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub


    ''' <summary>
    ''' Releases what the panel owns, including whichever unit of work is current after year
    ''' switches.
    ''' </summary>
    Private Sub uPanelKartaPohybyZaSklady_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

        If _dataTable IsNot Nothing Then _dataTable.Dispose()
        If _dataSource IsNot Nothing Then _dataSource.Dispose()

        If Uow IsNot Nothing Then Uow.Dispose()

        appWin = Nothing
    End Sub


    ''' <summary>
    ''' On income rows (Prijem not 0), price and total columns, matched case-insensitively by "cena"
    ''' or "spolu", show *** to users whose VidietMarzu access is Nie. A missing Prijem converts to
    ''' 0, so such rows are left visible.
    ''' </summary>
    Private Sub GridView_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView.CustomColumnDisplayText

        If e.Column.FieldName.ToLower.Contains("cena") Or e.Column.FieldName.ToLower.Contains("spolu") Then
            If CDec(GridView.GetListSourceRowCellValue(e.ListSourceRowIndex, "Prijem")) <> 0 Then
                If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ObneDor.Fw.Data.ePristup.Nie Then
                    e.DisplayText = "***"
                End If
            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Re-finds the card for the selected warehouse and reloads, like the warehouse handler.
    ''' </summary>
    Private Sub BarEditItemTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemTyp.EditValueChanged
        If loaded = False Then Exit Sub
        kartaDetail.Karta = CType((Uow), Session).FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ?", kartaDetail.Katalog.Oid, DirectCast(BarEditItemSklad.EditValue, ListSklad).Oid))
        NastavDatovyZdroj()

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick

    End Sub
End Class
End Namespace
