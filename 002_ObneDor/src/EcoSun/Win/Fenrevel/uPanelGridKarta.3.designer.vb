Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridKarta
    Inherits ObneDor.Fw.Win.uPanelGrid

    Friend WithEvents BarButtonItemPrepocetStavovZakaziek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZaraditWebObchod As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVymazSprav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPredajneCeny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonDoplnkoveUdaje As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTerminalEan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetNorritecObalov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitStavyPoSkladoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemMultiKategorie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemMultiKatEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMultiKatFilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetVyrobnePrikazy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetObj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVyskytNaVyrobkoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVaha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZadatEAN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemPrepocty As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemFilterEan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemEAN As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemGenerovatEAN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItemGenerSpodnyLimit As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemUpravitNajCenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetSarzi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetSPohybmi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemVarianty As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxVarianty As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemGenIntObj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZobrazitObrazky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKartyBezPohybov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetPoslednejNakupnejCeny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnaZmenaPopisu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnPridanieObrazku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnePridanieSpolocnehoObrazku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemHromZmenaObrPopisy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
