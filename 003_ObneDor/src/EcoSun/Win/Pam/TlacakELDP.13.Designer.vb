Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun


    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUlozitPrilohu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents CheckedComboBoxEditPracovnyPomer As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents CheckedComboBoxEditRok As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents CheckedComboBoxEditStredisko As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CheckedComboBoxEditMesiac As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LayoutControlItemPriloha As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ComboBoxEditMesiac As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents BCalcEditDanoveNedoplatky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlGroupMesiac As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutMesiac2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupRokMesiac As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutMesiac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemRokMesiac As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutStredisko As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutPracovnyPomer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditZrazene As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents B8 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditPoukazanieBonusu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditBonusSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditBonusZaStvrtrok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupSposobPoukazaniaDanovehoBonusu As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcBonusUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemBonusUcet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZamPremia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcZamPremiaUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BCalcEditZamPremiaZaStvrtrok As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZamPremiaSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupSposobPoukazaniaZamPremie As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents B7 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BC As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEnumGridLookUpEditDruhVykazu As ObneDor.Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents BEnumGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemDruhVykazu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEdit6 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEdit5 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B0 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEdit9 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEdit18 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEdit17 As ObneDor.Fw.Win.bCalcEdit
End Class
End Namespace
