Namespace EcoSun.Win.Fenrevel
Partial Class ImportWinOASIS
    Inherits ImportWinVfp

    Friend WithEvents BSimpleButton32 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDoplnUdaje As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnKomponentar As bButtonImport
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnKontrolaNorritec As bButtonImport
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnImportAll As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem27 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem29 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnImportRest As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditCisloFaPreImport As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonVycistiFENREVEL As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditImportA_pol As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPocStavy As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnKontrolaDokladov As bButtonImport
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonImportSaldoObalov As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnVP As bButtonImport
    Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditImpPoznOrg As Fw.Win.bCheckEdit
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonImportObrazkov As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem30 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem31 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditNajvyssiRok As Fw.Win.bCheckEdit
    Friend WithEvents layNajvyssiRok As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonImportZakaznickeKarty As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem33 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditZachovatCiselniky As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZachovatNastavenia As Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditImportBaleni As Fw.Win.bCheckEdit
    Friend WithEvents layImportBaleni As Fw.Win.bLayoutControlItem
    Friend WithEvents btnIndividualneCenniky As bButtonImport
    Friend WithEvents BLayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnDalsieEAN As bButtonImport
    Friend WithEvents BLayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnKontrolaDranodor As bButtonImport
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnCiselnikSkupKariet As bButtonImport
    Friend WithEvents BLayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
