' Shows the movements of one stock card in a grid, in one of two modes picked by the panel-kind
' string: "CP/CD" lists tPolCPCD items and "OBJ" lists tPolOPF items. Loading, card refresh and
' each selector change rebuild the rows through NastavDatovyZdroj. It queries the items for the
' card's catalogue and the chosen warehouse, adds a leading row built from the card and one row
' per item via PohybyZaSkladyHelper, and binds the tPohybyZaSklady collection to the grid. The
' "Všetky roky" period instead walks the main years, opening a unit of work for each year and
' collecting rows into a plain list. The unit of work, the card detail and the saved filter string
' are shared by all handlers, and the loaded flag keeps selector changes made during setup from
' starting a rebuild.
Option Compare Text
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports System.Linq.Expressions
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data.Interfaces
Imports DevExpress.Utils
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Public Class uPanelKartaPohybyZaSkladyOBJaCPCD
    Inherits uPanelGrid

#Region "Zakladne premenne a property"

    ''' <summary>
    ''' Holds the card being shown together with its catalogue. Queries filter by Katalog.Oid, which
    ''' stays fixed, while Karta is swapped whenever the warehouse or year changes.
    ''' </summary>
    Private Structure DetailKarty
        Public ReadOnly Katalog As tKatalog
        Public Property Karta As tKarta
            Get
                Return _karta
            End Get
            Set(value As tKarta)
                _karta = value
            End Set
        End Property

        Private _karta As tKarta
        ''' <summary>
        ''' A Nothing card leaves both Karta and Katalog as Nothing.
        ''' </summary>
        Public Sub New(lKarta As tKarta)
            MyClass.New()
            If lKarta IsNot Nothing Then
                Karta = lKarta
                ' Katalog is ReadOnly, so it can only be set here. Swapping the card through the
                ' Karta property keeps the original catalogue.
                Katalog = lKarta.Katalog
            End If
        End Sub
    End Structure
    ''' <summary>
    ''' A Structure field, so the Karta setter changes this field in place. Copying it into a local
    ''' variable first would change only the copy.
    ''' </summary>
    Private kartaDetail As New DetailKarty
    Private ReadOnly Property ADE As UnitOfWorkEcoSun
        Get
            ' Gives typed access to the base panel's Uow. It is re-read on every call, so it
            ' follows each new unit of work created when the year changes.
            Return CType(Uow, UnitOfWorkEcoSun)
        End Get
    End Property

    Private _ZoznamSkladov As List(Of ListSklad)

    ''' <summary>
    ''' Built on first access with DajZoznamSkladov and cached for the panel's lifetime. The list
    ''' feeds both the warehouse combo and the lookup of the default warehouse.
    ''' </summary>
    Private ReadOnly Property ZoznamSkladov As List(Of ListSklad)
        Get
            If _ZoznamSkladov Is Nothing Then
                _ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, ADE, False, eAplikaciaTyp.EcoSun)
            End If

            Return _ZoznamSkladov
        End Get
    End Property

    Private _dataSource As XPCollectionSun = Nothing
    ''' <summary>
    ''' Collects rows across several years for the "Všetky roky" view. The period handler replaces
    ''' it with a new list before each run, because NastavDatovyZdrojPreVsetkyRoky only appends.
    ''' </summary>
    Private listPohybyZaSklady As New List(Of tPohybyZaSklady)
    Private appWin As AplikaciaWin
    Private _dataTable As DataTable = Nothing


    ''' <summary>
    ''' Creates the panel's own unit of work for the current period. The panel kind picks the
    ''' detail-settings and layout keys. Any value other than "CP/CD" or "OBJ" leaves both keys
    ''' unset, and NastavDatovyZdroj then builds no rows.
    ''' </summary>
    Public Sub New(pAkyPanel As String, lKarta As tKarta, lAppWin As AplikaciaWin, lPozadovanyTabIndex As Integer)
        InitializeComponent()
        appWin = lAppWin
        Uow = New UnitOfWorkEcoSun(appWin.AplikaciaData)
        Uow.ParamObjekt = New ParametreObdobiaPreUow(appWin.AplikaciaData.ROT.Obdobie, 12)
        If pAkyPanel = "CP/CD" Then
            DC_Postfix = "KPZSC"          'co v details setting
            TypLayout = "KPZSC"
        End If
        If pAkyPanel = "OBJ" Then
            DC_Postfix = "KPZSObj"        'co v details setting
            TypLayout = "KPZSObj"            'co v layout  rockPohybov
        End If

        ' The main bar is hidden because this panel works only through the filter bar filled in
        ' NastavHodnotyFiltrovPanelu.
        NechcemEditEnter = True
        BarHlavny.Visible = False
        Me.kartaDetail = New DetailKarty(lKarta)
        akyPanel = pAkyPanel
    End Sub

    ''' <summary>
    ''' Switches the panel to another card. The selectors are refilled first, because
    ''' NastavDatovyZdroj reads the selected warehouse from BarEditItemSklad.
    ''' </summary>
    Public Overloads Sub ObnovKartu(lKarta As tKarta)
        Me.kartaDetail = New DetailKarty(lKarta)
        NastavHodnotyFiltrovPanelu()

        NastavDatovyZdroj()
    End Sub

#End Region

#Region "Metody pre pracu s panelom"

    Private loaded As Boolean
    ''' <summary>
    ''' Runs setup only once and never in the designer. loaded stays False until the end, so the
    ''' EditValueChanged handlers fired while the selectors get their values skip their own
    ''' rebuilds.
    ''' </summary>
    Private Sub uPanelKartaPohybyZaSklady_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        If Not loaded Then
            Me.GetLinkObjectForPlainProperty = True
            loaded = False
            Me.NastavBarNadpis("Pohyby za sklady a obdobie")
            NastavHodnotyFiltrovPanelu()
            NastavDatovyZdroj()

            loaded = True
        End If
    End Sub

    Private Sub uPanelKartaPohybyZaSklady_PoInitPanelu(ByVal PanelGrid As uPanelGrid) Handles Me.PoInitPanelu
        ' Gives the grid focus once the base panel has finished initialising.
        Me.GridControl.Select()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid rows for the current card, warehouse and fulfilment filter in the current
    ''' unit of work. Example for "CP/CD": three matching items produce four rows, the card row
    ''' first and then the three items newest first by DokladCPCD.Datum.
    ''' </summary>
    Private Sub NastavDatovyZdroj()
        If akyPanel = "CP/CD" Then
            ' Dropping the identity map makes the queries below load fresh objects rather than
            ' reuse cached ones from an earlier rebuild.
            If Me.Uow IsNot Nothing Then Me.Uow.DropIdentityMap()

            Dim cpcdHelper = New PohybyZaSkladyHelper(CType(Uow, UnitOfWorkEcoSun))

            Dim lSklad = CType(Me.BarEditItemSklad.EditValue, ListSklad).Oid
            Dim cusrPristupPolozky = ADE.AplikaciaDataEcoSun.AktualnyUzivatel.PristupAgendyCZV("OasisPolozkyCennikov", eOpravnenieAgendaCo.Citanie)
            ' The permission filter limits items through their VlastnikZaznamu and the DokladCPCD
            ' reference, following the user's reading right.
            Dim sklPolFilter = DajOpravneniePoloziekPohybov(cusrPristupPolozky, "[DokladCPCD]")

            Dim lPolCPCDCollection As XPCollectionSun
            ' A selected warehouse equal to this fixed GUID switches the query to every warehouse
            ' that DajPovoleneSklady returns, matched by the warehouse Oid as a string.
            If lSklad = Guid.Parse("596E38F6-D9D4-442E-84D7-98A331708606") Then
                Dim lPovoleneSklady = uPanelGridKarta.DajPovoleneSklady(ADE, ADE.AplikaciaDataEcoSun.ROT.Aplikacia)
                lPolCPCDCollection = New XPCollectionSun(Me.Uow, GetType(tPolCPCD), CriteriaOperator.And(
                    CriteriaOperator.FromLambda(Of tPolCPCD)(Function(pol) pol.SkladKarta.Katalog.Oid = kartaDetail.Katalog.Oid AndAlso lPovoleneSklady.Contains(
                    pol.SkladKarta.Sklad.Oid.ToString)), sklPolFilter
                ))
            Else
                ' Guid.Empty means no warehouse restriction: only the catalogue is matched.
                If lSklad <> Guid.Empty Then
                    lPolCPCDCollection = New XPCollectionSun(Me.Uow, GetType(tPolCPCD), CriteriaOperator.And(CriteriaOperator.Parse("SkladKarta.Katalog.Oid = ? And SkladKarta.Sklad.Oid = ?",
                    Me.kartaDetail.Katalog.Oid, lSklad), sklPolFilter))
                Else
                    lPolCPCDCollection = New XPCollectionSun(Me.Uow, GetType(tPolCPCD), CriteriaOperator.And(CriteriaOperator.Parse("SkladKarta.Katalog.Oid = ?",
                    Me.kartaDetail.Katalog.Oid), sklPolFilter))
                End If
            End If

            ' Passing False creates an empty collection that is filled only by the Add calls
            ' below, not loaded from the database.
            _dataSource = New XPCollectionSun(Me.Uow, GetType(tPohybyZaSklady), False)

            If lPolCPCDCollection.Count > 0 Then
                lPolCPCDCollection.Sorting.Clear()
                lPolCPCDCollection.Sorting.Add(New DevExpress.Xpo.SortProperty("DokladCPCD.Datum", DevExpress.Xpo.DB.SortingDirection.Descending))
                ' The card row always comes first, and it is also the only row when no items
                ' match.
                _dataSource.Add(cpcdHelper.GetFirstRowFromKarta(Me.kartaDetail.Karta, Me.kartaDetail.Katalog))
                For Each pol In lPolCPCDCollection
                    _dataSource.Add(cpcdHelper.GetRowFromPolozka(pol))

                Next

            Else
                _dataSource.Add(cpcdHelper.GetFirstRowFromKarta(Me.kartaDetail.Karta, Me.kartaDetail.Katalog))
            End If

            ' Rebinds the grid to the new collection on every rebuild.
            Me.InitAsParent(_dataSource, Nothing, appWin, True, True, Nothing)

            ' Reapplies the filter the user had, so a rebuild does not drop the grid's filter.
            If Not String.IsNullOrEmpty(UlozenyFilterExpression) Then
                GridView.ActiveFilterString = UlozenyFilterExpression
            End If
            If _dataSource Is Nothing OrElse _dataSource.Count = 0 Then
            End If
        End If
        If akyPanel = "OBJ" Then
            If Me.Uow IsNot Nothing Then Me.Uow.DropIdentityMap()
            Dim cpcdHelper = New PohybyZaSkladyHelper(CType(Uow, UnitOfWorkEcoSun))

            Dim lSklad = CType(Me.BarEditItemSklad.EditValue, ListSklad).Oid

            ' Reading rights for the two order agendas. Each one feeds
            ' DajOpravneniePoloziekPohybov together with one document reference.
            Dim cusrPristupPFD = ADE.AplikaciaDataEcoSun.AktualnyUzivatel.PristupAgendyCZV("OasisPolPFD_OBJV", eOpravnenieAgendaCo.Citanie)
            Dim cusrPristupPFV = ADE.AplikaciaDataEcoSun.AktualnyUzivatel.PristupAgendyCZV("OasisPolPFV_OBJD", eOpravnenieAgendaCo.Citanie)

            Dim sklPolFilterPFV = DajOpravneniePoloziekPohybov(cusrPristupPFD, "[DokladODPFV]")
            Dim sklPolFilterPFD = DajOpravneniePoloziekPohybov(cusrPristupPFV, "[DokladOVPFD]")
            ' All four criteria below are joined with CriteriaOperator.And, which skips Nothing
            ' operands. A permission level or fulfilment choice that yields Nothing therefore adds
            ' no condition.
            Dim sklPolFilterVybavenost = DajFilterVybavenosti()
            Dim lPolOPFCollection As XPCollectionSun

            If lSklad = Guid.Parse("596E38F6-D9D4-442E-84D7-98A331708606") Then
                Dim lPovoleneSklady = uPanelGridKarta.DajPovoleneSklady(ADE, ADE.AplikaciaDataEcoSun.ROT.Aplikacia)

                lPolOPFCollection = New XPCollectionSun(Me.Uow, GetType(tPolOPF), CriteriaOperator.And(
                    CriteriaOperator.FromLambda(Of tPolOPF)(Function(pol) pol.SkladKarta.Katalog.Oid = kartaDetail.Katalog.Oid AndAlso lPovoleneSklady.Contains(pol.SkladKarta.Sklad.Oid.ToString)),
                     sklPolFilterPFV, sklPolFilterPFD, sklPolFilterVybavenost))

            Else
                If lSklad <> Guid.Empty Then
                    lPolOPFCollection = New XPCollectionSun(Me.Uow, GetType(tPolOPF), CriteriaOperator.And(CriteriaOperator.Parse("SkladKarta.Katalog.Oid = ? And SkladKarta.Sklad.Oid = ?",
                    Me.kartaDetail.Katalog.Oid, lSklad), sklPolFilterPFV, sklPolFilterPFD, sklPolFilterVybavenost))
                Else
                    lPolOPFCollection = New XPCollectionSun(Me.Uow, GetType(tPolOPF), CriteriaOperator.And(CriteriaOperator.Parse("SkladKarta.Katalog.Oid = ?",
                    Me.kartaDetail.Katalog.Oid), sklPolFilterPFV, sklPolFilterPFD, sklPolFilterVybavenost))
                End If
            End If

            _dataSource = New XPCollectionSun(Me.Uow, GetType(tPohybyZaSklady), False)

            If lPolOPFCollection.Count > 0 Then
                lPolOPFCollection.Sorting.Clear()

                ' Same ordering as the CP/CD branch, newest first, here by DokladOPF.Datum.
                lPolOPFCollection.Sorting.Add(New DevExpress.Xpo.SortProperty("DokladOPF.Datum", DevExpress.Xpo.DB.SortingDirection.Descending))
                _dataSource.Add(cpcdHelper.GetFirstRowFromKarta(Me.kartaDetail.Karta, Me.kartaDetail.Katalog))

                For Each pol In lPolOPFCollection
                    _dataSource.Add(cpcdHelper.GetRowFromPolozka(pol))

                Next

            Else
                _dataSource.Add(cpcdHelper.GetFirstRowFromKarta(Me.kartaDetail.Karta, Me.kartaDetail.Katalog))
            End If
            Me.InitAsParent(_dataSource, Nothing, appWin, True, True, Nothing)

            If Not String.IsNullOrEmpty(UlozenyFilterExpression) Then
                GridView.ActiveFilterString = UlozenyFilterExpression
            End If

            If _dataSource Is Nothing OrElse _dataSource.Count = 0 Then
            End If


        End If
        ' Removing the handler before adding it keeps rebuilds from subscribing it more than once.
        ' RemoveHandler on a handler that is not attached does nothing.
        If oAplikaciaData.SpolocneAppData.Pelmevex Then
            RemoveHandler GridView.CustomSummaryCalculate, AddressOf GridView_CustomSummaryCalculate
            AddHandler GridView.CustomSummaryCalculate, AddressOf GridView_CustomSummaryCalculate
        End If

    End Sub


    ''' <summary>
    ''' Turns the fulfilment combo value into a condition on DokladOPF.Vybavena. An empty selector
    ''' counts as "Všetky", and it and any other value return Nothing, meaning no restriction.
    ''' </summary>
    Private Function DajFilterVybavenosti() As CriteriaOperator
        Dim str = If(BarEditItemVybavenost.EditValue?.ToString(), "Všetky")
        Select Case str
            Case "Vybavené"
                Return CriteriaOperator.Parse("DokladOPF.Vybavena = ? Or DokladOPF.Vybavena = ?", "V", "+")

            Case "Nevybavené"
                Return CriteriaOperator.Parse("DokladOPF.Vybavena = ? Or DokladOPF.Vybavena = ?", " ", "-")

            Case Else
                Return Nothing

        End Select


    End Function


    ''' <summary>
    ''' Maps the user's reading right to a row filter. CPLN and any value not listed return Nothing
    ''' (no restriction). CPVK keeps the user's own records, CPVS own records or records whose owner
    ''' is in the same group, and ZOZN keeps only rows whose document reference is NULL. CPVK and
    ''' CPVS also always keep the rows with a NULL reference.
    ''' </summary>
    Private Function DajOpravneniePoloziekPohybov(CitanieVE As eOpravnenieAgendaUzivatel, doklad As String) As CriteriaOperator
        Dim skladpohybFilter As CriteriaOperator = Nothing

        If CitanieVE = eOpravnenieAgendaUzivatel.CPLN Then
            skladpohybFilter = Nothing

        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.CPVK Then
            skladpohybFilter = CriteriaOperator.Or(CriteriaOperator.Parse("VlastnikZaznamu = ?", ADE.AplikaciaDataEcoSun.AktualnyUzivatel.Oid), CriteriaOperator.Parse(doklad + "IS NULL"))

        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.CPVS Then
            ' The bracketed subquery keeps a row when a tUzivatel with the row's owner Oid belongs
            ' to the current user's group.
            skladpohybFilter = CriteriaOperator.Or(CriteriaOperator.Parse("VlastnikZaznamu = ? Or [<tUzivatel>][[^.VlastnikZaznamu]=Oid and Skupina=?]", ADE.AplikaciaDataEcoSun.AktualnyUzivatel.Oid, ADE.AplikaciaDataEcoSun.AktualnyUzivatel.Skupina.Oid), CriteriaOperator.Parse(doklad + "IS NULL"))

        ElseIf CitanieVE = eOpravnenieAgendaUzivatel.ZOZN Then
            skladpohybFilter = CriteriaOperator.Parse(doklad + "IS NULL")

        End If
        Return skladpohybFilter

    End Function


    ''' <summary>
    ''' Appends rows for the card in the current unit of work to listPohybyZaSklady instead of
    ''' replacing _dataSource. The period handler calls it once per year after swapping the unit of
    ''' work and card, so every year adds its own card row followed by its items.
    ''' </summary>
    Private Sub NastavDatovyZdrojPreVsetkyRoky()
        If akyPanel = "CP/CD" Then
            If Me.Uow IsNot Nothing Then Me.Uow.DropIdentityMap()

            Dim cpcdHelper = New PohybyZaSkladyHelper(CType(Uow, UnitOfWorkEcoSun))

            Dim lSklad = CType(Me.BarEditItemSklad.EditValue, ListSklad).Oid
            Dim lPolCPCDCollection As XPCollectionSun
            If lSklad = Guid.Parse("596E38F6-D9D4-442E-84D7-98A331708606") Then
                Dim lPovoleneSklady = uPanelGridKarta.DajPovoleneSklady(ADE, ADE.AplikaciaDataEcoSun.ROT.Aplikacia)
                lPolCPCDCollection = New XPCollectionSun(Me.Uow, GetType(tPolCPCD), CriteriaOperator.FromLambda(Of tPolCPCD)(Function(pol) pol.SkladKarta.Katalog.Oid = kartaDetail.Katalog.Oid AndAlso lPovoleneSklady.Contains(pol.SkladKarta.Sklad.Oid.ToString)))
            Else

                If lSklad <> Guid.Empty Then
                    lPolCPCDCollection = New XPCollectionSun(Me.Uow, GetType(tPolCPCD), CriteriaOperator.Parse("SkladKarta.Katalog.Oid = ? And SkladKarta.Sklad.Oid = ?",
                        Me.kartaDetail.Katalog.Oid, lSklad))
                Else
                    lPolCPCDCollection = New XPCollectionSun(Me.Uow, GetType(tPolCPCD), CriteriaOperator.Parse("SkladKarta.Katalog.Oid = ?",
                        Me.kartaDetail.Katalog.Oid))
                End If
            End If

            ' The card row is added before the item count check, so a year without items still
            ' adds one row.
            listPohybyZaSklady.Add(cpcdHelper.GetFirstRowFromKarta(Me.kartaDetail.Karta, Me.kartaDetail.Katalog))
            If lPolCPCDCollection.Count > 0 Then
                lPolCPCDCollection.Sorting.Clear()
                ' Uses direction value 0 rather than Descending, so the order inside each year
                ' differs from the single-year view.
                lPolCPCDCollection.Sorting.Add(New DevExpress.Xpo.SortProperty("DokladCPCD.Datum", 0))

                For Each pol In lPolCPCDCollection
                    listPohybyZaSklady.Add(cpcdHelper.GetRowFromPolozka(pol))
                Next
            End If


        End If

        If akyPanel = "OBJ" Then
            If Me.Uow IsNot Nothing Then Me.Uow.DropIdentityMap()
            Dim objHelper = New PohybyZaSkladyHelper(CType(Uow, UnitOfWorkEcoSun))

            Dim lSklad = CType(Me.BarEditItemSklad.EditValue, ListSklad).Oid

            ' Only the fulfilment condition is combined here, with no permission criteria.
            Dim sklPolFilterVybavenost = DajFilterVybavenosti()
            Dim lPolOPFCollection As XPCollectionSun
            If lSklad = Guid.Parse("596E38F6-D9D4-442E-84D7-98A331708606") Then
                Dim lPovoleneSklady = uPanelGridKarta.DajPovoleneSklady(ADE, ADE.AplikaciaDataEcoSun.ROT.Aplikacia)

                lPolOPFCollection = New XPCollectionSun(Me.Uow, GetType(tPolOPF), CriteriaOperator.And(CriteriaOperator.FromLambda(Of tPolOPF)(Function(pol) pol.SkladKarta.Katalog.Oid = kartaDetail.Katalog.Oid AndAlso lPovoleneSklady.Contains(pol.SkladKarta.Sklad.Oid.ToString)), sklPolFilterVybavenost))
            Else

                If lSklad <> Guid.Empty Then
                    lPolOPFCollection = New XPCollectionSun(Me.Uow, GetType(tPolOPF), CriteriaOperator.And(CriteriaOperator.Parse("SkladKarta.Katalog.Oid = ? And SkladKarta.Sklad.Oid = ?",
                        Me.kartaDetail.Katalog.Oid, lSklad), sklPolFilterVybavenost))
                Else
                    lPolOPFCollection = New XPCollectionSun(Me.Uow, GetType(tPolOPF), CriteriaOperator.And(CriteriaOperator.Parse("SkladKarta.Katalog.Oid = ?",
                        Me.kartaDetail.Katalog.Oid), sklPolFilterVybavenost))
                End If
            End If

            listPohybyZaSklady.Add(objHelper.GetFirstRowFromKarta(Me.kartaDetail.Karta, Me.kartaDetail.Katalog))
            If lPolOPFCollection.Count > 0 Then
                lPolOPFCollection.Sorting.Clear()
                lPolOPFCollection.Sorting.Add(New DevExpress.Xpo.SortProperty("DokladOPF.Datum", 0))

                For Each pol In lPolOPFCollection
                    listPohybyZaSklady.Add(objHelper.GetRowFromPolozka(pol))
                Next
            End If
        End If

    End Sub

#End Region

#Region "Zvyraznenie"

    ''' <summary>
    ''' Greys out rows whose movement kind is Predaj. HighPriority makes this colour win over other
    ''' appearance settings.
    ''' </summary>
    Private Sub GridView1_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridView.RowStyle
        Dim view As bGridView = sender
        Dim row = view.GetRow(e.RowHandle)
        ' GetRow returns Nothing for handles without a data object, such as group rows, so those
        ' are skipped before the cast.
        If row IsNot Nothing AndAlso CType(row, tPohybyZaSklady).MovementKind = eTpoh.Predaj Then
            e.Appearance.BackColor = Color.LightGray
            e.HighPriority = True
        End If
    End Sub

#End Region

#Region "Formatovanie"

    ''' <summary>
    ''' Rebuilds the data only after the first load, because before that Load itself does the
    ''' rebuild. The footer summaries are reset on every call.
    ''' </summary>
    Public Overrides Sub SetValuesFormat(lFormatMnozstva As String, lFormatPredajCeny As String, lFormatNakupCeny As String)
        If loaded Then
            NastavDatovyZdroj()
        End If
        NastavTotalSummary(lFormatMnozstva)
    End Sub

    ''' <summary>
    ''' The "OBJ" panel totals the ordered, delivered and still-to-deliver quantities, while "CP/CD"
    ''' totals only Mnozstvo. Every summary uses the quantity format passed in.
    ''' </summary>
    Private Sub NastavTotalSummary(lFormatMnozstva As String)
        GridView.OptionsView.ShowFooter = True

        If akyPanel = "OBJ" Then

            ' Prepared for the non-Pelmevex case. With Pelmevex this object is not used and a
            ' Custom item takes its place.
            Dim lGridColumnSummaryItemObj As New GridColumnSummaryItem
            lGridColumnSummaryItemObj.FieldName = "ObjednaneMJ"
            lGridColumnSummaryItemObj.SummaryType = DevExpress.Data.SummaryItemType.Sum
            lGridColumnSummaryItemObj.DisplayFormat = lFormatMnozstva

            ' Clearing first stops repeated calls from stacking summaries. Pelmevex gets a Custom
            ' summary computed in GridView_CustomSummaryCalculate, and everyone else a plain Sum.
            GridView.Columns("ObjednaneMJ").Summary.Clear()
            If oAplikaciaData.SpolocneAppData.Pelmevex Then
                ' A Custom summary gets its value from GridView_CustomSummaryCalculate, which the
                ' data rebuild attaches for Pelmevex only.
                Dim ObjSum As GridColumnSummaryItem = New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "ObjednaneMJ", lFormatMnozstva)
                GridView.Columns("ObjednaneMJ").Summary.Add(ObjSum)
            Else
                GridView.Columns("ObjednaneMJ").Summary.Add(lGridColumnSummaryItemObj)
            End If


            Dim lGridColumnSummaryItemDod As New GridColumnSummaryItem
            lGridColumnSummaryItemDod.FieldName = "DodaneMJ"
            lGridColumnSummaryItemDod.SummaryType = DevExpress.Data.SummaryItemType.Sum
            lGridColumnSummaryItemDod.DisplayFormat = lFormatMnozstva

            GridView.Columns("DodaneMJ").Summary.Clear()
            If oAplikaciaData.SpolocneAppData.Pelmevex Then
                Dim DodSum As GridColumnSummaryItem = New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "DodaneMJ", lFormatMnozstva)
                GridView.Columns("DodaneMJ").Summary.Add(DodSum)
            Else
                GridView.Columns("DodaneMJ").Summary.Add(lGridColumnSummaryItemDod)
            End If

            Dim lGridColumnSummaryItemPoDod As New GridColumnSummaryItem
            lGridColumnSummaryItemPoDod.FieldName = "PotrebneDodatMJ"
            lGridColumnSummaryItemPoDod.SummaryType = DevExpress.Data.SummaryItemType.Sum
            lGridColumnSummaryItemPoDod.DisplayFormat = lFormatMnozstva

            GridView.Columns("PotrebneDodatMJ").Summary.Clear()
            If oAplikaciaData.SpolocneAppData.Pelmevex Then
                Dim PotreSum As GridColumnSummaryItem = New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "PotrebneDodatMJ", lFormatMnozstva)
                GridView.Columns("PotrebneDodatMJ").Summary.Add(PotreSum)
            Else
                GridView.Columns("PotrebneDodatMJ").Summary.Add(lGridColumnSummaryItemPoDod)
            End If
        End If

        If akyPanel = "CP/CD" Then

            Dim lGridColumnSummaryItemCena As New GridColumnSummaryItem
            lGridColumnSummaryItemCena.FieldName = "Mnozstvo"
            lGridColumnSummaryItemCena.SummaryType = DevExpress.Data.SummaryItemType.Sum
            lGridColumnSummaryItemCena.DisplayFormat = lFormatMnozstva

            GridView.Columns("Mnozstvo").Summary.Clear()
            ' Mnozstvo has no Pelmevex variant and is always a plain Sum.
            GridView.Columns("Mnozstvo").Summary.Add(lGridColumnSummaryItemCena)
        End If

    End Sub
    ''' <summary>
    ''' Running total shared by all custom summary items. It is reset at each Start step, so only
    ''' one calculation may use it at a time.
    ''' </summary>
    Dim suma As Decimal


    ''' <summary>
    ''' Pelmevex total used instead of a plain Sum. Rows with no document type code, or a code
    ''' containing "425", are left out. Example: rows of 10 and 5 where the second row's code
    ''' contains "425" give a total of 10.
    ''' </summary>
    Private Sub GridView_CustomSummaryCalculate(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs)
        ' Anything that is not a grid summary item is ignored.
        Dim item As GridSummaryItem = TryCast(e.Item, GridSummaryItem)
        If item Is Nothing Then Return

        Select Case e.SummaryProcess
            Case DevExpress.Data.CustomSummaryProcess.Start
                suma = 0D
            Case DevExpress.Data.CustomSummaryProcess.Calculate

                ' The row object is needed for its document type code, which decides whether the
                ' row counts.
                Dim row As tPohybyZaSklady = TryCast(GridView.GetRow(e.RowHandle), tPohybyZaSklady)
                If row Is Nothing Then Return
                Dim lTypDokPredZasoby = row?.DokladTyp?.Kod

                If String.IsNullOrEmpty(lTypDokPredZasoby) OrElse lTypDokPredZasoby.Contains("425") Then Return
                ' Reads the column named by the summary item, so the same handler serves
                ' ObjednaneMJ, DodaneMJ and PotrebneDodatMJ. Empty or DBNull cells add nothing.
                Dim value As Object = GridView.GetRowCellValue(e.RowHandle, item.FieldName)
                If value Is Nothing OrElse value Is DBNull.Value Then Return
                suma = suma + Convert.ToDecimal(value)
            Case DevExpress.Data.CustomSummaryProcess.Finalize
                e.TotalValue = suma
        End Select
    End Sub


#End Region

#Region "Ovladanie"

    ''' <summary>
    ''' The panel kind set in the constructor, "CP/CD" or "OBJ". It is checked by every method that
    ''' builds data, summaries or selectors.
    ''' </summary>
    Dim akyPanel As String
    Public UlozenyFilterExpression As String

    ''' <summary>
    ''' On a warehouse change, looks up the card of the same catalogue in the new warehouse.
    ''' FindObject gives Nothing when none exists. The grid filter is saved and restored around the
    ''' rebuild.
    ''' </summary>
    Private Sub BarEditItemSklad_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BarEditItemSklad.EditValueChanged
        If (loaded) Then
            Me.UlozenyFilterExpression = GridView.ActiveFilterString
            Me.kartaDetail.Karta = CType(Uow, Session).FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ?",
                        Me.kartaDetail.Katalog.Oid, CType(Me.BarEditItemSklad.EditValue, ListSklad).Oid))

            NastavDatovyZdroj()
            GridView.ActiveFilterString = Me.UlozenyFilterExpression


        End If

    End Sub

    ''' <summary>
    ''' A fulfilment change only rebuilds the rows, and the grid filter is kept across it.
    ''' </summary>
    Private Sub BarEditItemVybavenost_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemVybavenost.EditValueChanged
        If loaded Then

            UlozenyFilterExpression = GridView.ActiveFilterString
            NastavDatovyZdroj()
            GridView.ActiveFilterString = Me.UlozenyFilterExpression
        End If
    End Sub

    ''' <summary>
    ''' A year change opens a new unit of work for that year and looks the card up again in it,
    ''' because cards are found per year. "Všetky roky" gathers rows from every main year into one
    ''' list instead.
    ''' </summary>
    Private Sub BarEditItemObdobie_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BarEditItemObdobie.EditValueChanged

        If (loaded) Then
            UlozenyFilterExpression = GridView.ActiveFilterString
            If BarEditItemObdobie.EditValue.ToString() = "Všetky roky" Then
                ' Zostatok is cleared and the list renewed here, before any year is processed, so
                ' rows from an earlier run are not kept.
                Zostatok = 0.0
                listPohybyZaSklady = New List(Of tPohybyZaSklady)
                ' When all main years are calendar years, they are walked in the dictionary's
                ' order, and the loop stops after the year whose Rok equals the current calendar
                ' year.
                If Uow.AplikaciaData.ROTDict.HlavneRoky.Values.All(Function(appRok) appRok.JeKalendarny) Then
                    For Each rk In Uow.AplikaciaData.ROTDict.HlavneRoky
                        ' Each year gets its own unit of work, and this replaces Me.Uow. The card
                        ' found in it then drives NastavDatovyZdrojPreVsetkyRoky for that year.
                        Me.Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, rk.Value.Rok, eAplikaciaTyp.EcoSun, "1")
                        Me.kartaDetail.Karta = CType(Uow, Session).FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ?",
                           Me.kartaDetail.Katalog.Oid, CType(Me.BarEditItemSklad.EditValue, ListSklad).Oid))

                        NastavDatovyZdrojPreVsetkyRoky()
                        If CInt(rk.Value.Rok) = Date.Now.Year Then
                            Exit For
                        End If
                    Next
                Else
                    ' Otherwise years are walked by start date. The loop stops before any year
                    ' that begins after today, and after the year that contains today.
                    For Each rk In Uow.AplikaciaData.ROTDict.HlavneRoky.Values.OrderBy(Function(x) x.RokuZaciatok)

                        If rk.RokuZaciatok.Date > Date.Today Then Exit For
                        Me.Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, rk.Rok, eAplikaciaTyp.EcoSun, "1")

                        Me.kartaDetail.Karta = CType(Uow, Session).FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ?",
                           Me.kartaDetail.Katalog.Oid, CType(Me.BarEditItemSklad.EditValue, ListSklad).Oid))
                        NastavDatovyZdrojPreVsetkyRoky()
                        If rk.ObsahujeDatum(Date.Today) Then Exit For
                    Next
                End If

                ' The plain list is bound straight to the grid, bypassing InitAsParent and
                ' _dataSource.
                Me.GridControl.DataSource = listPohybyZaSklady
            Else
                Dim AppRok As AppRok = Nothing
                ' Keys of non-calendar years are passed to VytvorUOWPodlaRoka as strings. Every
                ' other value is converted to Integer, so a selected year must be numeric.
                If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(CType(BarEditItemObdobie.EditValue, String), AppRok) AndAlso (Not AppRok.JeKalendarny) Then
                    Me.Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, CType(Me.BarEditItemObdobie.EditValue, String), eAplikaciaTyp.EcoSun, "1")
                Else
                    Me.Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, CType(Me.BarEditItemObdobie.EditValue, Integer), eAplikaciaTyp.EcoSun, "1")
                End If
                Me.kartaDetail.Karta = Uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ?",
                        Me.kartaDetail.Katalog.Oid, CType(Me.BarEditItemSklad.EditValue, ListSklad).Oid))

                NastavDatovyZdroj()
            End If

            GridView.ActiveFilterString = Me.UlozenyFilterExpression
        End If
    End Sub
    ''' <summary>
    ''' Fills the warehouse, period and fulfilment selectors. For Pelmevex the "(Všetky sklady)"
    ''' entry, when present, replaces the card's own warehouse as the default.
    ''' </summary>
    Private Sub NastavHodnotyFiltrovPanelu()
        Me.RepositoryItemComboBoxSklad.Items.AddRange(ZoznamSkladov)
        ' Starts from the card's own warehouse, so kartaDetail.Karta must not be Nothing here.
        Me.BarEditItemSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, kartaDetail.Karta.Sklad.Oid)
        If Me.Uow.AplikaciaData.SpolocneAppData.Pelmevex Then
            ' Picks the warehouse entry whose Cislo is "(Všetky sklady)".
            Dim defSklad = (From sklad In ZoznamSkladov Where sklad.Cislo = "(Všetky sklady)").FirstOrDefault
            If defSklad IsNot Nothing Then
                Me.BarEditItemSklad.EditValue = defSklad
            End If
        End If


        ' A new table each time. The "Všetky roky" row sets only Rok and leaves Popis empty.
        _dataTable = New DataTable
        _dataTable.Columns.Add(New DataColumn("Rok", GetType(System.String)))
        _dataTable.Columns.Add(New DataColumn("Popis", GetType(System.String)))

        Dim row As DataRow = _dataTable.NewRow()

        ' The "Všetky roky" row is added before the years are filled in, and for TelneFen after
        ' them. This sets where it appears in the list.
        If Not Me.Uow.AplikaciaData.SpolocneAppData.TelneFen Then

            row("Rok") = "Všetky roky"

            _dataTable.Rows.Add(row)

            SpolFun.NastavRoky(_dataTable, Me.BarEditItemObdobie, Me.Uow.AplikaciaData.ROTDict.HlavneRoky, Me.Uow.AplikaciaData.ROT.AppRok.Rok, Me.Uow.AplikaciaData)
        Else

            SpolFun.NastavRoky(_dataTable, Me.BarEditItemObdobie, Me.Uow.AplikaciaData.ROTDict.HlavneRoky, Me.Uow.AplikaciaData.ROT.AppRok.Rok, Me.Uow.AplikaciaData)

            row("Rok") = "Všetky roky"

            _dataTable.Rows.Add(row)
        End If
        ' The lookup source is cleared before the new table is assigned.
        CType(Me.BarEditItemObdobie.Edit, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).DataSource = Nothing
        CType(Me.BarEditItemObdobie.Edit, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit).DataSource = _dataTable

        Me.BarFilter.Visible = True
        Me.BarEditItemSklad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Me.BarEditItemObdobie.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        If akyPanel = "OBJ" Then
            ' The fulfilment combo exists only in "OBJ" mode. Text editing is disabled, so only
            ' the three listed values can reach DajFilterVybavenosti.
            Dim comboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
            comboBox.Items.AddRange(New Object() {"Všetky", "Vybavené", "Nevybavené"})
            comboBox.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            Me.BarEditItemVybavenost.Edit = comboBox
            Me.BarEditItemVybavenost.EditValue = "Všetky"
            Me.BarEditItemVybavenost.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            Me.BarEditItemVybavenost.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' The table, the collection and the unit of work are all created and owned by this panel, so
    ''' they are disposed here. Once the year is switched, this is the last unit of work created.
    ''' </summary>
    Private Sub uPanelKartaPohybyZaSklady_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If _dataTable IsNot Nothing Then
            _dataTable.Dispose()
        End If

        If _dataSource IsNot Nothing Then _dataSource.Dispose()

        If Me.Uow IsNot Nothing Then Me.Uow.Dispose()

        appWin = Nothing
    End Sub
#End Region
    Dim Zostatok As Decimal

    ''' <summary>
    ''' Colours rows whose Tpoh equals 450 with ColorPrijmu. If a condition with the same expression
    ''' already exists, only its colour is set, so repeated calls do not add duplicates.
    ''' </summary>
    Public Sub ZvyraznitPrijem()
        ' The nested Format produces "[Tpoh]=450".
        Dim conditionExpression As String = String.Format(String.Format("[{0}]=450", "Tpoh"))
        Dim col = Me.GridView.Columns("Tpoh")

        Dim condition = UzJeConditionExpresion(conditionExpression, col)
        If condition IsNot Nothing Then
            condition.Appearance.ForeColor = Konstanty.ColorPrijmu
        Else
            condition = New DevExpress.XtraGrid.StyleFormatCondition()
            condition.ApplyToRow = True
            condition.Appearance.ForeColor = Konstanty.ColorPrijmu
            condition.Appearance.Options.UseForeColor = True
            condition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            condition.Expression = conditionExpression
            Me.GridView.FormatConditions.Add(condition)
        End If

    End Sub

    ''' <summary>
    ''' Resolves a grid hyperlink to its document by matching the row's document type and number.
    ''' Rows without DokladTyp give Nothing. A null row or any other tag falls through to the base
    ''' class.
    ''' </summary>
    Public Overrides Function GetLinkobject(lHyperlinkTag As String, rowObject As XPCustomObject) As XPObjectObneDor
        If rowObject IsNot Nothing Then
            Dim lPohybyZaSklady = CType(rowObject, tPohybyZaSklady)
            If lPohybyZaSklady.DokladTyp Is Nothing Then Return Nothing

            If lHyperlinkTag = "CisloOBJ" Then
                Dim lNewMe As Session = Me.Uow

                ' CisloOBJ and CisloPF both resolve to a tDokladOPF, and Cislo resolves to a
                ' tDokladCPCD. The number is converted with CLng, and FirstOrDefault returns
                ' Nothing when no document matches.
                Return (From o In lNewMe.Query(Of tDokladOPF)() Where o.Typ.Oid = lPohybyZaSklady.DokladTyp.Oid AndAlso o.CisloOBJ = CLng(lPohybyZaSklady.CisloOBJ)).FirstOrDefault
            End If

            If lHyperlinkTag = "CisloPF" Then
                Dim lNewMe As Session = Me.Uow

                Return (From o In lNewMe.Query(Of tDokladOPF)() Where o.Typ.Oid = lPohybyZaSklady.DokladTyp.Oid AndAlso o.CisloPF = CLng(lPohybyZaSklady.CisloPF)).FirstOrDefault
            End If

            If lHyperlinkTag = "Cislo" Then
                Dim lNewMe As Session = Me.Uow

                Return (From o In lNewMe.Query(Of tDokladCPCD)() Where o.Typ.Oid = lPohybyZaSklady.DokladTyp.Oid AndAlso o.Cislo = CLng(lPohybyZaSklady.Cislo)).FirstOrDefault
            End If


        End If
        Return MyBase.GetLinkobject(lHyperlinkTag, rowObject)
    End Function
End Class
End Namespace
