Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridVe
    Inherits uPanelGrid


    Friend WithEvents BarButtonItemPrevodSHOPZmenaPlatidiel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemTlac As BarHeaderItem
    Friend WithEvents BarButtonItemUhradaCezRoFiscal As BarButtonItem
    Friend WithEvents BarButtonItemUPSFunkcie As BarButtonItem
    Friend WithEvents BarSubItemUPS As BarSubItem
    Friend WithEvents BarButtonItemPocetBalikov As BarButtonItem
    Friend WithEvents BarButtonItemMailSablona As BarButtonItem
    Friend WithEvents BarButtonItemUhradaHotovostna As BarButtonItem
    Friend WithEvents BarSubItemGLS As BarSubItem
    Friend WithEvents BarButtonItemGLSImportStav As BarButtonItem
    Friend WithEvents BarButtonEmailPoklesObratu As BarButtonItem
    Friend WithEvents BarButtonExporty As BarButtonItem
    Friend WithEvents BarSubItemExporty As BarSubItem
    Friend WithEvents BarButtonPohoda As BarButtonItem
    Friend WithEvents BarButtonCSV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMRP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTXT2 As BarButtonItem
    Friend WithEvents BarButtonItemServisOpravaUnique As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemSPS As BarSubItem
    Friend WithEvents BarButtonItemPocetBalikovSPS As BarButtonItem
    Friend WithEvents BarButtonItemGenerovanieSPS As BarButtonItem
    Friend WithEvents BarButtonItemVelux As BarButtonItem
    Friend WithEvents BarButtonItemTerminalEan As BarButtonItem
    Friend WithEvents BarButtonItemFVaPrilohy As BarButtonItem
    Friend WithEvents BarSubItemDPD As BarSubItem
    Friend WithEvents BarButtonItemPocetBalikovDPD As BarButtonItem
    Friend WithEvents BarButtonItemGenerovanieDPD As BarButtonItem
    Friend WithEvents BarButtonItemSDS As BarButtonItem
    Friend WithEvents BarSubItemSDS As BarSubItem
    Friend WithEvents BarButtonItemSDSpocetBalikov As BarButtonItem
    Friend WithEvents BarButtonItemSDSgenerovanieCSV As BarButtonItem
    Friend WithEvents BarButtonItemSDS_GenerovanieXML As BarButtonItem
    Friend WithEvents BarButtonItem1 As BarButtonItem
    Friend WithEvents BarSubItem123kurier As BarSubItem
    Friend WithEvents BarButtonItem123PocetBalikov As BarButtonItem
    Friend WithEvents BarButtonItemGenerovanie123 As BarButtonItem
    Friend WithEvents BarButtonItem123sumar As BarButtonItem
End Class
End Namespace
