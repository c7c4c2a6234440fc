Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPolOVPFD
    Inherits EditPol

    'Poznámka: Nasledujúci postup sa vyžaduje Návrhárom formulárov systému Windows
    'Môže sa upravovať pomocou Návrhára formulárov systému Windows.  
    'Neupravovajte ho v editore kódu.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje ho Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layCenaZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layCenaZahDph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layEditKusyMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemVyhladat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bLayZakazka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaBezZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaDPHZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditSumaDoklBez As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklDPH As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklBezZah As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents BCalcEditSumaDoklDPHZah As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaDoklBezZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LaySumaDoklDPHZah As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTuzemskeSamo1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutTuezemskeSamo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlStavD As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControlStav As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditDodanie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDodanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemZadatCelkovuSumu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BTextEditDodKatCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPohybClenenie As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layClenenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPriemCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layPriemCena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLabelInfo As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents layInfoText As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lblMnozstvoDalsieMJ As ObneDor.Fw.Win.bLabel
    Friend WithEvents layMnozstvoDalsieMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoslPredCena As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
