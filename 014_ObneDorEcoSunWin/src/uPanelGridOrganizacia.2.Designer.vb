Partial Class uPanelGridOrganizacia
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend WithEvents BarOasis As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonPivotOasis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonImportObratyPohladavky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrevodOrg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonFinstat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLicencie As DevExpress.XtraBars.BarButtonItem
    Protected Friend WithEvents BarButtonItemWebUdaje As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktualizovatzVFP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPripadyAkoUcastnik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenKlient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSchvalit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMapaZobrazit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSERVIS_DuplicityICO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSERVIS_VymazatOznacenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZapisDoSF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktKrajOkres As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenerovatXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZaraditWebObchod As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdoslatSMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFinstatStatistiky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemNeplatni As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarButtonItemMesacneTrzbyOrganizacii As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTrzba90Dni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnZobrazenieDuplOrg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportXLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetObratuAZlavy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktualizovatMSSQL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMapaZodpovednyMatSkup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenerovatXmlRalvevio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPiraditGPS As DevExpress.XtraBars.BarButtonItem

End Class
