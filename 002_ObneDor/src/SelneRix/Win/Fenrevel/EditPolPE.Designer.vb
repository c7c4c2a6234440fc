Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPolPE
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

    'Vyžaduje sa Návrhárom formulárov systému Windows
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents bSearchLookUpEditZakazka As ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad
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
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditTuzemskeSamo As bCheckEdit
    Friend WithEvents BLayoutTuezemskeSamo As bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabelInfo As bLabelControl
    Friend WithEvents layInfoText As bLayoutControlItem
    Friend WithEvents BLabelControlStav As bLabelControl
    Friend WithEvents BLayoutControlItemStav As bLayoutControlItem
    Friend WithEvents BLabelControlJCD As bLabelControl
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BSimpleButtonSarze As bSimpleButton
    Friend WithEvents laySarze As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcHS As bLookUpEditXpc
    Friend WithEvents layHS As bLayoutControlItem
    Friend WithEvents BTextEditLOT As bTextEdit
    Friend WithEvents LayoutControlItemLOT As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItemZadatCelkovuSumu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemEtikety As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCalcEditIntrastatHmotnost As bCalcEdit
    Friend WithEvents layEditIntrastatHmotnost As bLayoutControlItem
    Friend WithEvents BCalcEditPriemCena As bCalcEditPC
    Friend WithEvents layPriemCena As bLayoutControlItem
    Friend WithEvents BCalcEditNakupCena As bCalcEditPC
    Friend WithEvents layNakupnaCena As bLayoutControlItem
    Friend WithEvents BLookUpEditPohybClenenie As bLookUpEditXpc
    Friend WithEvents layClenenie As bLayoutControlItem
    Friend WithEvents BCalcEditZlava As bCalcEdit
    Friend WithEvents BLayoutControlZlava As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BTextEditDodKatCislo As bTextEdit
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcColnySazobnik As bLookUpEditXpc
    Friend WithEvents BLayoutControlItemColnySadzobnik As bLayoutControlItem
    Friend WithEvents lblMnozstvoDalsieMJ As bLabel
    Friend WithEvents layMnozstvoDalsieMJ As bLayoutControlItem
    Friend WithEvents BCalcEditIntrastatFakturovanaSuma As bCalcEdit
    Friend WithEvents layEditIntrastatFakturovanaSuma As bLayoutControlItem
    Friend WithEvents BTextEditPoslPredCena As bTextEdit
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
End Class
End Namespace
