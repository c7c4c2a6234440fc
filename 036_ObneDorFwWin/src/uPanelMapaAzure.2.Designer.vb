Partial Class uPanelMapaAzure
    Inherits bXtraUserControl

    Friend WithEvents ButtonEditVyhladat As bButtonEdit
    Public WithEvents Mapa As ObneDor.Fw.Win.bMapControl
    Friend WithEvents BarManagerPanelMapaBing As bBarManager
    Friend WithEvents BarPanel As DevExpress.XtraBars.Bar

    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents cmdUp As bSimpleButton
    Friend WithEvents cmdDown As bSimpleButton
    Friend WithEvents BarCheckItemZobrazitPlanovanie As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents cmdTrasaVypocitat As bSimpleButton
    Friend WithEvents cmdTrasaVymazat As bSimpleButton
    Friend WithEvents BarButtonItemMapaVycistit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemNastavenia As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemNastaveniaMapa As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItemCesty As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemSatelitne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemKombinovane As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItemNastaveniaTrasa As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItemRychlost As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemVzdialenost As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItemNastaveniaDoprava As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItemVozidlom As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemPeso As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents lblTrasaVzdialenost As bLabelControl
    Friend WithEvents lblTrasaOptimalizacia As bLabelControl
    Friend WithEvents lblTrasaCas As bLabelControl
    Friend WithEvents BarButtonItemBodOznacit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBodVymazat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuPushPin As bPopupMenu
    Friend WithEvents BarButtonItemTrasaVymazat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuRoute As bPopupMenu
    Friend WithEvents BarStaticItemMoment As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lstVyhladat As bCheckedListBoxControl
    Friend WithEvents GridPrechodoveBody As bGridControl
    Friend WithEvents GridViewPrechodoveBody As bGridView
    Friend WithEvents GridColumnPoradie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnAdresa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCasPrichod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCasOdchod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnVzdialenost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItemVynulovatPoradie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVybrat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExport As DevExpress.XtraBars.BarButtonItem
End Class
