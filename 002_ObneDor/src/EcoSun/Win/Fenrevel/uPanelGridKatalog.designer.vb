Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridKatalog
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAltW As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVyrobneCisla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEtikety As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVyskytKarty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemTlac As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemTlacCennik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemFunkcie As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemOprDuplKariet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdpadySumar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSERVIS_VymazatOznacenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPredajneCeny As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonDoplnkoveUdaje As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMultiKatEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMultiKatFilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZadatEAN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemFilterEan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenaDPH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKartyBezPohybov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnaZmenaPopisu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnePridanieSpolocnehoObrazku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnePridanieObrazku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenaObrPopisy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemNacitanieKarietzOBRAREL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHistoriaCien As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemGTIN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdstranitKatalogyBezKariet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZmenaParametre As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItemVyberSkladu As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxVyberSkladu As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItemVyberVariantov As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxVarianty As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSERVIS_VariantyKatalog As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSERVIS_VariantyKarty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOznNeplatneKarty As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZrusitV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZaraditWebObchod As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVyraditZWebovehoObchodu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNacitanieKarietzAPI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpravitNazvyObrazkov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVymazatOrgRelSVazbouNaNeexistujuciKat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocetSpotrebnejDane As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromOdsObr As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdoslanieStavuKartyNaBase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPriradenieIDBasePolozkam As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdosielanieStavuKarietNaBase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNastavenieFixnehoStavuPreBase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdoslanieCelejKartyNaBase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdoslanieCienAStavovKariet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemBaseMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemImportKarietBase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemExportVsetkychCienAStavovKarietDoBase As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
