Namespace EcoSun.Win.Fenrevel
Partial Class EditJednostrannyZapocet
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditDO As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZapocet As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditFA As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRozdiel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemSumaRozdiel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSumaFA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZapocet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSumaDO As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridControlDO As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewDO As ObneDor.Fw.Win.bGridView
    Friend WithEvents BGridControlFA As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewFA As ObneDor.Fw.Win.bGridView
    Friend WithEvents LayoutControlItemGridFV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemGridFD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnFVVarSymbol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVDatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVDatumSplatnosti As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVPredpis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVUhrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVMaximum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVZapocet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDVarSymbol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDDatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDDatumSplatnosti As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDPredpis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDUhrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDMaximum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDZapocet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BDateEditDatumSpl As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatumSpl As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditAutoVypocet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemAutoVypocet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemVynulovat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BSimpleButtonVynulovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemVynulovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumnFDCheck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVCheck As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDTypPolozky As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVTypPolozky As DevExpress.XtraGrid.Columns.GridColumn

    Private WithEvents RepositoryZapocetFA As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private WithEvents RepositoryZapocetDO As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private WithEvents RepositoryCheckFA As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private WithEvents RepositoryCheckDO As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

    Private ReadOnly Property EditObjectJednostrannyZapocet As ObneDor.EcoSun.Data.tJednostrannyZapocet
        Get
            Return DirectCast(EditObject, ObneDor.EcoSun.Data.tJednostrannyZapocet)
        End Get
    End Property

    Private ReadOnly Property Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
        Get
            Return DirectCast(EditUnitOfWork, ObneDor.EcoSun.Data.UnitOfWorkEcoSun)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
