' Shows internal receipt documents in a grid panel, with toolbar buttons and keyboard shortcuts
' that lock and unlock documents, run pre-posting, toggle a document's stock state, renumber,
' create a storno, print labels and export. PoInit sets button visibility and enabled state from
' user access levels and application flags, then fills the warehouse combo; selecting a warehouse
' rebuilds the data-source filter in NastavCriteriaPanelu. A storno is a two-step hand-off:
' urobStornoAktualnehoDokladu raises robimStornoDokladu before opening the insert form, and
' PredEditFormCreate consumes it. OtvorGridNeuzatvoreneVMinulomRoku opens a second GridPI on the
' previous year's unit of work, restricted to documents taken out of stock.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty


Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridPI
    Inherits uPanelGrid
   
    Public FaSkl As eFaSkl
    ''' <summary>
    ''' Warehouse part of the grid filter, ANDed with CriteriaViditelnost in NastavCriteriaPanelu;
    ''' it is reset to Nothing on every warehouse change.
    ''' </summary>
    Dim CriteriaVyberSkladu As CriteriaOperator = Nothing
    ''' <summary>
    ''' Public so an owner can add a visibility filter; NastavCriteriaPanelu combines it with the
    ''' warehouse criteria and applies the result.
    ''' </summary>
    Public CriteriaViditelnost As CriteriaOperator = Nothing
    ''' <summary>
    ''' NastavFilterSkladu reads MamNacitane and VybranySkladOid from this helper to restore an
    ''' earlier warehouse choice.
    ''' </summary>
    Public WithEvents PomObjPreGridPrijemInterny As New VyberSkladuHelper
 

    Public Sub New()
        InitializeComponent()
    End Sub

    Private _ZoznamSkladov As List(Of ListSklad)

    ''' <summary>
    ''' Loaded once on first access and cached for the panel's lifetime; Uow must be a
    ''' UnitOfWorkEcoSun, or DirectCast throws InvalidCastException.
    ''' </summary>
    Private ReadOnly Property ZoznamSkladov As List(Of ListSklad)
        Get
            If _ZoznamSkladov Is Nothing Then _ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, DirectCast(Uow, UnitOfWorkEcoSun), False, eAplikaciaTyp.oPrijemInterny)
            Return _ZoznamSkladov
        End Get
    End Property

    ''' <summary>
    ''' Typed view of oAplikaciaData; throws InvalidCastException when the application data is not
    ''' AplikaciaDataEcosun.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return DirectCast(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = Konstanty.BackColorPI
    End Sub

    ''' <summary>
    ''' Base period handling runs first, then the panel-specific period update.
    ''' </summary>
    Public Overrides Sub NastavPoZmeneObdobia()
        MyBase.NastavPoZmeneObdobia()
        ZmenObdobiePanelu()
    End Sub

    Private Sub ZamokDokladu(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZamknutDoklad.ItemClick
        SpolfunOasis.UzamkniDoklad(Me, Uow)
    End Sub
    Private Sub OdomknutDoklad(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdomknutDoklad.ItemClick
        SpolfunOasis.Odomknidoklad(Me, Uow)
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' Shows the functions menu, settings and lock/unlock buttons unconditionally; the checks
        ' below can still hide or disable other items.
        BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
   
        BarButtonItemNastavenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemZamknutDoklad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        BarButtonItemOdomknutDoklad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        ' Uses Or, so both sides are evaluated; the posting items are hidden when the module is
        ' not visible or the user's access level is 0.
        If Not oAplikaciaData.DajViditelnost("FenrevelModulyUctovanie") Or oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = 0 Then
            BarButtonGenerAutoPredkonta.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonPredkontDokladu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarHeaderItemUct.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' The Ctrl+Alt+T shortcut checks this visibility, so hiding the button also disables the
        ' shortcut.
        If TerminalEan.VratJeZapnuty(oAplikaciaData) Then
            BarButtonItemTerminalEan.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            BarButtonItemTerminalEan.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' Only full access (oPlny) enables renumbering; the Ctrl+F12 shortcut checks Enabled, so
        ' it follows this setting.
        Dim nahradZoSkladu = oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_PrecislovanieOVPFD") = (ObneDor.Fw.Data.ePristup.oPlny)
        BarButtonItemDokladPrecislovanie.Enabled = nahradZoSkladu

        ' Categorization follows the same rule: only full access enables the button and its Ctrl+G
        ' shortcut.
        Dim maPristupKategorizaciu As Boolean = oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_KategorFakt") = ObneDor.Fw.Data.ePristup.oPlny
        BarButtonItemKatDokl.Enabled = maPristupKategorizaciu

        Dim ade = DirectCast(oAplikaciaData, AplikaciaDataEcosun)
        ' Both items appear only when their flag in SpolocneAppDataEcoSun is set; Shift+W checks
        ' btnOtvoritPiMinulehoRoka for exactly Always.
        BarButtonItemImportPelmevexPI.Visibility = If(ade.SpolocneAppDataEcoSun.Pelmevex, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        btnOtvoritPiMinulehoRoka.Visibility = If(ade.SpolocneAppDataEcoSun.Jaldebex, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        ZmenVolbyMenuFunkcie()

        ' Runs last; setting BarEditItemSklad.EditValue raises EditValueChanged, which applies the
        ' filter to the data source.
        NastavFilterSkladu()
    End Sub

    Private Sub ZmenVolbyMenuFunkcie()
        ' ZmenaPopisuVyradZaradSklad dereferences EditDoklad, so the caption is updated only when
        ' a row is focused.
        If EditDoklad IsNot Nothing Then
            ZmenaPopisuVyradZaradSklad()
        End If
    End Sub

    ''' <summary>
    ''' Adds tie-break sorting: Popis sorts further by Datum then Cislo, while Typ.Kod and Datum
    ''' sort by Cislo; other columns get no extra keys.
    ''' </summary>
    Protected Overrides Sub OnColumnSorting(ByVal column As DevExpress.XtraGrid.Columns.GridColumn)
        If column.FieldName = NameOf(tDokladPI.Popis) Then
            Me.SetColumnSorting(column, NameOf(tDokladPI.Datum), NameOf(tDokladPI.Cislo))
        ElseIf column.FieldName = $"{NameOf(tDokladPI.Typ)}.{NameOf(tDokladTyp.Kod)}" Then
            Me.SetColumnSorting(column, NameOf(tDokladPI.Cislo))
        ElseIf column.FieldName = NameOf(tDokladPI.Datum) Then
            Me.SetColumnSorting(column, NameOf(tDokladPI.Cislo))
        End If
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Handled in its own If, ahead of the chain below; Shift+F3 runs auto pre-posting only
        ' while its button is enabled.
        If Not e.Control And Not e.Alt And e.Shift Then
            Select Case e.KeyCode
                Case Keys.F3
                    If BarButtonGenerAutoPredkonta.Enabled Then
                        SubGenerAutoPredkontacii()
                    End If
            End Select
        End If

        ' Each branch of this chain needs an exact modifier combination, so at most one branch
        ' runs per key press.
        If e.Alt = True And e.Control = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.J
                    If BarButtonItemEtikety.Enabled Then
                        RobEtikety()
                    End If
                Case Keys.S
                    If BarButtonItemStrono.Enabled Then
                        urobStornoAktualnehoDokladu()
                    End If
                Case Keys.Insert
                    If BarButtonItemVyraditZoSkladu.Enabled Then
                        ' PerformClick goes through the button handler, so its permission and
                        ' ZakazanySave checks still apply.
                        BarButtonItemVyraditZoSkladu.PerformClick()
                    End If
            End Select
            'Ctrl -----------------------------------------------------
        ElseIf e.Control = True And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F12
                    If Me.BarButtonItemDokladPrecislovanie.Enabled Then
                        DokladPrecislovanie()
                    End If
                Case Keys.G
                    If BarButtonItemKatDokl.Enabled Then
                        kategorizujDoklad()
                    End If
            End Select
        ElseIf e.Control = True And e.Alt = True And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.T
                    If BarButtonItemTerminalEan.Visibility <> DevExpress.XtraBars.BarItemVisibility.Never Then
                        Me.BarButtonItemTerminalEan.PerformClick()
                    End If

            End Select
        ElseIf e.Control = False And e.Alt = False And e.Shift = True Then
            Select Case e.KeyCode
                Case Keys.F4
                    If BarButtonPredkontDokladu.Enabled Then
                        ZobrazPredkontaciuDokladu()
                    End If
                Case Keys.W
                    If btnOtvoritPiMinulehoRoka.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        btnOtvoritPiMinulehoRoka.PerformClick()
                    End If
            End Select

            'Ctrl -Shift-----------------------------------------------------
        ElseIf e.Control = True And e.Alt = False And e.Shift = True Then
            Select Case e.KeyCode
                Case Keys.Z
                    ' Ctrl+Shift+Z and Ctrl+Shift+O call lock and unlock directly, with no
                    ' visibility or enabled check on the buttons.
                    SpolfunOasis.UzamkniDoklad(Me, Uow)
                Case Keys.O
                    SpolfunOasis.Odomknidoklad(Me, Uow)
            End Select
        ElseIf e.Control = False And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.D
                    ' D with no modifiers prints the focused document; EditDokladPI is passed as
                    ' is and is Nothing when no row is focused.
                    SpolFunES.VytlacDokladPI(241, eTlacCezKlaves.DokladPI, Me, EditDokladPI)
            End Select
        End If



    End Sub

    Private Sub RobEtikety()
        Dim edit = New GridEtikety(Me.oAplikaciaWin, Me)
        edit.ShowDialog()
    End Sub

    ''' <summary>
    ''' Ignores the incoming Index and always opens settings 131.
    ''' </summary>
    Public Overrides Sub OtvorNastavenia(ByVal Index As Integer)
        MyBase.OtvorNastavenia(131)
    End Sub

    ''' <summary>
    ''' Acts only on insert and only while robimStornoDokladu is set; clearing the flag first makes
    ''' it a one-shot, so a later ordinary insert gets no storno helper.
    ''' </summary>
    Private Sub uPanelGridVe_PredEditFormCreate(ByVal EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        If EDP.EditMod = EditMod.oInsert Then
            If robimStornoDokladu Then
                robimStornoDokladu = False
                EDP.PomocnyObjekt = New DokladyHelper(EditDoklad, DokladyHelper.eCoRobim.StornoFS)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both refresh events lead to uGridkontrol_Refresh, which keeps the stock-toggle caption in
    ''' line with the focused row.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        uGridkontrol_Refresh()
    End Sub

    Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        uGridkontrol_Refresh()
    End Sub

    Private Sub uGridkontrol_Refresh()
        ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' Throws InvalidCastException if the focused object is not a tDokladFS.
    ''' </summary>
    Public ReadOnly Property EditDoklad As tDokladFS
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return DirectCast(FocusedObject, tDokladFS)
        End Get
    End Property

    ''' <summary>
    ''' Evaluates EditDoklad twice; the second cast throws if the focused document is a tDokladFS
    ''' but not a tDokladPI.
    ''' </summary>
    Public ReadOnly Property EditDokladPI As tDokladPI
        Get
            If EditDoklad Is Nothing Then Return Nothing
            Return DirectCast(EditDoklad, tDokladPI)
        End Get
    End Property

    Private Sub BarButtonItemEtikety_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEtikety.ItemClick
        RobEtikety()
    End Sub

    Private Sub BarButtonPredkontDokladu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPredkontDokladu.ItemClick
        ZobrazPredkontaciuDokladu()
    End Sub

    ''' <summary>
    ''' After the dialog, reloads the focused document and redraws only its row, so changes made in
    ''' the dialog show without a full grid refresh.
    ''' </summary>
    Private Sub ZobrazPredkontaciuDokladu()
        SpolfunOasis.ZobrazPredkontaciuDokladu(EditDoklad, oAplikaciaWin, Nothing)
        EditDoklad.DeepReload(False)
        GridView.RefreshRow(GridView.FocusedRowHandle)
    End Sub

    Private Sub BarButtonGenerAutoPredkonta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonGenerAutoPredkonta.ItemClick
        SubGenerAutoPredkontacii()
    End Sub
    ''' <summary>
    ''' Public entry point also used by Shift+F3; the whole grid is refreshed because pre-posting
    ''' can touch more than the focused row.
    ''' </summary>
    Public Sub SubGenerAutoPredkontacii()
        spolfunOaSis.SubGAPredkontacii(oAplikaciaWin, EcoSun.Data.eTpoh.oDagenerAutoPredkontUCTOVANIEPI)
        Me.RefreshGrid()
    End Sub
    Private Sub BarButtonItemVyraditZoSkladu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyraditZoSkladu.ItemClick
        If EditDoklad Is Nothing Then Return

        Dim vyraditZoSkladuPermision = oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_VyraditZaraditDokladyPINaSklad") = (ObneDor.Fw.Data.ePristup.oPlny)

        ' The ZakazanySave block is skipped only when Obvofen is set and the user has full access
        ' to moving receipts in and out of stock. Anyone else gets a warning on a receipt that
        ' cannot be saved.
        If Not (oAplikaciaData.SpolocneAppData.Obvofen AndAlso vyraditZoSkladuPermision) Then
            If EditDoklad.ZakazanySave Then
                Info.Vystraha("Nemáte oprávnenie na zmenu dokladu!")
                Exit Sub
            End If
        End If

        ' Toggles state: an excluded document is put back, otherwise it is excluded; both paths
        ' then save, commit and refresh the grid.
        If EditDoklad.VyradenyZoSkladu = True Then
            EditDoklad.ZaradDoSkladu()

            ' When the parent is a GridPI, Item2 records that a document was put back; Item1 is
            ' set by OtvorGridNeuzatvoreneVMinulomRoku for the previous-year grid.
            If ParentbXtraForm IsNot Nothing AndAlso TypeOf ParentbXtraForm Is GridPI Then
                DirectCast(ParentbXtraForm, GridPI).SpatneNaskladnovaniePIVI.Item2 = True
            End If
        Else
            EditDoklad.VyradZoSkladu()
        End If

        EditDoklad.SaveAndCommit()
        Me.RefreshGrid()
    End Sub
    ''' <summary>
    ''' The caption names the action the next click performs, opposite to the document's current
    ''' state.
    ''' </summary>
    Private Sub ZmenaPopisuVyradZaradSklad()
        If (EditDoklad.VyradenyZoSkladu) Then
            BarButtonItemVyraditZoSkladu.Caption = "Zaradiť do skladu"
        Else
            BarButtonItemVyraditZoSkladu.Caption = "Vyradiť zo skladu"
        End If

    End Sub

    Private Sub BarEditItemSklad_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarEditItemSklad.EditValueChanged
        CriteriaVyberSkladu = Nothing
        ' sender is accessed late-bound; an EditValue that is not a ListSklad leaves the criteria
        ' cleared but does not reapply the filter.
        If TypeOf sender.EditValue Is ListSklad Then
            Dim x As ListSklad = DirectCast(sender.EditValue, ListSklad)
            If x.Oid = Guid.Empty Then
                CriteriaVyberSkladu = Nothing
            End If
            NastavCriteriaPanelu()
        End If
    End Sub

    Public Sub NastavCriteriaPanelu()
        ' Filtering is skipped in SearchForm and Vyber modes; Or evaluates both comparisons.
        If Me.Rezim = ePanelRezim.SearchForm Or Me.Rezim = ePanelRezim.Vyber Then Exit Sub
        If TypeOf DataSource Is XPServerCollectionSourceSun Then
            ' CriteriaOperator.And skips Nothing operands, so with no warehouse criteria only
            ' CriteriaViditelnost is applied, and with neither there is no fixed filter.
            DirectCast(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaOperator.And(CriteriaVyberSkladu, CriteriaViditelnost)
        End If
        If IsLinqDatasource Then
            QueryHelper.SetWhere(CriteriaOperator.And(CriteriaVyberSkladu, CriteriaViditelnost))
            ' Clearing DataSource before assigning LinqIFSource again forces the grid to query
            ' with the new where clause.
            GridControl.DataSource = Nothing
            GridControl.DataSource = LinqIFSource
        End If
        ObnovStatusBar()
    End Sub
    ''' <summary>
    ''' Set by urobStornoAktualnehoDokladu and cleared in PredEditFormCreate; links the storno
    ''' request to the next insert form.
    ''' </summary>
    Dim robimStornoDokladu As Boolean = False


    Private Sub NastavFilterSkladu()
        ' Items(0) is the fallback selection on every path below, so the warehouse list must not
        ' be empty.
        RepositoryItemComboBoxSklad.Items.AddRange(ZoznamSkladov)
        ' When the helper has not loaded, the first warehouse is chosen; otherwise the stored Oid
        ' is looked up, and a missing value or no match also falls back to the first item.
        If Not PomObjPreGridPrijemInterny.MamNacitane Then
            BarEditItemSklad.EditValue = RepositoryItemComboBoxSklad.Items(0)
        Else
            If DataSpolFun.MaHodnotu(PomObjPreGridPrijemInterny.VybranySkladOid) Then
                BarEditItemSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, PomObjPreGridPrijemInterny.VybranySkladOid)
                If BarEditItemSklad.EditValue Is Nothing Then
                    BarEditItemSklad.EditValue = RepositoryItemComboBoxSklad.Items(0)
                End If
            Else
                BarEditItemSklad.EditValue = RepositoryItemComboBoxSklad.Items(0)
            End If
        End If

    End Sub

    Private Sub uPanelGridPI_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In the designer the handler returns at once; at run time it also does nothing.
        If (Systemove.IsDesignMode) Then
            Return
        End If


    End Sub

    Private Sub BarButtonItemDokladPrecislovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDokladPrecislovanie.ItemClick
        DokladPrecislovanie()
    End Sub

    Private Sub DokladPrecislovanie()
        If EditDoklad Is Nothing Then Return
        ' Renumbering has no Obvofen override: any document with ZakazanySave is refused.
        If EditDoklad.ZakazanySave Then
            Info.Zakaz("Nemáte oprávnenie na zmenu dokladu")
            Exit Sub
        End If
        Dim form = New DokladPrecislovanie(Me, EditDoklad)
        form.ShowDialog()
    End Sub

    Private Sub urobStornoAktualnehoDokladu()
        If EditDoklad IsNot Nothing Then
            ' The flag is raised only when OverStorno approves; EditacnyFormularSpust then opens
            ' an insert form, whose PredEditFormCreate attaches a DokladyHelper for the source
            ' document.
            If DokladyHelper.OverStorno(EditDoklad) Then
                robimStornoDokladu = True
                EditacnyFormularSpust(EditMod.oInsert, 0)
            End If
        End If
    End Sub

    Private Sub BarButtonItemStrono_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStrono.ItemClick
        urobStornoAktualnehoDokladu()
    End Sub

    Private Sub BarButtonItemServisnaOprava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemServisnaOprava.ItemClick
        spolfunOaSis.ServisnaOpravaDokladu(Me.FocusedObject, Me.oAplikaciaWin, Me)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonOcenitPrijmyZVyrob.ItemClick
        ' The valuation dialog is modal; the grid is refreshed after it closes to show changed
        ' values.
        Dim form = New OcenPrijmyZVyrobyOasis(Me.oAplikaciaWin, EcoSun.Data.eTpoh.oDagenerAutoPredkontUCTOVANIEPI)
        form.ShowDialog()
        Me.RefreshGrid()
    End Sub

    Private Sub BarButtonItemKatDokl_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKatDokl.ItemClick
        kategorizujDoklad()
    End Sub

    ''' <summary>
    ''' Passes GridView so the shared routine can work on the grid's rows.
    ''' </summary>
    Private Sub kategorizujDoklad()
        spolfunOaSis.KategorizujDoklad(EditDoklad, oAplikaciaWin, GridView)
    End Sub

    Private Sub BarButtonItemTerminalEan_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTerminalEan.ItemClick
        TerminalEan.ExportZoznamDokladov(Of tDokladPI)(OAplikaciaWin, Uow, GridView)
    End Sub

    ''' <summary>
    ''' Base deletion runs only when MozemZmazatPIVI returns True for the focused document;
    ''' otherwise nothing is deleted.
    ''' </summary>
    Public Overrides Sub Vymaz()
        If spolfunOaSis.MozemZmazatPIVI(EditDoklad) = True Then
            MyBase.Vymaz()
        End If
    End Sub

    Private Sub BarButtonItemBartenderUDI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBartenderUDI.ItemClick
        ' Needs a focused document; the export form receives the panel and that document.
        If EditDoklad Is Nothing Then Exit Sub
        Dim form = New ExportBartenderUDI(Me, EditDoklad)
        form.ShowDialog()
    End Sub

    Private Sub BarButtonItemImportPelmevexPI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportPelmevexPI.ItemClick
        ' Opens the import with "PE" and Nothing, then disposes the form once the modal dialog
        ' closes.
        Dim form As New ImportIneCsv_Pelmevex(oAplikaciaWin, "PE", Nothing)
        form.ShowDialog()
        form.Dispose()
    End Sub

    Private Sub btnOtvoritPiMinulehoRoka_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtvoritPiMinulehoRoka.ItemClick
        OtvorGridNeuzatvoreneVMinulomRoku()
    End Sub

    Private Sub OtvorGridNeuzatvoreneVMinulomRoku()

        Dim rok As String
        Dim rokSpinEditInt As Integer = 0

        ' Calendar years take the current year number minus one; other years are looked up through
        ' PredoslyRok, and when none is defined a warning is shown and nothing opens.
        If DirectCast(ADE, IAplikaciaRok).ROT.AppRok.JeKalendarny Then
            rokSpinEditInt = DirectCast(ADE, AplikaciaData).RokAkoInt - 1
            rok = rokSpinEditInt.ToString
        Else
            Dim r = DirectCast(ADE, AplikaciaBase).ROTDict.PredoslyRok(DirectCast(ADE, AplikaciaBase).ROT.AppRok)
            If r Is Nothing Then
                Info.Vystraha($"Predchádzajúci účtovný rok nie je definovaný.")
                Exit Sub
            End If
            rok = r.Rok
        End If

        Dim bUlozOtvorene As Boolean = False
        Dim uow_minuly_rok As UnitOfWorkEcoSun

        ' The calendar branch passes the integer year and the other branch the year string from
        ' the lookup, each with bUlozOtvorene False and "1".
        If DirectCast(ADE, IAplikaciaRok).ROT.AppRok.JeKalendarny Then
            uow_minuly_rok = UnitOfWorkEcoSun.DajUowRok(rokSpinEditInt, ADE, bUlozOtvorene, "1")
        Else
            uow_minuly_rok = UnitOfWorkEcoSun.DajUowRok(rok, ADE, bUlozOtvorene, "1")
        End If

        ' The new grid runs on the previous year's application data, marks Item1, and shows only
        ' documents where VyradenyZoSkladu is true.
        Dim edit As New GridPI(oAplikaciaWin)
        edit.SpatneNaskladnovaniePIVI.Item1 = True
        edit.AplikaciaData = uow_minuly_rok.AplikaciaDataEcoSun

        edit.DoplnujuceCriteria = DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tDokladPI)(Function(f) f.VyradenyZoSkladu)

        edit.Text = edit.Text & $" - neprijaté doklady z {rok} (vyradené zo skladu)"
        edit.UPanelGridPI.NastavBarNadpis(edit.Text)
        ' Shown non-modally; the year field is filled and locked only after Show, so the user
        ' cannot switch the grid to another year.
        edit.Show()

        edit.UPanelGridPI.BarEditItemRok.EditValue = rok.ToString
        edit.UPanelGridPI.BarEditItemRok.Enabled = False

        edit.UPanelGridPI.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(False)

        ' Hides every item whose lowercase name contains "button" or "btn", or matches
        ' BarSubItemDalsie's name, except the stock-toggle button, which stays as the only action
        ' for putting documents back into stock.
        For Each tl As BarItem In edit.UPanelGridPI.BarSubItemFunkcieBase.Manager.Items
            Dim z = tl.Name
            If tl.Name.ToLower.Contains("button") OrElse tl.Name.ToLower.Contains("btn") OrElse {BarSubItemDalsie.Name}.Contains(tl.Name) Then
                If tl.Name <> BarButtonItemVyraditZoSkladu.Name Then
                    tl.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If
            End If
        Next


    End Sub


End Class
End Namespace
