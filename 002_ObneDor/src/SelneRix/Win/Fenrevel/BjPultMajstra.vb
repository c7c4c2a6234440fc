' Implements a foreman's console form that loads the day's summary scan rows (tBjScanSumarny) for
' a chosen workplace, date and shift into an editable grid, and writes changes back through one
' shared unit of work. Two linked panels show the production plans that match the focused row and
' the shift results under them. Every reload goes through Aktualizuj, which regenerates the
' summaries, rebuilds and filters the collection, rebinds the grid and refreshes the plan panels.
' Saving commits the grid edits first (UlozitGrid); UlozitVyrobu then turns each summary row into
' a shift result with a defect breakdown under its plan. When TorteVanVypocet.Zapnuty reports box
' mode, extra handlers cover per-box rows, custom totals, editing limits and packaging assignment,
' and the UzBolLoad flag blocks reloads until Load has filled in the default filter values.
Option Compare Text
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Namespace SelneRix.Win.Fenrevel
Public Class BjPultMajstra
#Region "Private"
    ''' <summary>
    ''' Name of the tTypPravo record that UlozitVyrobu sets as material producer on new results;
    ''' UlozitVyrobu_VratVyrobcu creates it on demand when no record has this name.
    ''' </summary>
    Private Const constVyrobca As String = "žiadny"
    ''' <summary>
    ''' Single unit of work shared by the workplace list, every summary and plan collection, all
    ''' queries and all objects created here, so one CommitChanges saves grid edits and new results
    ''' together.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkSelneRix
    ''' <summary>
    ''' Source of the workplace lookup; its first item becomes the default workplace in
    ''' DataInicializacia.
    ''' </summary>
    Private ReadOnly Pracoviska As XPCollectionSun(Of tBjPracovisko)
    ''' <summary>
    ''' Replaced by a new collection on every Aktualizuj and bound as the grid's data source; it
    ''' stays Nothing until a workplace and a date are both known.
    ''' </summary>
    Private Zoznam As XPCollectionSun(Of tBjScanSumarny)
    ''' <summary>
    ''' Last accepted filter values: Aktualizuj overwrites them only when the matching editor has a
    ''' value, so clearing an editor keeps the previous value.
    ''' </summary>
    Private Pracovisko As tBjPracovisko = Nothing
    Private Datum As DateTime = Nothing
    Private Smena As tBjScanSumarny.eSmenaPreSumarny = Nothing
    Private PanelGridPlany As uPanelGrid
    ''' <summary>
    ''' Set only at the end of Load; editor and focus handlers check it so that setting default
    ''' values during Load does not trigger extra reloads.
    ''' </summary>
    Private UzBolLoad As Boolean
#Region "Skenovanie krabice s viac kusmi"
    ''' <summary>
    ''' Read once in DesignInicializacia; every box-mode handler exits early when it is False.
    ''' </summary>
    Private KrabicovyRezim As Boolean
    ''' <summary>
    ''' Taken again on each reload; UlozitGrid, UlozitVyrobu and the correction handlers pass it to
    ''' BjKrabiceSkenovanie so that rows hidden from the grid are included.
    ''' </summary>
    Private BoxVsetkyRiadky As New List(Of tBjScanSumarny)() 'Pôvodný dátový zdroj pre krabicový režim, filter gridu ho neobmedzuje.
    ''' <summary>
    ''' Re-entry guard for Box_ZmenaKorekcie, held True while a changed total is copied back and the
    ''' corrections are recalculated.
    ''' </summary>
    Private BoxPrepocet As Boolean
    ''' <summary>
    ''' Field names of the unbound box columns; they must match the Select Case branches in
    ''' BGridViewData_CustomUnboundColumnData and Box_ZobrazText.
    ''' </summary>
    Private Const PoleDobreKusy As String = "TorteVanDobreKusy"
    Private Const PoleChybovostKusy As String = "TorteVanDefectRate"
    Private Const PolePocetVKrabici As String = "TorteVanPcsBox"
#End Region
#Region "Reference na aplikačné objekty"
    ''' <summary>
    ''' DirectCast throws if the base form holds an application object of another type.
    ''' </summary>
    Private ReadOnly Property AWE As AplikaciaWinSelneRix
        Get
            Return DirectCast(Me.AplikaciaWin, AplikaciaWinSelneRix)
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            Return DirectCast(Me.AplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property
#End Region
#End Region
#Region "Konštruktory"
    ''' <summary>
    ''' Leaves Uow and Pracoviska unset, so loading and saving need the constructor that takes the
    ''' application.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pAWE As AplikaciaWinSelneRix)
        ' The base form must receive the application before ADE is read to build Uow, and
        ' Pracoviska must exist before InitProperties binds the lookup to it.
        MyBase.New(pAWE)
        InitializeComponent()
        Me.Uow = New UnitOfWorkSelneRix(Me.ADE)
        Me.Pracoviska = New XPCollectionSun(Of tBjPracovisko)(Me.Uow)
        Me.InitProperties()
    End Sub
#End Region
#Region "Logika"
    ''' <summary>
    ''' Counts the rows left after the collection's filter, so in box mode a day with only hidden
    ''' rows reads as empty.
    ''' </summary>
    Private ReadOnly Property ZoznamPrazdny As Boolean
        Get
            Return Me.Zoznam.Count = 0
        End Get
    End Property

    Private ReadOnly Property Riadok As tBjScanSumarny
        Get
            ' Negative handles (group rows, for example) and rows of another type both give
            ' Nothing.
            If Me.BGridViewData.FocusedRowHandle < 0 Then Return Nothing Else Return TryCast(Me.BGridViewData.GetRow(Me.BGridViewData.FocusedRowHandle), tBjScanSumarny)
        End Get
    End Property

    ''' <summary>
    ''' Binds the shift combo to the eSmenaPreSumarny values and the workplace lookup to Pracoviska,
    ''' showing Kod and Nazov.
    ''' </summary>
    Private Sub InitProperties()
        ' Smena.
        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditSmena, GetType(tBjScanSumarny.eSmenaPreSumarny), Nothing, Nothing, False)
        ' Pracovisko.
        ObneDor.Fw.Win.SpolFun.BindXpoLookup(Me.BLookUpEditPracovisko, "KodNazov", Me.Pracoviska, Nothing, {"Kod", "Nazov"}, Nothing, 0)
    End Sub

    ''' <summary>
    ''' Runs on Load, before the first Aktualizuj, because box mode has to be decided and the grid
    ''' columns prepared before any data is bound.
    ''' </summary>
    Private Sub DesignInicializacia()
        Me.WindowState = FormWindowState.Maximized

        Me.BGridViewData.OptionsBehavior.Editable = True
        Me.BGridViewData.OptionsView.ColumnAutoWidth = True
        Me.KrabicovyRezim = ObneDor.EcoSun.Data.TorteVanVypocet.Zapnuty(Me.ADE)
        If Me.KrabicovyRezim Then Me.KrabicovyGridInicializacia()
        ' PanelGridPlany must exist before the first Aktualizuj, because AktualizujVysledky
        ' initialises it as the parent of the results panel.
        Me.PanelGridPlany = New uPanelGrid
        Me.UPanelGridbjVysledkyPlanu.PultMajstra = True
    End Sub

    ''' <summary>
    ''' Finds or adds the good-pieces column and rebinds the uptime, defect-rate and total columns;
    ''' the unbound and summary handlers are attached only here, so normal mode never computes these
    ''' columns.
    ''' </summary>
    Private Sub KrabicovyGridInicializacia()
        'Pridanie stĺpca (DobréKusy).
        Dim DobreKusy As GridColumn = Me.BGridViewData.Columns.ColumnByFieldName(FieldName:=PoleDobreKusy)
        If DobreKusy Is Nothing Then
            ' Reusing an existing column avoids a duplicate when the view already defines this
            ' field.
            DobreKusy = Me.BGridViewData.Columns.AddField(PoleDobreKusy)
        End If
        DobreKusy.Caption = "Good (pcs)"
        DobreKusy.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        DobreKusy.OptionsColumn.AllowEdit = False
        DobreKusy.OptionsColumn.ReadOnly = True
        DobreKusy.MinWidth = 85
        DobreKusy.AppearanceCell.FontStyleDelta = FontStyle.Bold
        DobreKusy.AppearanceCell.Options.UseFont = True
        DobreKusy.AppearanceHeader.FontStyleDelta = FontStyle.Bold
        DobreKusy.AppearanceHeader.Options.UseFont = True
        DobreKusy.Summary.Clear() 'Robíme custom súčty.

        'BoxUptime.
        GridColumnUptime.FieldName = "BoxUptime"

        'BoxDefectRate.
        GridColumnDefectRate.FieldName = PoleChybovostKusy
        ' The defect rate becomes unbound so that BGridViewData_CustomUnboundColumnData can
        ' compute it from box piece counts.
        GridColumnDefectRate.UnboundType = DevExpress.Data.UnboundColumnType.Decimal

        'BoxGoodCelkom.
        GridColumnGoodCelkom.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        GridColumnGoodCelkom.SummaryItem.FieldName = "GoodCelkom"
        GridColumnGoodCelkom.SummaryItem.DisplayFormat = "{0}"

        AddHandler Me.BGridViewData.CustomUnboundColumnData, AddressOf BGridViewData_CustomUnboundColumnData
        AddHandler Me.BGridViewData.CustomSummaryCalculate, AddressOf BGridViewData_CustomSummaryCalculate

        Me.NastavKrabicovyGridRozlozenie()
    End Sub

    ''' <summary>
    ''' Can run many times: each column is looked up before it is added, and the method exits if
    ''' KrabicovyGridInicializacia has not yet created the good-pieces column. It runs again after
    ''' each rebind and on Shown.
    ''' </summary>
    Private Sub NastavKrabicovyGridRozlozenie()
        'Rozloženie stĺpcov v Pulte majstra (Krabicový režim).
        Dim DobreKusy As GridColumn = Me.BGridViewData.Columns.ColumnByFieldName(FieldName:=PoleDobreKusy)
        If DobreKusy Is Nothing Then Exit Sub 'Init metódy asi ešte neprebehla.

        Dim PocetNaKrabici As GridColumn = Me.BGridViewData.Columns.ColumnByFieldName(FieldName:=PolePocetVKrabici)
        If PocetNaKrabici Is Nothing Then PocetNaKrabici = Me.BGridViewData.Columns.AddField(PolePocetVKrabici)
        PocetNaKrabici.Caption = "pcs / box"
        PocetNaKrabici.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        PocetNaKrabici.OptionsColumn.AllowEdit = False
        PocetNaKrabici.Visible = True
        ' Taking the Good column's index places pcs / box just before it.
        PocetNaKrabici.VisibleIndex = Me.GridColumnGood.VisibleIndex

        DobreKusy.Visible = True
        ' The good-pieces column goes right after GoodCelkom.
        DobreKusy.VisibleIndex = Me.GridColumnGoodCelkom.VisibleIndex + 1

        'Skrytý stĺpec pre poradie balení.
        Dim Poradie As GridColumn = Me.BGridViewData.Columns.ColumnByFieldName(FieldName:="BoxPoradie")
        ' BoxPoradie is only a sort key, so the column is hidden.
        If Poradie Is Nothing Then Poradie = Me.BGridViewData.Columns.AddField(FieldName:="BoxPoradie")
        Poradie.Visible = False

        'Výrobok.
        Me.GridColumnCode.SortIndex = 0
        Me.GridColumnCode.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        'Smena.
        Me.BGridViewData.Columns.ColumnByFieldName(FieldName:="Smena").SortIndex = 1
        Me.BGridViewData.Columns.ColumnByFieldName(FieldName:="Smena").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        'BoxPoradie.
        Poradie.SortIndex = 2
        Poradie.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        'Šírka stĺpca GoodCelkom.
        Me.GridColumnGoodCelkom.MinWidth = 20
        Me.GridColumnGoodCelkom.Width = 145

        ' Repeats the rebinding from KrabicovyGridInicializacia so that a later layout pass keeps
        ' the defect rate on the unbound field.
        Me.GridColumnDefectRate.FieldName = PoleChybovostKusy
        Me.GridColumnDefectRate.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
    End Sub

    ''' <summary>
    ''' Passes through the row's BoxDobreKusy; a missing row gives Nothing, which callers treat as
    ''' an unknown box piece count.
    ''' </summary>
    Private Function VratDobreKusy(ByVal pRiadok As tBjScanSumarny) As Integer?
        If pRiadok Is Nothing Then Return Nothing
        Return pRiadok.BoxDobreKusy
    End Function

    ''' <summary>
    ''' Adds up box piece counts for summary rows only (BoxPocetKusov = 0). A single unknown count
    ''' makes the whole result Nothing; for example 400, 600 gives 1000, but 400, Nothing gives
    ''' Nothing. With no collection the result is 0.
    ''' </summary>
    Private Function VratDobreKusySpolu() As Integer?
        'Zistenie celkového počtu dobrých kusov v krabiciach.
        If Me.Zoznam Is Nothing Then Return 0

        'Súčet za súhrnné riadky.
        Dim r As Integer = 0
        For Each riadok As tBjScanSumarny In Me.Zoznam.Where(Function(x) x.BoxPocetKusov = 0)
            Dim riadokDobre As Integer? = Me.VratDobreKusy(riadok)
            If riadokDobre Is Nothing Then Return Nothing Else r = r + riadokDobre.Value
        Next
        Return r
    End Function

    ''' <summary>
    ''' Supplies values for the unbound box columns; set requests are ignored because these columns
    ''' are read-only.
    ''' </summary>
    Private Sub BGridViewData_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)
        If Not e.IsGetData Then Exit Sub
        Dim riadok As tBjScanSumarny = TryCast(e.Row, tBjScanSumarny)

        Dim d As Integer? = Me.VratDobreKusy(riadok)
        Select Case e.Column.FieldName
            ' pcs / box shows BoxPocetNaZobrazenie and stays empty when that has no value.
            Case PolePocetVKrabici : e.Value = If(riadok IsNot Nothing AndAlso riadok.BoxPocetNaZobrazenie.HasValue, CObj(riadok.BoxPocetNaZobrazenie.Value), Nothing)
            Case PoleDobreKusy : e.Value = If(d.HasValue, CObj(d.Value), Nothing)
            Case PoleChybovostKusy
                ' The defect rate is computed only for summary rows with a known box count; riadok
                ' cannot be Nothing here because d is Nothing whenever the row is missing.
                If d.HasValue AndAlso riadok.BoxPocetKusov = 0 Then e.Value = TorteVanVypocet.Chybovost(d.Value, riadok.NGCelkom)
        End Select
    End Sub

    ''' <summary>
    ''' Builds the GoodCelkom total only at the Finalize step and reads Zoznam directly instead of
    ''' the rows the grid passes. For example, summary rows with GoodCelkom 40 and 60 and box counts
    ''' 400 and 600 give "Dobré=100 (1000 pcs)".
    ''' </summary>
    Private Sub BGridViewData_CustomSummaryCalculate(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs)
        'Summary pre GoodCelkom aj s celkovým počtom kusov v krabiciach.
        If e.SummaryProcess <> DevExpress.Data.CustomSummaryProcess.Finalize Then Exit Sub
        Dim p As GridSummaryItem = TryCast(e.Item, GridSummaryItem)
        ' Other summary items, and items that are not grid summaries, keep their default values.
        If p Is Nothing Then Exit Sub
        If p.FieldName <> "GoodCelkom" Then Exit Sub

        Dim DobreKusy As Integer = If(Me.Zoznam Is Nothing, 0, Me.Zoznam.Where(Function(riadok) riadok.BoxPocetKusov = 0).Sum(Function(riadok) riadok.GoodCelkom))
        Dim DobreKusySpolu As Integer? = Me.VratDobreKusySpolu()
        Dim Text As String = String.Format("Dobré={0}", DobreKusy)
        If DobreKusySpolu.HasValue Then Text &= String.Format(" ({0} pcs)", DobreKusySpolu.Value)
        e.TotalValue = Text
    End Sub

    ''' <summary>
    ''' Fills only empty editors: the date with the current working day, the shift with CelyDen, the
    ''' workplace with the first one. With no workplaces the lookup stays empty and Aktualizuj
    ''' exits.
    ''' </summary>
    Private Sub DataInicializacia()
        If Convert.ToDateTime(Me.BDateEditDatum.EditValue).IsEmpty Then Me.BDateEditDatum.EditValue = tBjScan.AktualnyPracovnyDen
        If DataSpolFun.MaHodnotu(Me.BImageComboBoxEditSmena.EditValue) = False Then Me.BImageComboBoxEditSmena.EditValue = tBjScanSumarny.eSmenaPreSumarny.CelyDen
        If DataSpolFun.MaHodnotu(Me.BLookUpEditPracovisko.EditValue) = False Then
            If Me.Pracoviska.Count > 0 Then Me.BLookUpEditPracovisko.EditValue = Me.Pracoviska(0)
        End If
    End Sub

    ''' <summary>
    ''' Central reload used by Load, the filter editors and all buttons.
    ''' </summary>
    Private Sub Aktualizuj()
        'Načítanie hodnôt filtra.
        If Convert.ToDateTime(Me.BDateEditDatum.EditValue).IsNotEmpty Then Me.Datum = Convert.ToDateTime(Me.BDateEditDatum.EditValue).Date
        If DataSpolFun.MaHodnotu(Me.BImageComboBoxEditSmena.EditValue) Then Me.Smena = CType(Me.BImageComboBoxEditSmena.EditValue, tBjScanSumarny.eSmenaPreSumarny)
        If DataSpolFun.MaHodnotu(Me.BLookUpEditPracovisko.EditValue) Then Me.Pracovisko = CType(Me.BLookUpEditPracovisko.EditValue, tBjPracovisko)

        ' Without a workplace or a date no data is generated, and the grid keeps its previous
        ' source.
        If Me.Pracovisko Is Nothing Then Exit Sub
        If Me.Datum.IsEmpty Then Exit Sub

        'Načítanie súhrnných dát.
        tBjScanSumarny.GenerujDataPrePracoviskoZaDen(Me.Pracovisko, Me.Datum)

        ' A new collection on the shared unit of work, filtered by date, workplace and, unless the
        ' whole day is chosen, shift.
        Me.Zoznam = New XPCollectionSun(Of tBjScanSumarny)(Me.Uow, Me.Aktualizuj_VratCriteria(Me.Datum, Me.Smena, Me.Pracovisko))

        If Me.KrabicovyRezim Then
            ' The snapshot is taken before the filter is set, so it holds every row, hidden box
            ' rows included.
            Me.BoxVsetkyRiadky = Me.Zoznam.ToList()
            ' Box mode shows rows flagged BoxZobrazit; normal mode shows only summary rows.
            Me.Zoznam.Filter = CriteriaOperator.Parse("BoxZobrazit = True")
        Else
            Me.Zoznam.Filter = CriteriaOperator.Parse("BoxPocetKusov = 0")
        End If

        Me.BGridControlData.DataSource = Me.Zoznam
        If Me.KrabicovyRezim Then
            'Rozloženie stĺpcov v Pulte majstra (Krabicový režim).
            Me.NastavKrabicovyGridRozlozenie()
            Me.BGridViewData.RefreshData()
        End If

        'Výsledky.
        Me.AktualizujVysledky()
    End Sub

    ''' <summary>
    ''' Loads the plans for the focused row into the parent panel and binds the results panel to
    ''' them as its child.
    ''' </summary>
    Private Sub AktualizujVysledky()
        'Načítanie plánov výroby pre aktuálny riadok.
        Dim Collection As XPCollectionSun(Of tBjPlanVyroby)
        Dim Criteria As CriteriaOperator = Nothing

        ' With no rows or no focused row, an empty collection is used so the panels are cleared.
        If Me.ZoznamPrazdny OrElse Me.Riadok Is Nothing Then
            'Bez riadku sa zobrazí prázdny zoznam.
            Collection = New XPCollectionSun(Of tBjPlanVyroby)(Me.Uow, False)
        Else
            ' Matches on the form's date, department and machine and on the row's product.
            Criteria = CriteriaOperator.Parse(String.Format("(GetDate({0}) = ?) And ({1} = ?) And ({2} = ?) And ({3} = ?)", "Datum", "Vyrobok", "Oddelenie", "Stroj"), Me.Datum, Me.Riadok.Produkt.Oid, Me.Pracovisko.Oddelenie.Oid, Me.Pracovisko.Stroj.Oid)
            If Me.KrabicovyRezim Then
                'Plán priradený k balenia.
                If Me.Riadok.BoxPlan IsNot Nothing Then Criteria = CriteriaOperator.Parse("Oid = ?", Me.Riadok.BoxPlan.Oid)
            Else
                ' Outside box mode the workplace side must also match.
                Criteria = CriteriaOperator.And(Criteria, CriteriaOperator.Parse(String.Format("{0} = ?", "PracoviskoStrana"), Me.Pracovisko.Strana))
            End If
            Collection = New XPCollectionSun(Of tBjPlanVyroby)(Me.Uow, Criteria)
        End If
        Me.PanelGridPlany.InitAsParent(Collection, GetType(EditBjPlanVyroby), Me.AplikaciaWin, False, False, Nothing)

        'Grid s výsledkami výroby za smenu.
        Me.UPanelGridbjVysledkyPlanu.ZobrazitBarNadpis = False 'Nech nepreblikuje.
        ' Set before InitAsChildPanel so the results panel uses the selected shift; for CelyDen
        ' this is Nothing, because VratTypZmeny maps no shift type for it.
        tBjPlanVyroby.VysledkyZaSmenu_Smena = Me.VratSmenuData(Me.Smena)
        Me.UPanelGridbjVysledkyPlanu.InitAsChildPanel(Me.PanelGridPlany, "VysledkyZaSmenu", GetType(EditBjVysledokVyroby), Me.AplikaciaWin, False, False)
    End Sub

    ''' <summary>
    ''' Only the shift argument is used; the date and workplace conditions come from the form fields
    ''' Datum and Pracovisko.
    ''' </summary>
    Private Function Aktualizuj_VratCriteria(ByVal pDatum As DateTime, ByVal pSmena As tBjScanSumarny.eSmenaPreSumarny, ByVal pPracovisko As tBjPracovisko) As CriteriaOperator
        Dim Datum As CriteriaOperator = CriteriaOperator.Parse(String.Format("(GetDate({0}) = ?)", "Datum"), Me.Datum)
        Dim Smena As CriteriaOperator = Me.Aktualizuj_VratCriteria_Smena(pSmena)
        Dim Pracovisko As CriteriaOperator = CriteriaOperator.Parse(String.Format("({0} = ?)", "Pracovisko"), Me.Pracovisko.Oid)
        ' CriteriaOperator's And drops a Nothing operand, so for a whole day the result filters
        ' only by date and workplace.
        Dim r As CriteriaOperator = (Datum And Smena And Pracovisko)
        Return r
    End Function

    ''' <summary>
    ''' Maps Ranna, Poobedna and Nocna to an equality on Smena; any other value, CelyDen included,
    ''' gives Nothing, meaning no shift filter.
    ''' </summary>
    Private Function Aktualizuj_VratCriteria_Smena(ByVal pSmena As tBjScanSumarny.eSmenaPreSumarny) As CriteriaOperator
        Dim Smena As CriteriaOperator = Nothing
        Select Case pSmena
            Case tBjScanSumarny.eSmenaPreSumarny.Ranna : Smena = CriteriaOperator.Parse(String.Format("({0} = ?)", "Smena"), eTypZmeny.Ranná)
            Case tBjScanSumarny.eSmenaPreSumarny.Poobedna : Smena = CriteriaOperator.Parse(String.Format("({0} = ?)", "Smena"), eTypZmeny.Poobedná)
            Case tBjScanSumarny.eSmenaPreSumarny.Nocna : Smena = CriteriaOperator.Parse(String.Format("({0} = ?)", "Smena"), eTypZmeny.Nočná)
        End Select
        Return Smena
    End Function

    ''' <summary>
    ''' One defect with the number of defective scans that carry it; used to build breakdown rows.
    ''' </summary>
    Private Class clsChybyPocet
        Public Chyba As tBjChyba
        Public Pocet As Integer
    End Class

    ''' <summary>
    ''' Checks that there is something to save, recalculates box corrections and commits the shared
    ''' unit of work; returns False after showing a message.
    ''' </summary>
    Private Function UlozitGrid() As Boolean
        Dim Error1 As String = String.Empty
        Dim Zmen As Boolean

        'Kontroly.
        If Me.ZoznamPrazdny Then
            ' In box mode an empty grid can still be saved if the snapshot holds active rows
            ' hidden by the filter.
            If Me.KrabicovyRezim Then
                Zmen = Me.BoxVsetkyRiadky.Any(Function(x) x.BoxAktivny) = False
            Else
                Zmen = True
            End If
        Else
            Zmen = False
        End If
        If Zmen Then
            Info.Vystraha("Zoznam je prázdny, nie je čo uložiť!")
            Return False
        End If
        'Spracovanie grid-u (Krabicový režim): Prepočet korekcií.
        If Me.KrabicovyRezim Then BjKrabiceSkenovanie.PrepocitajKorekcie(Me.BoxVsetkyRiadky)

        'Uloženie dát, kontrola.
        Try
            Me.Uow.CommitChanges()
        Catch ex As Exception
            ' The commit error text is shown to the user and the method returns False.
            Error1 = ex.Message
        End Try
        If Error1.IsNotEmpty Then
            Info.Zakaz("Chyba pri uložení zmien! (UlozitGrid)", Error1)
            Return False
        End If

        'Hotovo.
        Return True
    End Function

    ''' <summary>
    ''' Creates or updates a foreman result per summary row under its plan and shift, rebuilds its
    ''' defect breakdown, and commits only if every row found its shift and plan.
    ''' </summary>
    Private Function UlozitVyrobu() As Boolean
        Dim Success As Boolean = True
        Dim zmena As tBjZmena
        Dim vysledok As tBjVysledokVyroby
        Dim error1 As String = String.Empty

        Dim Data As List(Of tBjScanSumarny)
        ' Box mode takes active summary rows from the unfiltered snapshot; otherwise the rows come
        ' from the collection, keeping only summary rows in box mode.
        If Me.KrabicovyRezim AndAlso Me.BoxVsetkyRiadky IsNot Nothing AndAlso Me.BoxVsetkyRiadky.Count > 0 Then
            Data = Me.BoxVsetkyRiadky.Where(Function(x) x.BoxAktivny AndAlso x.BoxPocetKusov = 0).ToList()
        Else
            Data = Me.Zoznam.Where(Function(x) Not Me.KrabicovyRezim OrElse x.BoxPocetKusov = 0).ToList()
        End If

        ' Every row must have a known box piece count; one unknown count stops the method before
        ' any result is created.
        If Me.KrabicovyRezim Then
            For Each Item In Data
                If Me.VratDobreKusy(Item) Is Nothing Then
                    Info.Vystraha(String.Format("Pre výrobok ""{0}"" nie je možné určiť počet kusov v krabici!", Item.Produkt.Katalog.Cislo))
                    Return False
                End If
            Next
        End If

        Dim plan As tBjPlanVyroby
        Dim rozpis As tBjRozpis
        Dim chybyPocetList As List(Of clsChybyPocet)
        Dim scany As List(Of tBjScan)

        For Each zaznam In Data
            zmena = Me.VratSmenuData(zaznam.Smena)
            ' A row whose shift or plan is not found is skipped, and Success stays False, so the
            ' final commit is not run.
            If zmena Is Nothing Then Success = False : Continue For
            If Me.KrabicovyRezim AndAlso zaznam.BoxPlan IsNot Nothing Then
                plan = zaznam.BoxPlan
            Else
                plan = Me.UlozitVyrobu_VratPlanVyroby(Me.Datum, Me.Pracovisko.Oddelenie, Me.Pracovisko.Stroj, Me.Pracovisko.Strana, zaznam.Produkt)
            End If
            If plan Is Nothing Then Success = False : Continue For

            ' Only results created from this console (PultMajstra) for the same shift are reused.
            vysledok = (From vv In plan.Vysledky.OfType(Of tBjVysledokVyroby)() Where vv.PultMajstra AndAlso vv.Zmena.Oid = zmena.Oid Select vv).FirstOrDefault

            ' In box mode a row with zero good and zero NG pieces gets no new result, but an
            ' existing result is still updated.
            If vysledok Is Nothing AndAlso Me.KrabicovyRezim AndAlso zaznam.GoodCelkom = 0 AndAlso zaznam.NGCelkom = 0 Then
                Continue For
            End If

            If vysledok Is Nothing Then
                vysledok = New tBjVysledokVyroby(Me.Uow)
                vysledok.Plan = plan
                vysledok.VyrobcaMaterialu = Me.UlozitVyrobu_VratVyrobcu
                vysledok.Zmena = zmena
                vysledok.PultMajstra = True
            Else
                ' The old breakdown is deleted so that saving again replaces the defect counts
                ' instead of adding to them.
                Me.UlozitVyrobu_VymazExistujuceChybyVysledkuPlanu(vysledok)
            End If

            vysledok.PrestojCas = zaznam.LossTimeCelkom

            ' Box mode stores pieces counted from boxes; normal mode stores the row's GoodCelkom.
            If Me.KrabicovyRezim Then vysledok.Dobre = Me.VratDobreKusy(zaznam).Value Else vysledok.Dobre = zaznam.GoodCelkom

            'Nedobré kusy s príslušnou chybou.
            If zaznam.NG Then
                ' Runs for a nonzero NG; the breakdown comes from the defective scans of the same
                ' day, shift, product and workplace.
                scany = tBjScan.VratSkenyZaPracovnyDenSmenuVyrobokPracovisko(Me.Datum, zaznam.Smena, zaznam.Produkt, Me.Pracovisko)

                ' Groups defective scans by defect; for example 3 scans with defect A and 1 with
                ' defect B give two breakdown rows with amounts 3 and 1.
                Dim chyby = From ch In scany Where ch.Typ = tBjScan.eTypScan.Chybny Group ch By Chyba = ch.Chyba Into sku = Group

                chybyPocetList = (From y In chyby Select New clsChybyPocet With {.Chyba = y.Chyba, .Pocet = y.sku.Count()}).ToList

                For Each chybyPocetItem In chybyPocetList
                    rozpis = New tBjRozpis(Me.Uow)
                    rozpis.VysledokVyroby = vysledok
                    rozpis.Chyba = chybyPocetItem.Chyba
                    rozpis.Mnozstvo = chybyPocetItem.Pocet
                Next
            End If

            'Korekcia nedobrých kusov.
            If zaznam.NGKorekcia Then
                ' A nonzero NG correction becomes an extra breakdown row with no defect.
                rozpis = New tBjRozpis(Me.Uow)
                rozpis.VysledokVyroby = vysledok
                rozpis.Mnozstvo = zaznam.NGKorekcia
            End If
        Next

        If Success Then
            'Uloženie dát, kontrola.
            Try
                Me.Uow.CommitChanges()
            Catch ex As Exception
                error1 = ex.Message
            End Try
            If error1.IsNotEmpty Then Info.Zakaz("Chyba pri uložení zmien! (UlozitVyrobu)", error1)
        End If

        ' True only when every row was processed and the commit raised no error.
        Return Success AndAlso error1.IsEmpty
    End Function

    ''' <summary>
    ''' Finds the default producer, creating it first if it is missing.
    ''' </summary>
    Private Function UlozitVyrobu_VratVyrobcu() As tTypPravo
        'Nájdi.
        Dim Vyrobca As tTypPravo = Me.UlozitVyrobu_VratVyrobcu_Core
        If Vyrobca Is Nothing Then
            'Ak chýba, vytváraj a hľadaj znova.
            Using Uow = New UnitOfWorkSelneRix(Me.ADE)
                Vyrobca = New tTypPravo(Uow) With {.Nazov = constVyrobca}
                Uow.CommitChanges()
            End Using
            Vyrobca = Me.UlozitVyrobu_VratVyrobcu_Core
        End If
        Return Vyrobca
    End Function

    Private Function UlozitVyrobu_VratVyrobcu_Core() As tTypPravo
        Dim Query = New XPQuery(Of tTypPravo)(Me.Uow)
        Return (From vy In Query Where vy.Nazov = constVyrobca Select vy).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Deletes every breakdown row of a result; the list is copied first because Delete changes the
    ''' collection while it is being looked through.
    ''' </summary>
    Private Sub UlozitVyrobu_VymazExistujuceChybyVysledkuPlanu(ByVal pVysledokVyroby As tBjVysledokVyroby)
        Dim rozpisList As List(Of tBjRozpis) = (From r In pVysledokVyroby.Rozpis.OfType(Of tBjRozpis)() Select r).ToList()
        For Each rozpis As tBjRozpis In rozpisList
            rozpis.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Returns the first shift record of the given type, or Nothing.
    ''' </summary>
    Private Function VratSmenuData(ByVal pSmena As eTypZmeny) As tBjZmena
        Dim Uzivatel As XPQuery(Of tBjZmena) = New XPQuery(Of tBjZmena)(Me.Uow)
        Return (From sm In Uzivatel Where sm.Typ = pSmena Select sm).FirstOrDefault
    End Function

    ''' <summary>
    ''' Converts a summary shift to a shift record; CelyDen has no shift type, so it returns Nothing
    ''' without a query.
    ''' </summary>
    Private Function VratSmenuData(ByVal pSmena As tBjScanSumarny.eSmenaPreSumarny) As tBjZmena
        Dim Smena As tBjZmena = Nothing
        Dim TypSmena As eTypZmeny? = Me.VratTypZmeny(pSmena)
        If TypSmena.HasValue Then
            Dim Uzivatel As XPQuery(Of tBjZmena) = New XPQuery(Of tBjZmena)(Me.Uow)
            Smena = (From sm In Uzivatel Where sm.Typ = TypSmena Select sm).FirstOrDefault
        End If
        Return Smena
    End Function

    Private Function VratTypZmeny(ByVal pSmena As tBjScanSumarny.eSmenaPreSumarny) As eTypZmeny?
        Dim Zmena As eTypZmeny? = Nothing
        Select Case pSmena
            Case tBjScanSumarny.eSmenaPreSumarny.Ranna : Zmena = eTypZmeny.Ranná
            Case tBjScanSumarny.eSmenaPreSumarny.Poobedna : Zmena = eTypZmeny.Poobedná
            Case tBjScanSumarny.eSmenaPreSumarny.Nocna : Zmena = eTypZmeny.Nočná
        End Select
        Return Zmena
    End Function

    ''' <summary>
    ''' Finds the one plan for date, product, department and machine, plus side outside box mode. No
    ''' match warns and gives Nothing; several matches give the first one in normal mode, but a
    ''' warning and Nothing in box mode, where the packaging must be clear.
    ''' </summary>
    Private Function UlozitVyrobu_VratPlanVyroby(ByVal pDatum As DateTime, ByVal pOddelenie As tStupenPravo, ByVal pStroj As tZariadenie, ByVal pStrana As tBjPracovisko.eStrana, ByVal pVyrobok As tKarta) As tBjPlanVyroby
        Dim Plan As tBjPlanVyroby = Nothing
        Dim Planner As XPCollection(Of tBjPlanVyroby) = Nothing
        Dim Criteria As CriteriaOperator = CriteriaOperator.Parse(String.Format("(GetDate({0}) = ?) And ({1} = ?) And ({2} = ?) And ({3} = ?)", "Datum", "Vyrobok", "Oddelenie", "Stroj"), pDatum, pVyrobok.Oid, pOddelenie.Oid, pStroj.Oid)
        If Me.KrabicovyRezim = False Then Criteria = CriteriaOperator.And(Criteria, CriteriaOperator.Parse(String.Format("{0} = ?", "PracoviskoStrana"), pStrana))
        Planner = New XPCollection(Of tBjPlanVyroby)(Me.Uow, Criteria)
        ' Text describing the lookup, shown with the warnings; the side is included even in box
        ' mode, where it is not part of the criteria.
        Dim Zakazka As String = String.Format("Dátum: {0:d}, výrobok: {1} ({2}), oddelenie: {3}, stroj: {4}, strana: {5}.", pDatum, pVyrobok.Katalog.Nazov, pVyrobok.Katalog.Cislo, pOddelenie.Nazov, pStroj.Nazov, pStrana)
        Select Case Planner.Count
            Case 0 : Info.Vystraha("Nie je možné určiť plán výroby!", Zakazka)
            Case 1 : Plan = Planner(0)
            Case Else
                If Me.KrabicovyRezim Then Info.Vystraha("Nie je možné jednoznačne určiť plán výroby a jeho balenie!", Zakazka) : Return Nothing
                Plan = Planner(0)
        End Select
        Return Plan
    End Function

#End Region
#Region "Handle-re"
#Region "Form"
    ''' <summary>
    ''' Order matters: columns and mode first, default filter values next, then the first reload;
    ''' UzBolLoad is set last so editor events during these steps do not reload again.
    ''' </summary>
    Private Sub BjPultMajstra_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Me.DesignInicializacia()

        Me.DataInicializacia()
        'Načitanie dát.
        Me.Aktualizuj()

        Me.UzBolLoad = True
    End Sub

    Private Sub BjPultMajstra_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        'Časť rozloženia gridu sa nastavuje až v Shown.
        If Me.KrabicovyRezim Then Me.NastavKrabicovyGridRozlozenie()
    End Sub
#End Region
#Region "Obmedzenie editácie aktuálnej smeny"
    ''' <summary>
    ''' Cancels editing on rows of the current working day's current shift; Box_ZaciatokEditacie
    ''' handles the same event for box mode.
    ''' </summary>
    Private Sub BGridViewData_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BGridViewData.ShowingEditor
        'Aktuálna smena aktuálneho pracovného dňa sa needituje.
        Dim Datum As DateTime = Nothing
        If TypeOf Me.BGridViewData.GetFocusedRowCellValue("Datum") Is DateTime Then Datum = CDate(Me.BGridViewData.GetFocusedRowCellValue("Datum"))
        Dim Smena As eTypZmeny = Nothing
        If TypeOf Me.BGridViewData.GetFocusedRowCellValue("Smena") Is eTypZmeny Then Smena = CType(Me.BGridViewData.GetFocusedRowCellValue("Smena"), eTypZmeny)
        If Datum = tBjScan.AktualnyPracovnyDen AndAlso Smena = Me.ADE.AktualnaSmenaGlobal Then e.Cancel = True
    End Sub

#End Region
#Region "Náplň gridu"
    Private Sub BDateEditDatum_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BDateEditDatum.EditValueChanged
        ' Value changes made during Load are ignored; Load runs its own reload at the end.
        If Not Me.UzBolLoad Then Exit Sub

        Me.Aktualizuj()
    End Sub

    Private Sub BImageComboBoxEditSmena_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BImageComboBoxEditSmena.EditValueChanged
        If Not Me.UzBolLoad Then Exit Sub

        Me.Aktualizuj()
    End Sub

    Private Sub BLookUpEditPracovisko_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditPracovisko.EditValueChanged
        If Not Me.UzBolLoad Then Exit Sub

        Me.Aktualizuj()
    End Sub
#End Region
#Region "Grid riadok"
    ''' <summary>
    ''' Focus changes refresh the plan and result panels for the new row.
    ''' </summary>
    Private Sub BGridViewData_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles BGridViewData.FocusedRowChanged
        If Not Me.UzBolLoad Then Exit Sub

        'Výsledky.
        Me.AktualizujVysledky()
    End Sub
#End Region
#Region "Button"
    Private Sub BSimpleButtonObnovit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonObnovit.Click
        Me.Aktualizuj()
    End Sub

    ''' <summary>
    ''' Reloads with the current filter values before committing.
    ''' </summary>
    Private Sub BSimpleButtonUlozit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonUlozit.Click
        'Načítanie dát.
        Me.Aktualizuj()
        'Spracovanie gridu.
        If Not Me.UlozitGrid() Then Exit Sub
        Info.Oznam("Zmeny boli úspešne uložené.")
    End Sub

    ''' <summary>
    ''' Grid edits must commit before results are built; the grid is reloaded after the attempt
    ''' whether it succeeded or failed.
    ''' </summary>
    Private Sub BSimpleButtonVyroba_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonVyroba.Click
        'Načítanie dát.
        Me.Aktualizuj()
        'Spracovanie gridu.
        If Not Me.UlozitGrid() Then Exit Sub
        'Spracovanie výsledkov výroby.
        Dim VyrobaUlozena As Boolean = Me.UlozitVyrobu
        Me.Aktualizuj()
        If VyrobaUlozena Then
            Info.Oznam("Výsledky výroby boli úspešne uložené.")
        Else
            Info.Zakaz("Chyba pri uložení výsledkov výroby!")
        End If
    End Sub
#End Region
#End Region
#Region "Parametre obsahu"
    ''' <summary>
    ''' In box mode, summary rows that have a box breakdown get "TOTAL - " before the Model text,
    ''' and per-box rows show blanks instead of NG, loss time, efficiency and defect rate.
    ''' </summary>
    Private Sub Box_ZobrazText(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs) Handles BGridViewData.CustomColumnDisplayText
        ' Negative list indexes (group and total rows) have no data row.
        If Not Me.KrabicovyRezim OrElse e.ListSourceRowIndex < 0 Then Exit Sub
        Dim riadok As tBjScanSumarny = TryCast(Me.BGridViewData.GetListSourceRow(e.ListSourceRowIndex), tBjScanSumarny)
        If riadok Is Nothing Then Exit Sub

        If riadok.BoxPocetKusov = 0 Then
            'Pre súhrnný riadok.
            If riadok.BoxMaRozpis AndAlso e.Column.FieldName = "Model" Then e.DisplayText = "TOTAL - " & e.DisplayText
        Else
            Select Case e.Column.FieldName
                Case "NG", "NGKorekcia", "NGCelkom", "Uptime", "LossTime", "LossTimeKorekcia", "LossTimeCelkom", "Efficiency" : e.DisplayText = String.Empty
                Case PoleChybovostKusy : e.DisplayText = String.Empty
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Marks summary rows that have a box breakdown with a light background.
    ''' </summary>
    Private Sub Box_StylRiadku(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles BGridViewData.RowCellStyle
        If Not Me.KrabicovyRezim Then Exit Sub
        Dim riadok As tBjScanSumarny = TryCast(Me.BGridViewData.GetRow(e.RowHandle), tBjScanSumarny)
        If riadok Is Nothing Then Exit Sub

        If riadok.BoxPocetKusov = 0 AndAlso riadok.BoxMaRozpis Then e.Appearance.BackColor = Color.LightGoldenrodYellow
    End Sub
#End Region
#Region "Parametre editácie"
    ''' <summary>
    ''' In box mode only three columns can be edited: GoodCelkom when pcs / box is known, and
    ''' NGCelkom and LossTimeCelkom on summary rows only; every other column is locked.
    ''' </summary>
    Private Sub Box_ZaciatokEditacie(ByVal sender As Object, ByVal e As CancelEventArgs) Handles BGridViewData.ShowingEditor
        If Not Me.KrabicovyRezim OrElse Me.Riadok Is Nothing Then Exit Sub

        'Povoľ editáciu len vybraných stĺpcov.
        Select Case Me.BGridViewData.FocusedColumn.FieldName
            Case "GoodCelkom" : e.Cancel = Not Me.Riadok.BoxPocetNaZobrazenie.HasValue
            Case "NGCelkom", "LossTimeCelkom" : e.Cancel = Me.Riadok.BoxPocetKusov <> 0
            Case Else : e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' Double-clicking the pcs / box cell assigns a chosen packaging to the shift's good scans that
    ''' have no box yet, then commits and reloads.
    ''' </summary>
    Private Sub Box_PriskupBalenie(ByVal sender As Object, ByVal e As EventArgs) Handles BGridViewData.DoubleClick
        If Not Me.KrabicovyRezim OrElse Me.Riadok Is Nothing Then Exit Sub

        'Určuje miesto dvojkliku, ktorý priviedol k eventu
        Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Me.BGridViewData.CalcHitInfo(Me.BGridControlData.PointToClient(Control.MousePosition))
        ' voľný priestor - padne Nothing
        If hitInfo.Column Is Nothing OrElse hitInfo.Column.FieldName <> PolePocetVKrabici Then Exit Sub

        'Skeny pre priraďovanie kusov do balenia.
        Dim Skeny As List(Of tBjScan) = tBjScan.VratSkenyZaPracovnyDenSmenuVyrobokPracovisko(Me.Datum, Me.Riadok.Smena, Me.Riadok.Produkt, Me.Pracovisko)
        'Dobré skeny bez priradeného balenia.
        Dim ZoznamSkenySmena As List(Of tBjScan) = Skeny.Where(Function(x) x.Typ = tBjScan.eTypScan.Dobry AndAlso Not (x.BoxMnozstvo > 0)).ToList()
        If ZoznamSkenySmena.Count = 0 Then Exit Sub

        'Výrobný plán.
        Dim Plan As tBjPlanVyroby = If(Me.Riadok.BoxPlan, Me.UlozitVyrobu_VratPlanVyroby(Me.Datum, Me.Pracovisko.Oddelenie, Me.Pracovisko.Stroj, Me.Pracovisko.Strana, Me.Riadok.Produkt))
        If Plan Is Nothing Then Exit Sub
        'Balenia.
        Dim Balenia As List(Of tMjPV) = BjKrabiceSkenovanie.PlatneBalenia(Plan)
        If Balenia.Count = 0 Then Info.Vystraha("Výrobok nemá platné balenie.") : Exit Sub

        'Výber balenia.
        Using Form As New BjSkenovanieBalenia(Me.AWE, Nothing, Me.Pracovisko, Balenia)
            Form.Text = String.Format("Balenie starších skenov - {0}", Plan.Vyrobok.Katalog.Cislo)
            If Form.ShowDialog(Me) <> DialogResult.OK OrElse Form.Balenie Is Nothing Then Exit Sub
            ' Number of pieces per box for the chosen packaging, shown in the confirmation and
            ' applied to every selected scan.
            Dim Mnozstvo As Integer = TorteVanVypocet.Balenie(Form.Balenie)

            If Info.Yn(String.Format("Priradiť {0} starším krabiciam množstvo {1} pcs / box? Potvrďte len vtedy, ak všetky tieto krabice mali rovnaké balenie.", ZoznamSkenySmena.Count, Mnozstvo)) Then
                ' Corrections are recalculated before assigning, and the commit and reload follow
                ' at once so the grid shows the new boxes.
                BjKrabiceSkenovanie.PrepocitajKorekcie(Me.BoxVsetkyRiadky)
                BjKrabiceSkenovanie.PriradStarsieSkeny(ZoznamSkenySmena, Plan, Form.Balenie)
                Me.Uow.CommitChanges()
                Me.Aktualizuj()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' In box mode every edited value must be a whole number of zero or more; for example "3"
    ''' passes, while "2.5" and "-1" are rejected with the error text.
    ''' </summary>
    Private Sub Box_OverKorekciu(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles BGridViewData.ValidatingEditor
        If Not Me.KrabicovyRezim Then Exit Sub

        'Overuje korekciu ako nezáporný celý počet.
        Dim novaKorekcia As Decimal
        If Decimal.TryParse(Convert.ToString(e.Value), novaKorekcia) = False OrElse novaKorekcia < 0 OrElse Decimal.Truncate(novaKorekcia) <> novaKorekcia Then
            e.Valid = False
            e.ErrorText = "Zadajte nezáporný celý počet."
        End If
    End Sub

    ''' <summary>
    ''' Builds the confirmation text for a zero packaging. Single expects exactly one active summary
    ''' row for the same date, workplace, shift and product, and throws if there is none or more
    ''' than one.
    ''' </summary>
    Private Function Box_TextVymazaniaNulovehoBalenia(ByVal riadok As tBjScanSumarny) As String
        'Súhrnný riadok výrobku.
        Dim q As tBjScanSumarny = Me.BoxVsetkyRiadky.Single(Function(x) x.BoxAktivny = True AndAlso x.BoxPocetKusov = 0 AndAlso x.Datum.Date = riadok.Datum.Date AndAlso x.Pracovisko.Oid = riadok.Pracovisko.Oid AndAlso x.Smena = riadok.Smena AndAlso x.ProduktOid = riadok.ProduktOid)
        Dim Info1 As String = String.Empty
        ' Extra warning when the product would keep NG pieces but no good pieces.
        If q.GoodCelkom = 0 AndAlso q.NGCelkom > 0 Then Info1 = String.Format("Upozornenie: Vynulovaním posledného balenia sa vynulujú aj NG kusy tohto výrobku ({0} → 0), aj pri voľbe Nie.{1}{2}", q.NGCelkom, vbCrLf, vbCrLf)
        Dim Info As String = String.Format("Vymazať nulový záznam balenia {0} ks/krabicu výrobku {1} z pultu majstra?{2}{3}Pri voľbe Nie zostane v pulte s nulovým množstvom.", riadok.BoxPocetKusov, riadok.Code, vbCrLf, vbCrLf)
        Return Info1 & Info
    End Function

    ''' <summary>
    ''' After a GoodCelkom edit in box mode, copies the new total to the matching packaging summary,
    ''' recalculates corrections, asks about a zero packaging and refilters the grid.
    ''' </summary>
    Private Sub Box_ZmenaKorekcie(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles BGridViewData.CellValueChanged
        If Not Me.KrabicovyRezim OrElse Me.BoxPrepocet Then Exit Sub

        If e.Column.FieldName <> "GoodCelkom" Then Exit Sub
        Dim sumar As tBjScanSumarny = TryCast(Me.BGridViewData.GetRow(e.RowHandle), tBjScanSumarny)
        If sumar Is Nothing Then Exit Sub

        ' Prevents re-entry while the recalculation below changes rows.
        Me.BoxPrepocet = True
        Try
            'Prenos celkového počtu kusov späť do sumárov balenia.
            Dim balenieSumaru As tBjScanSumarny = BjKrabiceSkenovanie.VratBalenieSumaru(sumar, Me.BoxVsetkyRiadky)
            balenieSumaru.GoodCelkom = sumar.GoodCelkom
            'Prepočet pomocných korekcií.
            BjKrabiceSkenovanie.PrepocitajKorekcie(Me.BoxVsetkyRiadky)

            'Skontrolovanie, či obsah nie je nulový.
            If balenieSumaru.GoodCelkom = 0 Then
                ' The Yes or No answer is passed to NastavNuloveBalenie together with the
                ' snapshot.
                Dim Yn As Boolean = Info.Yn(Me.Box_TextVymazaniaNulovehoBalenia(balenieSumaru))
                BjKrabiceSkenovanie.NastavNuloveBalenie(balenieSumaru, Me.BoxVsetkyRiadky, Yn)
            End If

            'Zmena filtra.
            Me.Zoznam.Filter = Nothing
            Me.Zoznam.Filter = CriteriaOperator.Parse("BoxZobrazit = True")
            'Obnovenie gridu.
            Me.BGridViewData.RefreshData()
        Finally
            Me.BoxPrepocet = False
        End Try
    End Sub
#End Region
End Class
End Namespace
