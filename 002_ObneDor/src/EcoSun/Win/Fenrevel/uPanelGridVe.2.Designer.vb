Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend WithEvents BarButtonItemTlacFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenZber As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonUkazZberFADL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRozvozy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEtikety As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUhrada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSaldo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPredkontDokladu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonGenerAutoPredkonta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKatDokl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrehOdbyObd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDokladPrecislovanie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStrono As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSenemail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObjFa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonNulujDoklad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItemUct As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem3 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem4 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem5 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemSaldoOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolaIcDPH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPartner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrevodSHOP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSchvalenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFinstat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGLSTlacStitkov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOprFD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepDoklad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVymazOznac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolaNorritec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemServisOprava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGenZberZmenaDatumov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemZberneDoklady As DevExpress.XtraBars.BarHeaderItem
End Class
End Namespace
