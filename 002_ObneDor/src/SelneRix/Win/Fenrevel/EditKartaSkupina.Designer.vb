Namespace EcoSun.Win.Fenrevel
Partial Class EditKartaSkupina
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditUcetTrzieb As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditHS As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcetObstarania As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditUcetNakladovy As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents UPanelGridZlavy As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCena1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena4 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena3 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena8 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena7 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena5 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLookUpEditDph As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BCheckEditVyziadanaCena As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVyziadaneMnozstvo As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditUcetSkladu As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditXnoKategoria As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BCheckEditPocitatPriemCenuNaNeskl As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemVyziadanaCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVyziadaneMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlGroup8 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpHlavnyDodovatel As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoPrevadzka As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
