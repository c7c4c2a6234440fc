Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Class EditOrganizaciaN

    Inherits _frmEditDetail

    Friend WithEvents LayoutControlOrganizacia As bLayoutControl
    Friend WithEvents BTextEditNazov As bButtonEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLookUpStav As bLookUpEditXpc
    Friend WithEvents BLookUpZodpovedny As bLookUpEditXpc
    Friend WithEvents BTextEditSkrNazov As bTextEdit
    Friend WithEvents BTextEditID As bTextEdit
    Friend WithEvents BTextEditICO As bButtonEdit
    Friend WithEvents BTextEditRegCis As bButtonEdit
    Friend WithEvents BLookUpSkupina1 As bLookUpEditXpc
    Friend WithEvents BLookUpSkupina2 As bLookUpEditXpc
    Friend WithEvents BLookUpSkupina3 As bLookUpEditXpc
    Friend WithEvents BLookUpTypOrganizacie As bLookUpEditXpc
    Friend WithEvents BLookUpDolezitost As bLookUpEditXpc
    Friend WithEvents BLookUpZdroj As bLookUpEditXpc
    Friend WithEvents grpOrganizacia As bLayoutControlGroup
    Friend WithEvents BHyperLinkEditWeb As bHyperLinkEdit
    Friend WithEvents BTextEditESWID As bTextEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BarButtonPridajDoESW As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCheckAktOASIS As bCheckEdit
    Friend WithEvents BCheckZakAktivacia As bCheckEdit
    Friend WithEvents LayoutControlItemZakAktivacia As bLayoutControlItem
    Friend WithEvents BarButtonOASISdata1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTextEditZr1 As bTextEdit
    Friend WithEvents BarButtonPridajDoESW1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BLookUpOrgJed As bLookUpEditXpc
    Friend WithEvents BLookUpSkupinaPartnerov As bLookUpEditXpc
    Friend WithEvents BLookUpEnumTypPartnera As bImageComboBoxEdit
    Friend WithEvents BCheckEditNeplatny As bCheckEdit
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents BSpinEditPrekrocenyKredit As bCalcEdit
    Friend WithEvents BSpinEditPrekrocenyODni As bCalcEdit
    Friend WithEvents BSpinEditKredit As bCalcEdit
    Friend WithEvents BSpinEditSplatnost As bCalcEdit
    Friend WithEvents BGridLookUpEditXnoPartner As bSearchLookUpEditLinq
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpPravnySubjekt As bImageComboBoxEdit
    Friend WithEvents tabgrpMain As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpKategorizacia As bLayoutControlGroup
    Friend WithEvents grpDoplnkove As bLayoutControlGroup
    Friend WithEvents BarButtonPivotOASIS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTextEditTag1 As bTextEdit
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BTextEditDIC As bButtonEdit
    Friend WithEvents BLookUpEditXnoHlBanUcet As bLookUpEditXno
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem36 As bLayoutControlItem
    Friend WithEvents BTextEditObchReg As bButtonEditEx
    Friend WithEvents BLookUpEditXpcProfesia As bLookUpEditXpc
    Friend WithEvents LayoutControlItem43 As bLayoutControlItem
    Friend WithEvents BCheckEditTopKlient As bCheckEdit
    Friend WithEvents LayoutTopKlient As bLayoutControlItem
    Friend WithEvents BCalcEditObratRocny As bCalcEdit
    Friend WithEvents LayoutControlItem44 As bLayoutControlItem
    Friend WithEvents BCalcEditObratMinRocny As bCalcEdit
    Friend WithEvents LayoutControlItem45 As bLayoutControlItem
End Class
