Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class uPanelEditKartaSkladova
    Inherits uPanelEditKartaBase

    Friend WithEvents BImageComboBoxEditKartaTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BDateEditDatumZavedenia As bDateEdit
    Friend WithEvents BLookUpEditXpcUcetVynosovy As bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetNakladovy As bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetSkladovy As bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetObstarania As bLookUpEditXpc
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItemKartaTyp As bLayoutControlItem
    Friend WithEvents LayoutControlItemDatumZavedenia As bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetObstarania As bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetSkladovy As bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetNakladovy As bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetVynosovy As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents BCalcEditDoporZasoba As bCalcEdit
    Friend WithEvents BCalcEditSpodnyLimit As bCalcEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BCalcEditCisloPLU As bCalcEdit
    Friend WithEvents BTextEditNazovPLU As bTextEdit
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents LayoutControlItemNazovPLU As bLayoutControlItem
    Friend WithEvents LayoutControlItemCisloPLU As bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditPLatnostKarty As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BLookUpEditMjPV As bLookUpEdit
    Friend WithEvents BLayoutControlItemMjPV As bLayoutControlItem
    Friend WithEvents BLookUpEditPozVSklade As bSearchLookUpEditLinq
    Friend WithEvents BLayoutControlItemVyrobca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditKartaSkupina As bLookUpEditXpc
    Friend WithEvents laySkupinaN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditSuvisiace As bCheckEdit
    Friend WithEvents BLayoutControlItemSuvisiace As bLayoutControlItem
    Friend WithEvents BCalcEditSuma1 As bCalcEdit
    Friend WithEvents laySuma1 As bLayoutControlItem
    Friend WithEvents BCalcEditSuma2 As bCalcEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditPovolitZaporNaKarte As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemPovolitZaporNaKarte As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPovolitZapornyDisponibilnyStav As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemPovolitZapornyDisponibilnyStav As bLayoutControlItem
    Friend WithEvents BCheckEditGenerovatHV As bCheckEdit
    Friend WithEvents BLayoutControlItemGenerovatHV As bLayoutControlItem
    Friend WithEvents BLookUpEditPozVSklade2 As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemPozVSklade2 As bLayoutControlItem
    Friend WithEvents BCheckEditNaCpKalkulovatCenuAkoSada As bCheckEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BImageComboBoxVypSadyCeny As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BCalcEditZakladnaProvizia As bCalcEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCalcEditHrubaMarza As bCalcEdit
End Class
End Namespace
