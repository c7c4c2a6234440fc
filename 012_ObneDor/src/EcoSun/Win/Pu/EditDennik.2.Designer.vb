Namespace EcoSun.Win.Pu
Partial Class EditDennik
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSpinEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditXpcDruh As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLabelControl4 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLookUpEditXpcZakazka As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSpinEditPolozka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDL As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDokladMD As Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDokladDL As Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem29 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPol As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UcPolozkyTlacitka1 As ObneDor.Fw.Win.ucPolozkyTlacitka
    Friend WithEvents BCalcEditDokladRozdiel As Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDPH1 As uPanelGridDPH
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupPolozky As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupDPH As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpOrg As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditVS As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents btnZapisatSaldo As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZrusitUhradu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnDPH As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZrusitDPH As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layPolozka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem

End Class
End Namespace
