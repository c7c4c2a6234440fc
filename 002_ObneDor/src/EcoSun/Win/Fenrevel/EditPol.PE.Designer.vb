Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class EditPolPE
    Inherits EditPol

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BCalcEditCena As bCalcEditPC
    Friend WithEvents BCalcEditKusy As bCalcEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BSearchLookUpEditKarta As bSearchLookUpEditKarta
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXpcSklad As bLookUpEditXpc
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents GroupPolozka As bLayoutControlGroup
    Friend WithEvents GroupText As bLayoutControlGroup
    Friend WithEvents BLookUpEditMJ As bLookUpEdit
    Friend WithEvents BCalcEditCenaDPH As bCalcEditPC
    Friend WithEvents BCalcEditCenaZah As bCalcEditPC
    Friend WithEvents BCalcEditCenaDPHZah As bCalcEditPC
    Friend WithEvents BCalcEditSumaBez As bCalcEdit
    Friend WithEvents BCalcEditSumaDPH As bCalcEdit
    Friend WithEvents BCalcEditSumaBezZah As bCalcEdit
    Friend WithEvents BCalcEditSumaDPHZah As bCalcEdit
    Friend WithEvents bSimpleButtonVyrobneCisla As bSimpleButton
    Friend WithEvents BLookUpEditDph As bLookUpEditDphPol
    Friend WithEvents lblMJ As bLabel
    Friend WithEvents BCalcEditKusyMJ As bCalcEdit
    Friend WithEvents lblZaMj As bLabel
    Friend WithEvents lblZaMjZah As bLabel
    Friend WithEvents RTFpanelPol As RTFpanel
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents BButtonEditVyhladat As bButtonEdit
    Friend WithEvents BTextEditCisloPovodnejFA As bButtonEditEx
    Friend WithEvents bSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BCalcEditSumaDoklBez As bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklDPH As bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklBezZah As bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklDPHZah As bCalcEditBold
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents layCenaZah As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents layCenaZahDph As bLayoutControlItem
    Friend WithEvents layVyrCisla As bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents layEditKusyMJ As bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlItemVyhladat As bLayoutControlItem
    Friend WithEvents LayoutControlICisloPovodnejFA As bLayoutControlItem
    Friend WithEvents bLayZakazka As bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LaySumaBezZah As bLayoutControlItem
    Friend WithEvents LaySumaDPHZah As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents LaySumaDoklBezZah As bLayoutControlItem
    Friend WithEvents LaySumaDoklDPHZah As bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BLayoutControlGroupIntrastat As bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcKrajinaPovodu As bLookUpEditXpc
End Class
End Namespace
