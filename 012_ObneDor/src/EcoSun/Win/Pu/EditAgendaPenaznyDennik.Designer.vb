Namespace EcoSun.Win.Pu
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class EditAgendaPenaznyDennik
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
        Friend WithEvents BTextEditTextNaVypise As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemTextNaVypise As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BCheckEditZlucitPolozky As ObneDor.Fw.Win.bCheckEdit
        Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BImageComboBoxAgenda As ObneDor.Fw.Win.bImageComboBoxEdit
        Friend WithEvents LayoutControlItemAgenda As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditTextDruhPohybu As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemDruhPohybu As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BEmptySpaceItemPrijemVydaj As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents BEmptySpaceItemDruhDPH As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents BLookUpEditMena As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents layMena As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BCalcEditPocStav As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents LayoutControlItemPocstavTM As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BDateEditPocStavDat As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents LayoutControlItemPocstavdatum As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BCalcEditPocStavCM As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents LayoutControlItemPocstavCM As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
        Friend WithEvents SimpleLabelItemZavKR As DevExpress.XtraLayout.SimpleLabelItem
        Friend WithEvents BDateEditZavierkovyDatum As ObneDor.Fw.Win.bDateEdit
        Friend WithEvents LayoutControlItemZavKrDatum As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BCalcEditZavierkovyKR As ObneDor.Fw.Win.bCalcEdit
        Friend WithEvents LayoutControlItemZavKrEUR As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditIBAN As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemIBAN As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditUcet As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemUcet As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditKBU As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemKBU As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BTextEditSwift As ObneDor.Fw.Win.bTextEdit
        Friend WithEvents LayoutControlItemSwift As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents BLookUpEditNulovaP As ObneDor.Fw.Win.bLookUpEdit
        Friend WithEvents LayoutControlItemPrijemNulova As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLookUpEditNulovaV As ObneDor.Fw.Win.bLookUpEdit
        Friend WithEvents LayoutControlItemVydajNulova As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLookUpEditZakladnaP As ObneDor.Fw.Win.bLookUpEdit
        Friend WithEvents LayoutControlItemPrijemZakladna As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLookUpEditZakladnaV As ObneDor.Fw.Win.bLookUpEdit
        Friend WithEvents LayoutControlItemVydajZakladna As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
        Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
        Friend WithEvents SimpleLabelItemPrijem As DevExpress.XtraLayout.SimpleLabelItem
        Friend WithEvents SimpleLabelItemVydaj As DevExpress.XtraLayout.SimpleLabelItem
        Friend WithEvents BLookUpEditDruhDok As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents LayoutControlItemDruhDok As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLookUpEditXpcDruhDokV As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents LayoutControlItemDruhDokV As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BEmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents BEmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents BTextEditAdresar As ObneDor.Fw.Win.bButtonEdit
        Friend WithEvents LayoutControlItemAdresar As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLookUpEditXpcCisRad As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents LayoutControlItemCisRad As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLookUpEditXpcCisRadV As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents LayoutControlItemCisRadV As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents SimpleLabelItemCentove As DevExpress.XtraLayout.SimpleLabelItem
        Friend WithEvents BLookUpEditXpcCVvydavok As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents BLookUpEditXpcCVprijem As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents layCentovePrijem As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents layCentoveVydaj As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
        Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents BLookUpEditXpcVydaj As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents BLookUpEditXpcPrijem As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents BLookUpEditXpcUctDoklad As ObneDor.Fw.Win.bLookUpEditXpc
        Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
        Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
        Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
        Friend WithEvents BCheckEditPrirastkoveCislovanie As ObneDor.Fw.Win.bCheckEdit
        Friend WithEvents LayoutControlItemPrirastkoveCislovanie As ObneDor.Fw.Win.bLayoutControlItem
    End Class
End Namespace
