Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class EditRegPokladnica
    Inherits Fw.Win._frmEditDetail

    Friend WithEvents LayoutControlItemD1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDolneLogo2 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemD2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDolneLogo3 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemD3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDolneLogo4 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemD4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl2 As Fw.Win.bLabelControl
    Friend WithEvents BLabelControl1 As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelInfo As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHorneLogo11 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHorneLogo10 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDolneLogo9 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDolneLogo8 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDolneLogo7 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDolneLogo6 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDolneLogo5 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemD5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemD6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemD7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemD8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemD9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemR10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemR11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelInfoDolneLogo As Fw.Win.bLabelControl
    Friend WithEvents BLabelInfoHorneLogo As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonSelectDolneLogo As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelInfoDGL As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupGFXLogos As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLabelControl3 As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl4 As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents BPictureEditHorneLogo As Fw.Win.bPictureEdit
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BPictureEditDolneLogo As Fw.Win.bPictureEdit
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDGL As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHGL As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemHGLC As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDGLC As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonSelectHorneLogo As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemBtnLogo As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelInfoHGL As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SeparatorControl3 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonGFXHeaderDownload As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemBD As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonGFXHeaderUpload As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemBU As Fw.Win.bLayoutControlItem
End Class
End Namespace
