Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController


    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarStaticPocetZaznamov As DevExpress.XtraBars.BarStaticItem

    Public WithEvents BarManagerGrid As bBarManager
    Public WithEvents BarHlavny As DevExpress.XtraBars.Bar
    Public WithEvents BarStatic As DevExpress.XtraBars.Bar
    Public WithEvents GridControl As bGridControl
    Public WithEvents BPopupMenuGrid As bPopupMenu
    Friend WithEvents BarButtonItemStyleCondition As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNastavenieStlpcov As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemPohladyUlozitAktualny As DevExpress.XtraBars.BarButtonItem
    Public WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemTlac1 As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarSubItemTlac As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarItemMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemExportPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVyberStlpcov As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarEditItemPohlad As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEditPrehlad As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public WithEvents BarButtonItemVyber1 As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarSubItemZaznam As DevExpress.XtraBars.BarSubItem
    Public WithEvents BarSubItemTabulka As DevExpress.XtraBars.BarSubItem
    Public WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents BarSubItemDalsie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemKoniec As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemVymaz As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemRefresh As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarCheckItemFilter As DevExpress.XtraBars.BarCheckItem
    Public WithEvents BarButtonItemFind As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemNovy As DevExpress.XtraBars.BarButtonItem

End Class
