' Designer half of a user control derived from uPanelEmpty. It disposes the control's component
' container and declares its layout items, editors, button, grid view and grid columns. It also
' holds seven column-name constants and private state fields of types tKarta, DataTable,
' UnitOfWorkEcoSun and List(Of ListSklad).
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelKartaPEVE
    Inherits ObneDor.Fw.Win.uPanelEmpty

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the container throws, so
        ' base-class cleanup is never skipped.
        Try
            ' The container is released only on explicit disposal. The Nothing check covers the
            ' case where no designer components were ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new instance to a field
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BComboBoxEditSklad As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItemVyberSkladu As bLayoutControlItem
    Friend WithEvents BLookUpEditObdobie As bLookUpEdit
    Friend WithEvents LayoutControlItemVyberObdobia As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents GridColumnMesiac As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPrijem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnHodnotaPocetP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNakCenyP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnVydaj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnHodnotaPocetV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNakCenyV As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEmpty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonPriemCeny As bSimpleButton
    Friend WithEvents BLayoutControlItemPriemCeny As bLayoutControlItem
    Friend WithEvents GridColumnHodnota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BTextEditPoslednyPrijem As bTextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BTextEditPoslednyVydaj As bTextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem

    ''' <summary>
    ''' These constants are plain strings, so any DataTable column or grid FieldName matched against
    ''' them must use exactly the same spelling.
    ''' </summary>
    Private Const COLUMN_1_NAME As String = "Mesiac"
    Private Const COLUMN_2_NAME As String = "Prijem"
    Private Const COLUMN_3_NAME As String = "HodnotaPocetP"
    Private Const COLUMN_4_NAME As String = "HodnotaNakCenyP"
    Private Const COLUMN_5_NAME As String = "Vydaj"
    Private Const COLUMN_6_NAME As String = "HodnotaPocetV"
    Private Const COLUMN_7_NAME As String = "HodnotaNakCenyV"

    ''' <summary>
    ''' This field is separate from _karta, so the two can hold different tKarta instances.
    ''' </summary>
    Private kartaZaloha As tKarta

    ''' <summary>
    ''' These fields stay Nothing until assigned, so any reader must handle that case.
    ''' </summary>
    Private _dataTable As DataTable
    Private Uow As UnitOfWorkEcoSun

    Private _karta As ObneDor.EcoSun.Data.tKarta
    Private _ZoznamSkladov As List(Of ListSklad)

End Class
End Namespace
