' Lists the batch-state records (tKartaStavSarza) of one card so the user can pick one. Load
' derives a filter from the card passed in GridFormParam.PomocnyObjekt. It wraps that filter in a
' server-mode collection source on a new unit of work and binds it to UPanelGridSarza, with
' EditSarza as the edit form type. NastavUpanelGrid then reduces the toolbar and configures the
' grid.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Fenrevel
Public Class GridVyberSarzeRozrabka
    Inherits Fw.Win.bXtraForm


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lFormParam As Fw.Win.FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Private Sub GridVyberSarzeRozrabka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uow As UnitOfWorkEcoSun
        Dim Collection As Fw.Data.XPServerCollectionSourceSun

        Dim hfilter As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        ' When IsDesignMode reports true, loading stops before any unit of work or collection is
        ' created.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)

        ' Any other object, or none, gets the always-false "1=0" filter, so the grid opens empty
        ' instead of listing every card's batches.
        If GridFormParam.PomocnyObjekt IsNot Nothing AndAlso TypeOf GridFormParam.PomocnyObjekt Is tKarta Then
            ' The card's Oid fills the parameter of "Karta = ?". For example, a card with Oid 5
            ' gives Karta = 5, and only that card's batch states load.
            hfilter = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Karta"), CType(GridFormParam.PomocnyObjekt, tKarta).Oid)
        Else
            hfilter = DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")
        End If
        Collection = New Fw.Data.XPServerCollectionSourceSun(uow, GetType(tKartaStavSarza), hfilter, False)

        UPanelGridSarza.InitAsParent(Collection, GetType(EditSarza), Me.AplikaciaWin, False, False)

        ' This runs after InitAsParent, so GetVisibleColumn(0) is asked of a grid that already has
        ' its collection bound.
        NastavUpanelGrid()

    End Sub
    ''' <summary>
    ''' Hides the edit buttons and the filter, refresh, menu and function items, leaving one button
    ''' captioned "Vybrať". It then sets 50-pixel rows with row selection and no header checkbox.
    ''' </summary>
    Private Sub NastavUpanelGrid()
        UPanelGridSarza.SkrytAZakazatEditTlacitka()
        UPanelGridSarza.VypniVsetko()
        UPanelGridSarza.BarCheckItemFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridSarza.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridSarza.BarButtonItemMenu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridSarza.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridSarza.BarSubItemDalsie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridSarza.BarButtonItemVyber1.LargeWidth = 80

        UPanelGridSarza.BarHlavny.OptionsBar.MinHeight = 60

        UPanelGridSarza.BarButtonItemVyber1.Caption = "Vybrať"
        UPanelGridSarza.NerobSelectedRow = True

        UPanelGridSarza.GridView.RowHeight = 50
        UPanelGridSarza.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
        UPanelGridSarza.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.RowSelect
        UPanelGridSarza.GridView.FocusedColumn = UPanelGridSarza.GridView.GetVisibleColumn(0)

        ' Moves keyboard focus into the grid, onto the first column focused above.
        UPanelGridSarza.GridControl.Select()

    End Sub

End Class
End Namespace
