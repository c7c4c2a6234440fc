Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridVe
    Inherits Fw.Win.uPanelGrid
    Implements Global.ObneDor.EcoSun.Data.iFiscalEcoSunForm

    Friend WithEvents BarButtonItemZrusitPrepravu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadneOdoslanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExpediciaMail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemPriraditNotifikaciaID As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenerovatPDF_DL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenerovatPDF_DL_PrinoRel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportCsvAsseco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportSzamlakXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemCalririo As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemCalririoAPI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCalririoBalikyStav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCalririoOdstranenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUlozStitok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportXmlBiztalk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStornoMinRok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEdiCsvGrit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenerovatKorekciuVyroby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZrusitKorekciuVyroby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEdiTXT8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemXmlOberon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMoneyS3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportEcoSun As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportEcoSun As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemImporty As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemImportPelmevexFV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEdiTxt9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZaskladnenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitSchvalovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportXmlOrion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportXmlOrionDL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDodakCezFiskal As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
