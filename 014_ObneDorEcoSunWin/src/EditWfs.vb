' Declares the fields of a designer-generated partial form class derived from _frmEditDetail:
' DevExpress editors, buttons, a bar item, layout groups, items and spacers, plus a query helper,
' a filter criterion and a file panel. No method or logic appears here; each control is only a
' field. Controls are declared WithEvents, so any Handles clause in the class can bind to their
' events.
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditWfs
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Two separate rating editors; any event handler has to tell them apart by field name.
    ''' </summary>
    Friend WithEvents RatingControl1 As DevExpress.XtraEditors.RatingControl
    Friend WithEvents RatingControl2 As DevExpress.XtraEditors.RatingControl
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup5 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem9 As bEmptySpaceItem
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem10 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem26 As bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BMemoEditHistoriaSchvalovania As bMemoEdit
    Friend WithEvents LayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem11 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents BSimpleButtonOtvoritObjekt As bSimpleButton
    Friend WithEvents LayoutControlItemOtvorObjekt As bLayoutControlItem
    ''' <summary>
    ''' A bar-menu button rather than a layout-placed control, declared WithEvents like the rest.
    ''' </summary>
    Friend WithEvents BarButtonItemOtvoritZaznam As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BImageComboBoxEditZoom As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BSimpleButtonZamietnut As bSimpleButton
    Friend WithEvents BSimpleButtonOdoslatNaOverenie As bSimpleButton
    Friend WithEvents BLayoutControlItemOdoslatNaOverenie As bLayoutControlItem
    Friend WithEvents BLayoutControlItemZamietnut As bLayoutControlItem
    Friend WithEvents BCalcEditRok As bCalcEdit
    ''' <summary>
    ''' This item and the spacer below it use the plain DevExpress layout types, unlike the
    ''' b-prefixed wrapper types used for most neighbouring items.
    ''' </summary>
    Friend WithEvents laySuma1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqCenovaPonuka As bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciCenovaPonuka As bLayoutControlItem

#Region " ****************** Definicie **********************  "
    ''' <summary>
    ''' Non-UI fields: private and not WithEvents, so no Handles clause can bind to them.
    ''' </summary>
    Private lQueryHelperDefinicie As ObneDor.Fw.Data.QueryHelper
    Private lCriteriaOperatorNotNull As DevExpress.Data.Filtering.CriteriaOperator

#End Region

#Region "PDF viewer"
    ''' <summary>
    ''' Declared WithEvents so handlers can attach to the panel's events.
    ''' </summary>
    Friend WithEvents PanelGridPrilohy As uPanelGridFileEcoSun
#End Region
End Class
