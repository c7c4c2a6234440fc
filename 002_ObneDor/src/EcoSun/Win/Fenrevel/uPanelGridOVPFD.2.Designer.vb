Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridOVPFD
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend WithEvents BarButtonItemTlacFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetObj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDokladPrecislovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUhrada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSaldo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObjFa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemPartner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem4 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemKorekcia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOldRok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenerovatOBJ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOprFD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStorno As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem5 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemEvvevioExportOV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMailSablona As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKategorizacia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTerminalEan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportOvEdi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObrarel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportDoXmlVelneza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemGridLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarEditItemStav As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemGenerDL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem6 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemPrevodDoNasledujucehoRoku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSchvalenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitSchvalovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFADL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpravaPriemCien As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportOvLIRA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportCsvPelmevex As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
End Class
End Namespace
