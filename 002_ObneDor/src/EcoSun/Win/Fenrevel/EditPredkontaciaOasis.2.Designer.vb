Namespace EcoSun.Win.Fenrevel
Partial Class EditPredkontaciaOasis
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypKarty As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditUcetFaPolMD As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditHSFaPolMD As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetFaPolDL As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditHSFaPolDL As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLookUpEditHSSklDL As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditHSSklMD As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetSklDL As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetSklMD As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLabelControl5 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl4 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetSklMD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetSklDL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemHSSklMD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemHSSklDL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BMemoEdit1 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BLabelControl6 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLookUpEditXpcUcet_k2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcet_k1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcDruhK As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupKomis As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLabelControl8 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLabelControl7 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl9 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents SimpleSeparator6 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator5 As DevExpress.XtraLayout.SimpleSeparator
End Class
End Namespace
