Namespace EcoSun.Win.Pam
Partial Class TlacakPrevodnyPrikaz
    Inherits TlacakEcoSun

    Friend WithEvents BCalcEditMesiac As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonPrikaz As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BDateEditDatumUhrady As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCheckEditSocialnaMVPP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZdravotne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDan As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMzdy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditDan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditOdbory As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSOLLATRA As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDDS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZrazky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSocialneNepravidelny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZpDividendy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciDan As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditZaloha As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButtonZaloha As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditBanky As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditStredisko As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLookUpEditXnoUcet As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditSocialnyFond As ObneDor.Fw.Win.bCheckEdit
End Class
End Namespace
