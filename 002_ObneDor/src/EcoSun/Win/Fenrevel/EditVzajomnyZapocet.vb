' Declares one part of a partial edit-detail form derived from _frmEditDetail: its controls, its
' disposal and four private fields. There are two parallel sets of controls, each with a grid
' control, a grid view and a matching list of columns. Alongside them sit four calc editors, two
' date editors, a check box and buttons, each placed through a layout control item. The private
' fields hold a selected organization, a currency and two collections of one item type, named to
' pair with the two grids.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Fenrevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditVzajomnyZapocet
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which means an explicit
        ' Dispose call rather than finalization. components stays Nothing if no component needing
        ' a container was added, hence the null check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so that _frmEditDetail releases its own resources after the
        ' container. It runs even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. Reassigning one of
    ''' these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditFD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditZapocet As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditFV As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRozdiel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemSumaRozdiel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSumaFV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZapocet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSumaFD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridControlFD As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewFD As ObneDor.Fw.Win.bGridView
    Friend WithEvents BGridControlFV As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewFV As ObneDor.Fw.Win.bGridView
    Friend WithEvents LayoutControlItemGridFV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemGridFD As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The FV columns mirror the FD columns below, suffix for suffix, so keep the two lists aligned
    ''' when adding or renaming a column.
    ''' </summary>
    Friend WithEvents GridColumnFVVarSymbol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVDatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVDatumSplatnosti As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVPredpis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVUhrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVRozdiel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFVZapocet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDVarSymbol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDDatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDDatumSplatnosti As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDPredpis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDUhrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDRozdiel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFDZapocet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BDateEditDatumSpl As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatumSpl As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Empty space items only pad the layout and bind to no data.
    ''' </summary>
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
    ''' <summary>
    ''' Both a bar button item and a simple button carry the Vynulovat name, each in its own
    ''' WithEvents field, so handlers must target the right one.
    ''' </summary>
    Friend WithEvents BarButtonItemVynulovat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BSimpleButtonVynulovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemVynulovat As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' These two use the plain DevExpress EmptySpaceItem type, unlike the bEmptySpaceItem fields
    ''' above.
    ''' </summary>
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridColumnFVCheck As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' GridColumnCheck lacks the FD infix that the other columns of that set carry, so search for
    ''' this exact name when tracing it.
    ''' </summary>
    Friend WithEvents GridColumnCheck As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Neither field is assigned here, so both stay Nothing until set, and code reading them must
    ''' not assume a value before that.
    ''' </summary>
    Private VyberOrganizacia As tOrganizacia
    Private VyberMena As tMena
    ''' <summary>
    ''' Both collections hold tVzajomnyZapocet.tEditPolozka items, so one item type serves both
    ''' grids. Each starts as Nothing until it is created.
    ''' </summary>
    Private xpFV As XPCollectionSun(Of tVzajomnyZapocet.tEditPolozka)
    Private xpFD As XPCollectionSun(Of tVzajomnyZapocet.tEditPolozka)

End Class

End Namespace
