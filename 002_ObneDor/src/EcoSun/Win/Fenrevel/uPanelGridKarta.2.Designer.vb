Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridKarta
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend WithEvents BarFunkcie As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemPrepocet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetVsetky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemSklad2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxSklad As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents bPopupMenuNovaKarta As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItemZC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarButtonZoznamPlatCien As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents WorkspaceManager1 As DevExpress.Utils.WorkspaceManager
    Friend WithEvents BarEditItemCenaPopEdit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepItemPopContEditCenaPopEdit As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents PopupContainerControl1 As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents BarButtonVyrobneCisla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEtikety As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents VyberTypuCeny1 As VyberTypuCeny
    Friend WithEvents BarButtonItemZaradenieInvDoklad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetVsetkyPC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPrehlady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarTlacitka As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemNovaKartaZKatalogu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPrehlad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPriemCeny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPohybyAdv As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPociatocnyStav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemRemote As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemRemoteFull As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRemoteSpeed As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem4 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem6 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemSpravaPLU As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemSklad As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemNulujDennyVydaj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOprDuplKar As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
