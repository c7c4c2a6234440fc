Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    Friend WithEvents LCCenaSDphS6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCCenaSDphS7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCCenaSDphS8 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditDruh8 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditDruh7 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditDruh6 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditDruh5 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditDruh4 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditDruh3 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditDruh2 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditDruh1 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LCDruh1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDruh2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDruh3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDruh4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDruh5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDruh6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDruh7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LCDruh8 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemDruhCeny As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditPocetMJ As Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblZaMJ As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditBlok1 As Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItem16 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LCBlok1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditBlok2 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditBlok3 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditBlok4 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditBlok5 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditBlok6 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditBlok7 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditBlok8 As Fw.Win.bCheckEdit
    Friend WithEvents LCBlok2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LCBlok3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LCBlok4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LCBlok5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LCBlok6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LCBlok7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LCBlok8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditNakupnyCennikCenaSDPH As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNakupnyCennikCenaBezDPH As Fw.Win.bCalcEdit
    Friend WithEvents SimpleLabelItemNakupnyCennik As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemNakupnyCennikCenaBezDPH As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemNakupnyCennikSpace As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemNakupnyCennikCenaSDPH As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaNakupnaSDPHSON As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaNakupCm As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCenaNakupnaBezDPHSON As Fw.Win.bCalcEdit
    Friend WithEvents SimpleLabelItem18 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemCenaNakupCm As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LCCenaNakupCm As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemCenaNakupCm As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditDoporucenaPrirazka As Fw.Win.bCalcEdit
    Friend WithEvents layDoporucenaPrirazka As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemDoporucenaPrirazka As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemDoporucenaPrirazka As DevExpress.XtraLayout.SimpleLabelItem
End Class
End Namespace
