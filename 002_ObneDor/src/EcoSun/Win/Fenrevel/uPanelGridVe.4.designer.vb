Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm


    Friend WithEvents BarButtonItemEDItxt3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEDItxtDL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVyraditZoSkladu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEsoDobrota As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEdiTxtObi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSPS_GenerovanieXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDPD_GenerovanieXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem123kurier_GenerovanieXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem123kurierCZ As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem123PocetBalikovCZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenerovanie123CZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem123sumarCZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportPohodaDLvp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVytvoritFANaPelvinoCZ As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenaDatumovNaType202 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNacitanieStavuBalikov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportPohodaSadzby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPoslatNaFTP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEDITXT6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTXT7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemPacketa As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemPocetBalikovPacketa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObjednavkaPrepravyPacketa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNacitanieStavuBalikovPacketa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolaDL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemKrosOmega As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemKrosOmegaT00Txt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKrosOmegaT01Txt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSdsObjednavkaPrepravyAPI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSdsNacitanieStavuBalikovAPI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExpeduj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarButtonItemGenerovatFA As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
