Namespace EcoSun.Win.Fenrevel
Partial Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    Friend WithEvents BCalcEditPrirazka5 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrirazka6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrirazka7 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrirazka8 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLabelPrirRealna1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BCheckButtonPresunCenu1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLabelPrirRealna2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelPrirRealna3 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelPrirRealna4 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelPrirRealna5 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelPrirRealna6 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelPrirRealna7 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelPrirRealna8 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BCheckButtonPresunCenu2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCheckButtonPresunCenu3 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCheckButtonPresunCenu4 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCheckButtonPresunCenu5 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCheckButtonPresunCenu6 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCheckButtonPresunCenu7 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCheckButtonPresunCenu8 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCalcEditCenaNakupnaBezDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPriemerna As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaNakupnaSDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatZmenNakCen As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditNakCenBezS As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNakCenSDPHS As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BSimpleButtonHistoria As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlGroupCeny As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem89 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem90 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem97 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem96 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem95 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem94 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents N8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents N1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem28 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem17 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem15 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem9 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem12 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem10 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem11 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LCCenaSDphS1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCCenaBezDphS1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPlatnostCeny1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCCenaSDph1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCCenaBezDph1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPrirazka1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
