<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated> _
Partial Class EditDph
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Uvoľňuje prostriedky, ktoré používa formulár
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje ju Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditDphSadzba As LookUpEditDphSadzba
    Friend WithEvents BLookUpEditDphPlnenie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditDPH As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZaklad As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCelkom As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatumVykaz As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditZakladVykaz As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDPHVykaz As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCelkomCM As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDphCM As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZakladCM As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents pBCheckEditDobropis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents pBCheckEditZjednoduseny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BDateEditDatumKV As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditDphPredKr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZakladPredKr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditCisloPovodnejFA As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloPreKV As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItemDaumPln As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZaklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemZakladCM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDPH As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDPHCM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemCelkomCM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCelkom As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditERP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditNezdanOsobaObcan As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditKratena As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditKoeficient As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditParagraf68 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditSamozdanenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditDoklad As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditManualnaUprava As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layManualnaUprava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVydajMJ As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditKodMJ As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem

    Private DateEdit As ObneDor.Fw.Win.bDateEdit
End Class
