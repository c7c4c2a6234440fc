Namespace EcoSun.Win.Fenrevel
Partial Class EditSklad
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditNeviazany As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditAutomatickyZaviest As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditUcetObst As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcetSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcetNakl As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcetVynos As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcet1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcet2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcet3 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUcet4 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditRiadenyObjednavkami As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZapozickovy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemZapozicky As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxPovolitVydajPodDisp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditPovolitVydajPodOkstav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxEditPovolitObjOkstav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditNezavislaDPH As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditVyrobny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSkupina As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditNotifikacie As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents SimpleLabelItemNotifikacie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLCNotifikacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemNotifikacie1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSearchLookUpEditLinqOrg As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView

End Class
End Namespace
