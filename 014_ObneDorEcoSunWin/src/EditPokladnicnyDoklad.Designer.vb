<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPokladnicnyDoklad
    Inherits EditPokladnicnyDokladBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditXpcDruh As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcZakazka As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcProtiUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BcalcEditPolozka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditVydaj As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijem As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVydajZaklad As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemZaklad As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrijemDoklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditVydajDoklad As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditPrijemDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVydajDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditDphSadzba As bLookUpEditDphPol
    Friend WithEvents BLookUpEditPredkont As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditDphPlnenie As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditUcetDPH As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSearchLookUpOrg As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditVS As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BButtonEditKomu As ObneDor.Fw.Win.bButtonEditEx
    Friend WithEvents btnZrusitUhradu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZapisatUhradu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bMRUEditEx
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDobropis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditKoeficient As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZjednoduseny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTextEditCisloPovodnejFA As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditKratenie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditERP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTextEditKomu As ObneDor.Fw.Win.bMRUEditEx
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpDoklad As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layPol As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layZjednoduseny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents item0 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layERP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents item2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents item1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpDPH As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents UcPolozkyTlacitka1 As ObneDor.Fw.Win.ucPolozkyTlacitka
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

    Dim Manualne As Boolean

End Class
