' Designer-side part of a panel built on uPanelEmpty. It declares the layout, grid, lookup, button
' and numeric-edit controls, seven column-name constants and the private state fields shared by
' the rest of the class. Dispose releases the designer container before the base panel.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.ZSys
Imports DevExpress.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelPokladnaPrehladZaObd
    Inherits ObneDor.Fw.Win.uPanelEmpty

    'Uvoľňuje prostriedky po použití.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), and only
            ' when the designer created one, so components can be Nothing here.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This always runs last, so uPanelEmpty can release its own resources after the child
            ' container.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Je vyžadovaný pre Návrhar windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to each control's events once the
    ''' designer assigns the instance.
    ''' </summary>
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnZostatok As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnVydaj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPrijem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BLookUpEditObdobie As Fw.Win.bLookUpEdit
    Friend WithEvents BSimpleButtonPrepocet As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As Fw.Win.bSimpleButton
    Friend WithEvents pbLookUpEditXpcPokladna As Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditPocStav As Fw.Win.bCalcEdit
    Friend WithEvents BTextEditMena As Fw.Win.bTextEdit
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroupTable As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupFilter As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemVyberObdobia As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' These three columns form a second set beside GridColumnPrijem, GridColumnVydaj and
    ''' GridColumnZostatok, giving the grid two parallel groups of three value columns.
    ''' </summary>
    Friend WithEvents GridColumnPrijem2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnVydaj2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnZostatok2 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A second numeric editor that sits beside BTextEditPocStav, each hosted in its own layout
    ''' item.
    ''' </summary>
    Friend WithEvents BCalcEditPocStavEur As Fw.Win.bCalcEdit
    Friend WithEvents layPocstavEur As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' Seven Friend string constants give one shared spelling for column keys; changing a value
    ''' changes the key for every reference to that constant.
    ''' </summary>
    Friend Const COLUMN_1_NAME As String = "Mesiac"
    Friend Const COLUMN_2_NAME As String = "Prijem"
    Friend Const COLUMN_3_NAME As String = "Vydaj"
    Friend Const COLUMN_4_NAME As String = "Zostatok"
    Friend Const COLUMN_5_NAME As String = "Prijem2"
    Friend Const COLUMN_6_NAME As String = "Vydaj2"
    Friend Const COLUMN_7_NAME As String = "Zostatok2"

    ''' <summary>
    ''' Each panel instance holds its own table, and it is Nothing until assigned.
    ''' </summary>
    Private _dataTable As DataTable

    ''' <summary>
    ''' Private per-instance state: the reference fields stay Nothing and the Integer stays zero
    ''' until code in this class assigns them.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Private xpViewSun1 As XpViewSun
    Private akyTypVolam As Integer
    Private oPokladanaGuid As Guid
    Private originAgenda As String
    Private Appwin As AplikaciaWin

End Class
End Namespace
