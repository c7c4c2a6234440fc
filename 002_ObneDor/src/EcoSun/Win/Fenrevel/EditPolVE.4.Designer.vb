Imports ObneDor.Fw
Imports ObneDor.Fw.Win.Enums
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Class EditPolVE
    Inherits EditPol
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm


    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCena As bCalcEditPC
    Friend WithEvents BCalcEditKusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BSearchLookUpEditKarta As bSearchLookUpEditKarta
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXpcSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents GroupPolozka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents GroupText As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditMJ As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BCalcEditCenaDPH As bCalcEditPC
    Friend WithEvents BCalcEditCenaZah As bCalcEditPC
    Friend WithEvents BCalcEditCenaDPHZah As bCalcEditPC
    Friend WithEvents BCalcEditSumaBez As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaBezZah As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSumaDPHZah As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents UPanelZlavy1 As uPanelZlavy
    Friend WithEvents GroupZlavy As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bSimpleButtonVyrobneCisla As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLookUpEditDph As bLookUpEditDphPol
    Friend WithEvents lblMJ As ObneDor.Fw.Win.bLabel
    Friend WithEvents BCalcEditKusyMJ As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lblZaMj As ObneDor.Fw.Win.bLabel
    Friend WithEvents lblZaMjZah As ObneDor.Fw.Win.bLabel
    Friend WithEvents RTFpanelPol As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditVyhladat As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents bSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCalcEditSumaDoklBez As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklDPH As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklBezZah As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklDPHZah As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayCenaDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layCenaZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layCenaZahDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layVyrCisla As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layEditKusyMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVyhladat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bLayZakazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaBezZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaDPHZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaDoklBezZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaDoklDPHZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
