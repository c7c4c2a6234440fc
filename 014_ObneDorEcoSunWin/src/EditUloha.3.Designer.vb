Imports ObneDor.Fw.Win

Partial Class EditUloha
    Inherits EditUlohaBase

    Friend WithEvents LayoutControlItem63 As bLayoutControlItem
    Friend WithEvents BCalcEditPripadPercenta As bCalcEdit
    Friend WithEvents LayoutControlItem64 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditNadProjekt As bGridLookUpEditXno
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem65 As bLayoutControlItem
    Friend WithEvents ImageComboBoxEditPripadTyp As bImageComboBoxEdit
    Friend WithEvents BSimpleButtonNovyPripad As bSimpleButton
    Friend WithEvents BSimpleButtonOtvorPripad As bSimpleButton
    Friend WithEvents BSimpleButtonVyberPripad As bSimpleButton
    Friend WithEvents BPictureEdit1 As bPictureEdit
    Friend WithEvents LayoutControlPripadObrazok As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlKat1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem41 As bLayoutControlItem
    Friend WithEvents LayoutControlItem55 As bLayoutControlItem
    Friend WithEvents LayoutControlItem38 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BGridLookUpEditOrganizacia As bGridLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem53 As bLayoutControlItem
    Friend WithEvents GroupPripadStav As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents GroupPriradeniaUlohy As bLayoutControlGroup
    Friend WithEvents GroupPripad As bLayoutControlGroup
    Friend WithEvents GroupPripadPolia As bLayoutControlGroup
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As bLayoutControlItem
    Friend WithEvents LayoutControlItem56 As bLayoutControlItem
    Friend WithEvents LayoutControlItem57 As bLayoutControlItem
    Friend WithEvents LayoutControlItem58 As bLayoutControlItem
    Friend WithEvents LayoutControlItem60 As bLayoutControlItem
    Friend WithEvents LayoutControlItem59 As bLayoutControlItem
    Friend WithEvents LayoutControlItem61 As bLayoutControlItem
    Friend WithEvents LayoutControlItem62 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem68 As bLayoutControlItem
    Friend WithEvents LayoutControlItem66 As bLayoutControlItem
    Friend WithEvents LayoutControlItem67 As bLayoutControlItem
    Friend WithEvents BLookUpEditStav As bLookUpEditXpc
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents barButtonSendMessage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BLinkLabelNadUloha As bLinkLabel
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents BLabelControlNedokonceneUlohy As bLinkLabel
    Friend WithEvents BLookUpEditPrevadzka As bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem69 As bLayoutControlItem
    Friend WithEvents BLookUpEditZariadenie As bGridLookUpEditXno
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem70 As bLayoutControlItem
    Friend WithEvents BLinkLabelSpolocna As bLinkLabel
    Friend WithEvents LayoutControlItem72 As bLayoutControlItem
    Friend WithEvents BTextEditTag1 As bTextEdit
    Friend WithEvents LayoutControlItem28 As bLayoutControlItem
End Class
