Namespace EcoSun.Win.Fenrevel
Partial Class ImportWinOASIS
    Inherits ObneDor.EcoSun.Win.ImportWinVfp

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BButtonAdresaWinOasis As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BMemoEditImport As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupImport As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupPriebeh As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents chkKartyAktualizovat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents chkKartyObrazky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents btnKarty As bButtonImport
    Friend WithEvents btnVE As bButtonImport
    Friend WithEvents btnSklady As bButtonImport
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupParametre As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonLogSubor As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnCisMJ As bButtonImport
    Friend WithEvents btnMatSkup As bButtonImport
    Friend WithEvents btnTypyDokladov As bButtonImport
    Friend WithEvents btnPredkont As bButtonImport
    Friend WithEvents BCheckEditLogujLenChyby As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnDodod As bButtonImport
    Friend WithEvents btnSkupPartnerov As bButtonImport
    Friend WithEvents btnOrgJed As bButtonImport
    Friend WithEvents BComboBoxEditSklady As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents btnDruhyDok As bButtonImport
    Friend WithEvents btnAnalytUcty As bButtonImport
    Friend WithEvents btnSyntUcty As bButtonImport
    Friend WithEvents btnHS As bButtonImport
    Friend WithEvents btnPI As bButtonImport
    Friend WithEvents btnVI As bButtonImport
    Friend WithEvents btnPE As bButtonImport
    Friend WithEvents BCheckEditAktPolExistDokl As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditAktUhradExistDokl As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BGridLookUpEditRok As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BTextEdit2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents btnPripravRok As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZakazky As bButtonImport
    Friend WithEvents btnNacitajVFP As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnVlastnaFirma As bButtonImport
    Friend WithEvents LayoutControlItem37 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditimpVyrCis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents btnPceny As bButtonImport
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButton25 As ObneDor.Fw.Win.bSimpleButton

End Class
End Namespace
