Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class ImportWinPU2
    Inherits ImportWinVfp

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents btnPredkont As bButtonImport
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BButtonAdresaWinOasis As bButtonEdit
    Friend WithEvents BMemoEditImport As bMemoEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupImport As bLayoutControlGroup
    Friend WithEvents BSimpleButtonKoniec As bSimpleButton
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlGroupPriebeh As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroupParametre As bLayoutControlGroup
    Friend WithEvents BSimpleButtonLogSubor As bSimpleButton
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BCheckEditLogujLenChyby As bCheckEdit
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents BCheckEditAktPolExistDokl As bCheckEdit
    Friend WithEvents BGridLookUpEditRok As bLookUpEdit
    Friend WithEvents BTextEdit2 As bTextEdit
    Friend WithEvents BTextEdit1 As bTextEdit
    Friend WithEvents btnPripravRok As bSimpleButton
    Friend WithEvents btnNacitajVFP As bSimpleButton
    Friend WithEvents LayoutControlGroup7 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents BSimpleButton25 As bSimpleButton
    Friend WithEvents BSimpleButton26 As bSimpleButton
    Friend WithEvents btnBanPar As bButtonImport
    Friend WithEvents btnParPok As bButtonImport
    Friend WithEvents btnDennik As bButtonImport
    Friend WithEvents btnPokladna As bButtonImport
    Friend WithEvents btnBanka As bButtonImport
    Friend WithEvents btnPredkontHB As bButtonImport
    Friend WithEvents btnDph As bButtonImport
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents btnVykazy As bButtonImport
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem36 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem12 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem33 As bLayoutControlItem
    Friend WithEvents LayoutControlItem32 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem

End Class
End Namespace
