Namespace EcoSun.Win.Fenrevel
Partial Class EditRegPokladnica
    Inherits Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents tabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents layoutControlGroupParams As Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditVyrobca As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemVyrobca As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditTyp As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemTyp As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoPort As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemPort As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditKrajina As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemKrajina As Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItemSeparator As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabelSwVerzia As Fw.Win.bLabel
    Friend WithEvents BLabelJeFiskal As Fw.Win.bLabel
    Friend WithEvents BLabelErpNazov As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelSwVerziaData As Fw.Win.bLabel
    Friend WithEvents BLabelJeFiskalData As Fw.Win.bLabel
    Friend WithEvents BLabelRpNazovData As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonRead As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHorneLogo9 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHorneLogo8 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHorneLogo7 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHorneLogo6 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHorneLogo5 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHorneLogo4 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHorneLogo3 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHorneLogo2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHorneLogo1 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroupTabTXTLogos As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemH1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemH2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemR3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemR4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemR5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemR6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemR7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemR8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemR9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonTXTHeaderUpload As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonTXTHeaderDownload As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDolneLogo1 As Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
