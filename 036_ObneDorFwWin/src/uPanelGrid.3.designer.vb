Imports ObneDor.Fw.Base.Panel
Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia
    Implements IPanelStlpce
    Implements IBarColorController


    Public WithEvents BarButtonItemOprava As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemPivot As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemExportExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdoslatOdkaz As DevExpress.XtraBars.BarButtonItem

    Public WithEvents BarButtonItemStromObjektu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHistoriaZmien As DevExpress.XtraBars.BarButtonItem


    Friend WithEvents BarButtonItemFullText As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemCopy As DevExpress.XtraBars.BarButtonItem


    Public WithEvents BarButtonItemHromadnaZmena As DevExpress.XtraBars.BarButtonItem


    Public WithEvents BarButtonItemMail As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BPopupMenuMail As bPopupMenu
    Public WithEvents BarButtonItemSkrytyPrijemca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BPopupMenuNovyCopy As bPopupMenu
    Public WithEvents BarEditItemRok As DevExpress.XtraBars.BarEditItem
    Public WithEvents barButtonItemCriteriaSetting As DevExpress.XtraBars.BarButtonItem

    Public WithEvents BarButtonItemVlastnik As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemPrehladDatSnap As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemDash As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemKategorie As DevExpress.XtraBars.BarButtonItem


    Friend WithEvents BarButtonSpravaFiltrov As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents BarButtonFixFilter1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFilterHodnota As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemNastavenia As DevExpress.XtraBars.BarButtonItem
    Public WithEvents barEditItemSposob1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents BarSubItemOznacVX As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemVOZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Protected WithEvents BarButtonItemOdSZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOSZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdVZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOVZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObrazky As DevExpress.XtraBars.BarButtonItem


    Public WithEvents BarSubItemFunkcieBase As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemEditorFiltra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BPopupMenuFilter As bPopupMenu

End Class
