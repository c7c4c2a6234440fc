Imports ObneDor.Fw.Win

Partial Class EditCestovnePravo
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents BCalcEditZakNah1Km As bCalcEdit
    Friend WithEvents BCheckEditNepocitat As bCheckEdit
    Friend WithEvents BSimpleButtonZNahrada1Km As bSimpleButton
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStupen As bLookUpEditXpc
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoUkon As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoNastupSC As bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcUkoncenieSC As bGridLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCheckEditaSpet As bCheckEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BCalcEditCenaPaliva As bCalcEdit
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BCalcEditPocZacKm As bCalcEdit
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BCalcEditPriemSpotreba As bCalcEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BSimpleButtonRezijnyPausal As bSimpleButton
    Friend WithEvents BCalcEditKazPolhod As bCalcEdit
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents BCalcEditNahrCestAdv As bCalcEdit
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents BCalcEditNahrStratCasAdv As bCalcEdit
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents BCalcEditPocKm As bCalcEdit
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents BSimpleButtonZM As bSimpleButton
    Friend WithEvents BSimpleButtonDM As bSimpleButton
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonCesty As bSimpleButton
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents BLinkLabelUloha As bLinkLabel
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents BCalcEditNahrCestAdvSDph As bCalcEdit
    Friend WithEvents BLookUpEditSadzbaDPHCest As bLookUpEdit
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents BLookUpEditSadzbaDPHCas As bLookUpEdit
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents BCalcEditNahrStratCasAdvSDph As bCalcEdit
    Friend WithEvents LayoutControlItem26 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
End Class
