Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelEditKartaSkladova
    Inherits ObneDor.EcoSun.Win.Fenrevel.uPanelEditKartaBase

    Private components As System.ComponentModel.IContainer

    Friend WithEvents BImageComboBoxEditKartaTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BDateEditDatumZavedenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXpcUcetVynosovy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetNakladovy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetSkladovy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetObstarania As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemKartaTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDatumZavedenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetObstarania As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetSkladovy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetNakladovy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetVynosovy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditDoporZasoba As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSpodnyLimit As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCisloPLU As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditNazovPLU As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemNazovPLU As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCisloPLU As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditPLatnostKarty As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMjPV As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemMjPV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPozVSklade As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLayoutControlItemVyrobca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditKartaSkupina As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents laySkupinaN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditSuvisiace As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemSuvisiace As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSuma1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents laySuma1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSuma2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditPovolitZaporNaKarte As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemPovolitZaporNaKarte As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPovolitZapornyDisponibilnyStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemPovolitZapornyDisponibilnyStav As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditGenerovatHV As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemGenerovatHV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPozVSklade2 As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemPozVSklade2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNaCpKalkulovatCenuAkoSada As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxVypSadyCeny As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZakladnaProvizia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHrubaMarza As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditInzPovolStatik As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZhotElPrud As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDodatStavUpr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDoprNakl As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNaklMontaz As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditIneSubdod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditExtraDoprava As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditKartaZmatku As bSearchLookUpEditKarta
    Friend WithEvents BSearchLookUpEditKarta1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layKartaZmatku As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
