Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridPol
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend WithEvents BarButtonItemZaradenieInvDoklad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPrehlady As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPrehlad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPriemCeny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitPohybyAdv As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVyradPolozku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportCP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportCD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitSkladovuKartu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImpXls As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktCienNakup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTerminalEan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTovarKategZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitStavyNaSkladoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportMatPotreba As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnaIndividZlava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonHromadZmenMnozstvo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenaSkladu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSarze As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonBlokovanieZlavyNaPol As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarButtonOdblokovanieZlavy As DevExpress.XtraBars.BarLargeButtonItem

End Class
End Namespace
