Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPe
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend WithEvents BarButtonItemTlacFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpravSumar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEtikety As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUhrada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSaldo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPredkontDokladu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonGenerAutoPredkonta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKatDokl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrehOdbyObd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDokladPrecislovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStrono As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenZber As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonUkazZberFADL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObjFa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonNulujDoklad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolaIcDPH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarHeaderItemUct As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItemZberneDoklady As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem4 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem6 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemPrepocetNC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSaldoOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPartner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFinstat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOprFD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVymazOznac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolaNorritec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemServisnaOprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMoznostDodaniaTovaruOD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenZberZmenaDatumov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMailSablona As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZverejnenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTerminalEan As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
