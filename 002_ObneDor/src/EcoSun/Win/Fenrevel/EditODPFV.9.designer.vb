Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Navrhar
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditODPFV
    Inherits EditDokladExterny


    Friend WithEvents BarButtonItemGenerFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SimpleLabelSumaPoSplatnosti As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonXMLZobrazit As bSimpleButton
    Friend WithEvents BLayoutControlItemZdrojSubor As bLayoutControlItem
    Friend WithEvents BSimpleButtonXMLPopis As bSimpleButton
    Friend WithEvents BLayoutControlItemZdrojSubor1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BXtraTabPageUlohy As bXtraTabPage
    Friend WithEvents BLabelControlTypVE As bLabelControl
    Friend WithEvents BLayoutControlItemTypVE As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditStavOBJ As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemStavOBJ As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditUcastnici As bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemUcastnici As bLayoutControlItem
    Friend WithEvents BLookUpEditKat6 As bLookUpEditXpc
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqOsoba As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinqPripad1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlOsoba As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditOdberZlava As bTextEdit
    Friend WithEvents BLayoutControlItemOdberZlava As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqOsoba2 As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinqPripad1View1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layOsoba2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditKoeficient1 As bCalcEdit
    Friend WithEvents layKoeficient1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditKoeficient2 As bCalcEdit
    Friend WithEvents layKoeficient2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelOsobaPrijemca As uPanelDokladOsoba
    Friend WithEvents BLayoutControlItemPanelOsoba As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditVytvorilPF As bLookUpEditXpc
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditPacketaVydajneMiesto As bTextEdit
    Friend WithEvents BLayoutControlItemPacketaVydajneMiesto As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditSpecialnaCena As bCalcEdit
    Friend WithEvents BLayoutControlItemSpecialnaCena As bLayoutControlItem
    Friend WithEvents BCalcEditCenaPrenajmu As bCalcEdit
    Friend WithEvents BLayoutControlItemCenaPrenajmu As bLayoutControlItem
    Friend WithEvents BTextEditSpecialnaCenaNazov As bTextEdit
    Friend WithEvents BTextEditCenaPrenajmuNazov As bTextEdit
    Friend WithEvents BCalcEditBID As bCalcEdit
    Friend WithEvents BLayoutControlItemBID As bLayoutControlItem
    Friend WithEvents BLayoutControlItemCenaPrenajmuNazov As bLayoutControlItem
    Friend WithEvents BLayoutControlItemSpecialnaCenaNazov As bLayoutControlItem
    Friend WithEvents BTextEditRozvozVarA As bTextEdit
    Friend WithEvents BTextEditLinkaVarA As bTextEdit
    Friend WithEvents BCalcEditPoradieVarA As bCalcEdit
    Friend WithEvents layoutRozvozGroup As bLayoutControlGroup
    Friend WithEvents layoutRozvoz As bLayoutControlItem
    Friend WithEvents layoutLinka As bLayoutControlItem
    Friend WithEvents layoutPoradie As bLayoutControlItem
    Friend WithEvents BTextEditCennikyOrganizacie As bTextEdit
    Friend WithEvents layCennikyOrganizacie As bLayoutControlItem
    Friend WithEvents BCheckEditPociatocnyStav As bCheckEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BSimpleButtonVybavitCP As bSimpleButton
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextEditDodaciePodmienky As bTextEdit
    Friend WithEvents bLayoutControlItemPodmienky As bLayoutControlItem
    Friend WithEvents BDateEdit3 As bDateEdit
    Friend WithEvents BDateEdit2 As bDateEdit
    Friend WithEvents BDateEdit1 As bDateEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
End Class
End Namespace
