Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class FormRozrabkaZalletec
    Inherits bXtraFormEcoSun

    Friend WithEvents bLayoutControlHlavne As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BTextEditPolozkaKarta As bTextEdit
    Friend WithEvents BLabelControlVahaCelkom As bLabelControl
    Friend WithEvents LayoutControlItemVahaCelkom As bLayoutControlItem
    Friend WithEvents SplitterItem3 As bSplitterItem
    Friend WithEvents BSimpleButtonVybratSarzu As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemSarza As bLayoutControlItem
    Friend WithEvents DotykSkupina As bDotykSkupina
    Friend WithEvents BLayoutControlItemDotykSkupina As bLayoutControlItem
    Friend WithEvents SplitterItem4 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents Dotyk As bDotyk
    Friend WithEvents BLayoutControlItemDotyk As bLayoutControlItem
    Friend WithEvents BLayoutControlItemNazov As bLayoutControlItem
    Friend WithEvents SplitterItem5 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonUlozitPolozku As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlPolozkaUlozit As bLayoutControlItem
    Friend WithEvents BSimpleButtonNotSelectableVazenie As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemVazenie As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonObal3Minus As bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal3Plus As bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal2Minus As bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal2Plus As bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal1Minus As bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal1Plus As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemObal1_4 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal1_1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal2_4 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal2_1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal3_4 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal3_1 As bLayoutControlItem
    Friend WithEvents BLabelObal3 As bLabel
    Friend WithEvents BLabelObal2 As bLabel
    Friend WithEvents BLabelObal1 As bLabel
    Friend WithEvents BLayoutControlItemObal1_3 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal2_3 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal3_3 As bLayoutControlItem
    Friend WithEvents BLabel3 As bLabel
    Friend WithEvents BLabel1 As bLabel
    Friend WithEvents BLayoutControlItemObal1_2 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal3_2 As bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusitDoklad As bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonUlozitDoklad As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemDokladUlozit As bLayoutControlItem
    Friend WithEvents BLayoutControlItemDokladZrusit As bLayoutControlItem
    Friend WithEvents BLabel2 As bLabel
    Friend WithEvents BLayoutControlItemObal2_2 As bLayoutControlItem
    Friend WithEvents BTextEditSarza As bTextEdit
    Friend WithEvents BLayoutControlItemSarzaHodnota As bLayoutControlItem
    Friend WithEvents BSimpleButtonVymazatPolozku As bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonVytlacitStitok As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemStitok As bLayoutControlItem
    Friend WithEvents BLayoutControlItemPolozkaVymazat As bLayoutControlItem
End Class
End Namespace
