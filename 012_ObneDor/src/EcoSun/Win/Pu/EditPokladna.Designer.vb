Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPokladna
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDevizova As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layMena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDruhDok As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcDruhDokV As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditZavKurzDat As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPocStavDat As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layKRdatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcZavKurzStrata As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcZavKurzZisk As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layKRucetZisk As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layKRucetStrata As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocStav As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZavKurzEur As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocStavCM As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layPocstavCM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layKRrozdiel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl4 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl5 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcCisRad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcCisRadV As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditNulovaP As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditZakladnaP As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditNulovaV As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditZakladnaV As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5a As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblKR As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditZavKurzDruhDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layKRdruhDokladu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcUcetVynosovy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcetNakladovy As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents SimpleLabelItemCentoveVyrovnanie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemUcetNakladovy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemUcetVynosovy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
