Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Partial Class frmMDIEcoSunMain
    Inherits bMDIMain

    Public WithEvents BarMenuHLAVNE As Bar
    Friend WithEvents BarHLAVNE_OASIS As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarHLAVNE_Pu As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarHLAVNE_Pam As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarHLAVNE_Esc As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarHLAVNE_Ju As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarHLAVNE_CRM As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarHLAVNE_Vtz As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RepositoryItemProgressBarCRM1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents BarSubItemUlohy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStopUlohy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemInfoUlohy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarSubItemSpravy As DevExpress.XtraBars.BarButtonItem
    Public WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents BarButtonItemUlohy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDokoncene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemLuboRozlozenie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemFloatWindInfo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHLAVNE_ESW As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemDemo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemComboBoxRoky As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Friend WithEvents RepositoryItemButtonEditObdobie As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

    Public WithEvents BarEditItemObdobie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents AlertControl2 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents BarButtonItemZmeskaneHovory As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTelefonnyZoznam As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHLAVNE_Shop As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarHLAVNE_MELVAVEL As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHLAVNE_PRO As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents WorkspaceManager1 As DevExpress.Utils.WorkspaceManager
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHLAVNE_CMMS As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItemModul As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents BarHLAVNE_Utz As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
