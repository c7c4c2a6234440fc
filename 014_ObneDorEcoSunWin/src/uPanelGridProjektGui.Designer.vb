Partial Class uPanelGridProjekt
    Inherits uPanelGridProjektUloha

    Friend WithEvents BarButtonItemSprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCasovOSProjktUdalosti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemHladaSpis As ObneDor.Fw.Win.bGridFilter
    Friend WithEvents RepositoryItemTextEditHlS As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarButtonItemTrovaSpis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVycislenieTrov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNovyUkon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNovaCesta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVydavokAdvokata As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVydavokKlienta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSablona As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemNovySpis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpravSpis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarActions As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemSkontrolovatLicencie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenitStav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenitObchodnika As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenitOrganizaciu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObjednavkovyList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetNakladov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKalendarUlohPripad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUlohyPripadAkt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCenovaPonuka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenaTypu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBilancia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStromPripadov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktualizujHierarchiu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenZapoziky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStavZakZapo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZapisatDoSF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZadatSalesforce As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAldeRixExportHTML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAldeRixExportOffline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpakovaneNosice As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportNosicovPST As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPresunArchiv As DevExpress.XtraBars.BarButtonItem
End Class
