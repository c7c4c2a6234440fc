Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data.Mrp
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Fenrevel
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUkolovyListok
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Vyžaduje diar.návrhu komp.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BGridLookUpEditStredisko As bGridLookUpEdit
    Friend WithEvents BImageComboBoxEditTypZmeny As bImageComboBoxEdit
    Friend WithEvents BGridLookUpEditZmena As bGridLookUpEdit
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItemDatum As bLayoutControlItem
    Friend WithEvents LayoutControlItemStredisko As bLayoutControlItem
    Friend WithEvents LayoutControlItemZmena As bLayoutControlItem
    Friend WithEvents LayoutControlItemTypZmeny As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCalcEditTrvanie As bCalcEdit
    Friend WithEvents BCalcEditKusyOprava As bCalcEdit
    Friend WithEvents BCalcEditKusyZle As bCalcEdit
    Friend WithEvents BCalcEditKusyOK As bCalcEdit
    Friend WithEvents BGridLookUpEditOperacia As bGridLookUpEdit
    Friend WithEvents LayoutControlGroupPracovnik As bLayoutControlGroup
    Friend WithEvents LayoutControlGroupVykon As bLayoutControlGroup
    Friend WithEvents layTrvanie As bLayoutControlItem
    Friend WithEvents LayoutControlItemKusyZle As bLayoutControlItem
    Friend WithEvents LayoutControlItemKusyOprava As bLayoutControlItem
    Friend WithEvents LayoutControlItemKusyDobre As bLayoutControlItem
    Friend WithEvents LayoutControlItemOperacia As bLayoutControlItem
    Friend WithEvents BTextEditNorma As bTextEdit
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BTextEditCasZmena As bTextEdit
    Friend WithEvents LayoutControlItemCasZmena As bLayoutControlItem
    Friend WithEvents BTextEditCasPrestoje As bTextEdit
    Friend WithEvents LayoutControlItemCasPrestoje As bLayoutControlItem
    Friend WithEvents BGridLookUpEditVyrobok As bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemVyrobok As bLayoutControlItem
    Friend WithEvents BGridLookUpEditZakazka As bGridLookUpEdit
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemZakazka As bLayoutControlItem
    Friend WithEvents BGridLookUpEditPracovnik As bGridLookUpEdit
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPracovnik As bLayoutControlItem
    Friend WithEvents SimpleLabelItemPracovnik As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
    Friend WithEvents BGridLookUpEditVyrobnyPrikaz As bGridLookUpEdit
    Friend WithEvents BLayoutControlItemVyrobnyPrikaz As bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditCena As bTextEdit
    Friend WithEvents BLayoutControlItemCena As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditRezia As bTextEdit
    Friend WithEvents BTextEditCenaSpolu As bTextEdit
    Friend WithEvents BLayoutControlItemCena1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemCena2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditJednotkovyCas As bCalcEdit
    Friend WithEvents layJednotkovyCas As bLayoutControlItem
    Friend WithEvents BCalcEditCelkovyCas As bCalcEdit
    Friend WithEvents layCelkovyCas As bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPlanPriprCas As bCalcEdit
    Friend WithEvents layPlanPriprCas As bLayoutControlItem
    Friend WithEvents BCalcEditPlanJednCas As bCalcEdit
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layPlanJednCas As bLayoutControlItem
    Friend WithEvents BTextEditCislo As bCalcEdit
    Friend WithEvents LayoutControlItemCislo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSpinEditPoradoveCislo As bSpinEdit
    Friend WithEvents BLayoutControlItemPoradoveCislo As bLayoutControlItem
    Friend WithEvents BGroupControlVelvorix As bGroupControl
    Friend WithEvents BLabel1 As bLabel
    Friend WithEvents BCalcEditNormoEura As bCalcEdit
    Friend WithEvents BCalcEditNormoMinuty As bCalcEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLabel2 As bLabel
    Friend WithEvents BLabel3 As bLabel
    Friend WithEvents CalcEditMnozstvoVelvorix As bCalcEdit
    Friend WithEvents BLabel4 As bLabel
    Friend WithEvents BLabel5 As bLabel
    Friend WithEvents BCalcEditCenaVelvorix As bCalcEdit
    Friend WithEvents BCalcEditMinutyVelvorix As bCalcEdit
    Friend WithEvents BGridLookUpEditPracPomer As bSearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BTabbedGroup1 As bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents UPanelGridRozpisZlych As uPanelGrid
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BDateEditPlanovanyDatum As bDateEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BCalcEditPlanovanePoradie As bCalcEdit
    Friend WithEvents BGridLookUpEditPlanovanyPracovnik As bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditPlanovanaOperacia As bGridLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BTextEditPoznamkaVP As bTextEdit
    Friend WithEvents BLayoutControlItem8 As bLayoutControlItem
    Private xpZmeny As XPServerCollectionSourceSun
    Private xpPracovnici As XPServerCollectionSourceSun
    Private xpPracPomery As XPServerCollectionSourceSun
    Private xpStrediska As XPServerCollectionSourceSun
    Private xpVyrobnePrikazy As XPServerCollectionSourceSun
    Private xpVyrobky As XPServerCollectionSourceSun
    Private xpZakazky As XPServerCollectionSourceSun
    Private xpOperacie As XPServerCollectionSourceSun
    Private xpVyrobneOperacie As XPServerCollectionSourceSun
End Class
End Namespace
