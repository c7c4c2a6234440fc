Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditShopPredajTouch
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditShopPredaj

    'Vyžaduje Windows Form Designer.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents bLayoutControlHlavne As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents bSimpleButtonBlocekZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bSimpleButtonPolozkaPridat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bGridControlPolozky As ObneDor.Fw.Win.bGridControl
    Friend WithEvents bGridViewPolozky As ObneDor.Fw.Win.bGridView
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bButtonEditVyhladat As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemVyhladat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bGridLookUpEditXnoSklad As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bTextEditPolozkaNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents bSpinEditPolozkaMnozstvo As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents bSpinEditPolozkaCena As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents Nazov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Pocet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DPH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CenaJednotkova As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CenaCelkom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Cislo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sklad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bLabelControlSumaCelkom As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents bSimpleButtonBlocekUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bSimpleButtonBlocekUzatvorit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bSimpleButtonPolozkaZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents bSimpleButtonPolozkaUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bSimpleButtonPolozkaUpravit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents bSimpleButtonPolozkaNova As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bPopupMenuGridPredajUser As ObneDor.Fw.Win.bPopupMenu
    Friend WithEvents bBarButtonItemUserPolozkaNova As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarManagerPredaj As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bBarSubItemUserZlavy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bBarButtonItemUserZlavaIndividualna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bPopupMenuGridPredajRow As ObneDor.Fw.Win.bPopupMenu
    Friend WithEvents bBarButtonItemRowPolozkaUpravit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemRowPolozkaStorno As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Poradie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TypPolozkyObrazok As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bImageCollectionPolozkaTyp As DevExpress.Utils.ImageCollection
    Friend WithEvents bBarButtonItemUserZlavaIndividualnaZrusit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarSubItemRowZlavy As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bBarSubItemRowZlavaIndividualna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarSubItemRowZlavaPolozkovaZrusit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplitterItem3 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents bLookUpEditPolozkaMJ As bLookUpEdit
    Friend WithEvents bSimpleButtonMenu As bSimpleButton
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents bPopupMenuGridPredajSummary As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bPopupMenuGridPredajCeny As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bSpinEditPolozkaMnozstvoMJPV As bSpinEdit
    Friend WithEvents bBarButtonItemCenyP2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemCenyP1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemCenyP3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemCenyP4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemCenyP5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemCenyP6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemCenyP7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemCenyP8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemCenyN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarSubItemRowZlavaMnozstevna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemSummaryMedzisucet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemSummaryZasuvka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarSubItemCeny As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarStatus As DevExpress.XtraBars.Bar
    Friend WithEvents bBarStaticItemKartaStav As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bBarStaticItemZlava As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bBarStaticItemCenaMJ As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bBarStaticItemZakaznickaKarta As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bBarStaticItemLubovolnyText As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarHeaderItemBlocek As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItemPolozka As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItemFunkcie As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItemCeny As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents DotykSkupina As bDotykSkupina
    Friend WithEvents BLayoutControlItemDotykSkupina As bLayoutControlItem
    Friend WithEvents SplitterItem4 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents Dotyk As bDotyk
    Friend WithEvents BLayoutControlItemDotyk As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItemNazov As bLayoutControlItem
    Friend WithEvents LayoutControlItemMnozstvo As bLayoutControlItem
    Friend WithEvents LayoutControlItemCena As bLayoutControlItem
    Friend WithEvents BLayoutControlItemMJ As bLayoutControlItem
    Friend WithEvents bLayMJPV As bLayoutControlItem
    Friend WithEvents LayoutControlItemSklad As bLayoutControlItem
    Friend WithEvents SplitterItem5 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents bShopNumpadOvladanie As ShopNumpad
    Friend WithEvents BLayoutControlItemNumpad As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonNotSelectableUzatvorit As bSimpleButtonNotSelectable
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemUzatvorit As bLayoutControlItem
    Friend WithEvents bBarButtonItemUserPoznamka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemUserZlavaIndividualnaOznacene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemUserZlavaZmrazitVsetko As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemUserZlavaZmrazit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarSubItemRowZlavaZmrazit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bBarButtonItemUserIdentifikator As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BSearchLookUpEditKartaVyhladat As bSearchLookUpEditKarta
    Friend WithEvents BSearchLookUpEditKarta1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemKartaVyhladat As bLayoutControlItem
    Friend WithEvents BSimpleButtonNotSelectableVazenie As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemVazenie As bLayoutControlItem
    Friend WithEvents BSpinEditPriemCena As bSpinEdit
    Friend WithEvents BSpinEditNakupCena As bSpinEdit
    Friend WithEvents layNakupCena As bLayoutControlItem
    Friend WithEvents layPriemCena As bLayoutControlItem
    Friend WithEvents bCheckEditZoSebou As bCheckEditNotSelectable
    Friend WithEvents BLayoutControlItemZoSebou As bLayoutControlItem
    Friend WithEvents bBarStaticItemLubovolnyTextPolozka As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BSpinEditMarzaPol As bSpinEdit
    Friend WithEvents layMarzaPol As bLayoutControlItem
    Friend WithEvents bDphSadzba As bLookUpEditDphPol
    Friend WithEvents BLayoutControlItemDphSadzba As bLayoutControlItem
    Friend WithEvents BSpinEditPolozkaCenaCelkom As bSpinEdit
    Friend WithEvents layCenaCelkom As bLayoutControlItem
    Friend WithEvents bSpinEditStavKarty As bSpinEdit
    Friend WithEvents layStavKarty As bLayoutControlItem

    Private Profil As ObneDor.EcoSun.Data.tDotykProfil
End Class
End Namespace
