' Designer-generated half of a partial panel class that inherits ObneDor.Fw.Win.uPanelEmpty. It
' declares the panel's controls: layout groups and items, edit boxes, labels, a combo box, a
' lookup edit, a button and a grid with five columns. It also declares private state (a DataTable,
' two tKarta references, a UnitOfWorkEcoSun and a List of ListSklad) for the other half of the
' class to fill and use. Its one method releases the designer's component container when the panel
' is disposed.
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelKartaPrehladPohyby
    Inherits ObneDor.Fw.Win.uPanelEmpty

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the component container throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed container
            ' is left alone. The container is also skipped when it was never created.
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
    ''' WithEvents lets Handles clauses elsewhere in the partial class attach to these controls.
    ''' Reassigning a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BComboBoxEditSklad As Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItemVyberSkladu As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDispMno As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemDisp As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl1 As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItemKs1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl2 As Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItemKs2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKontr As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKont As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControl3 As Fw.Win.bLabelControl
    Friend WithEvents BTextEditPotrObj As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKs3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPotrObj As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupFilter As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupInfo As Fw.Win.bLayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroupAll As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupTable As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditRok As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemVyberObdobia As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoslednyPrijem As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditPoslednyVydaj As Fw.Win.bTextEdit
    ''' <summary>
    ''' This item and the next three empty-space items are declared with DevExpress.XtraLayout
    ''' types, not the Fw.Win wrapper types used by the other layout items.
    ''' </summary>
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonPriemCeny As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Private constants, so these four column-name strings can be used only inside this class.
    ''' </summary>
    Private Const COLUMN_1_NAME As String = "Mesiac"
    Private Const COLUMN_2_NAME As String = "Prijem"
    Private Const COLUMN_3_NAME As String = "Vydaj"
    Private Const COLUMN_4_NAME As String = "Zostatok"


    ''' <summary>
    ''' Reference-type fields such as this one are Nothing until code assigns them, so readers must
    ''' handle the unassigned case.
    ''' </summary>
    Private _dataTable As DataTable
    ''' <summary>
    ''' Declared with the same tKarta type as _karta.
    ''' </summary>
    Private kartaZaloha As tKarta

    Private Uow As UnitOfWorkEcoSun
    Private _karta As tKarta
    ''' <summary>
    ''' Holds ListSklad items. It stays Nothing until a list is assigned.
    ''' </summary>
    Private _ZoznamSkladov As List(Of ListSklad)

End Class
End Namespace
