Imports ObneDor.Fw.Win.bLib
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win.bUserControl
Imports ObneDor.Fw.Win.bControl
Imports DevExpress.XtraScheduler

Partial Public Class uPanelMapaBing

    Inherits bXtraUserControl
    Implements IPanelRozlozenia
    Friend WithEvents ButtonEditVyhladat As bButtonEdit
    Public WithEvents Mapa As bMapControl
    Friend WithEvents BarManagerPanelMapaBing As bBarManager
    Friend WithEvents BarPanel As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents cmdUp As bSimpleButton
    Friend WithEvents cmdDown As bSimpleButton
    Friend WithEvents BarCheckItemZobrazitPlanovanie As BarCheckItem
    Friend WithEvents cmdTrasaVypocitat As bSimpleButton
    Friend WithEvents cmdTrasaVymazat As bSimpleButton
    Friend WithEvents BarButtonItemMapaVycistit As BarButtonItem
    Friend WithEvents BarSubItemNastavenia As BarSubItem
    Friend WithEvents BarSubItemNastaveniaMapa As BarSubItem
    Friend WithEvents BarCheckItemCesty As BarCheckItem
    Friend WithEvents BarCheckItemSatelitne As BarCheckItem
    Friend WithEvents BarCheckItemKombinovane As BarCheckItem
    Friend WithEvents BarSubItemNastaveniaTrasa As BarSubItem
    Friend WithEvents BarCheckItemRychlost As BarCheckItem
    Friend WithEvents BarCheckItemVzdialenost As BarCheckItem
    Friend WithEvents BarSubItemNastaveniaDoprava As BarSubItem
    Friend WithEvents BarCheckItemVozidlom As BarCheckItem
    Friend WithEvents BarCheckItemPeso As BarCheckItem
    Friend WithEvents lblTrasaVzdialenost As bLabelControl
    Friend WithEvents lblTrasaOptimalizacia As bLabelControl
    Friend WithEvents lblTrasaCas As bLabelControl
    Friend WithEvents BarButtonItemBodOznacit As BarButtonItem
    Friend WithEvents BarButtonItemBodVymazat As BarButtonItem
    Friend WithEvents PopupMenuPushPin As bPopupMenu
    Friend WithEvents BarButtonItemTrasaVymazat As BarButtonItem
    Friend WithEvents PopupMenuRoute As bPopupMenu
    Friend WithEvents BarStaticItemMoment As BarStaticItem
    Friend WithEvents lstVyhladat As bCheckedListBoxControl
    Friend WithEvents GridPrechodoveBody As bGridControl
    Friend WithEvents GridViewPrechodoveBody As bGridView
    Friend WithEvents GridColumnPoradie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnAdresa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCasPrichod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCasOdchod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnVzdialenost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarButtonItemVynulovatPoradie As BarButtonItem
    Friend WithEvents BarButtonItemVybrat As BarButtonItem
    Friend WithEvents BarButtonItemExport As BarButtonItem
End Class
