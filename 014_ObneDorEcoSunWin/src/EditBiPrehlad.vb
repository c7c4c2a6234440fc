' Declares the controls and private state of a designer-generated partial form class that derives
' from _frmEditDetail. The controls are memo editors, check edits, lookup editors and a checked
' combo box, arranged in layout groups and items, plus a bar manager that carries bar buttons, a
' toolbar lookup and a popup menu. The trailing private fields hold helper objects, a collection
' source, a parameter panel and two Boolean flags. All of them start as Nothing or False until
' other code in the class assigns them.
Imports System.Windows.Forms
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPdfViewer
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditBiPrehlad
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach to these controls with Handles
    ''' clauses. Renaming a field therefore breaks every handler that names it.
    ''' </summary>
    Friend WithEvents BSimpleButtonObnovitSQL As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BMemoEditSQL As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents grpSQL As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPostProcess As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents grpPostProcess As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' A DevExpress BarEditItem shows its editor through the repository item in its Edit property.
    ''' The lookup repository item on the next line is kept as its own field so that its data source
    ''' and settings can be reached.
    ''' </summary>
    Friend WithEvents BarEditItemXLSRozlozenie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEditXLSRozlozenie As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BCheckEditView As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BarButtonItemExcelParametre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BCheckEditSavePassword As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLabelControl2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BarButtonItemUlozitDoSDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BCheckedComboBoxPristup As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLabelControl3 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' The four BarDockControl fields are the form-edge containers that this BarManager docks its
    ''' bars into. Removing one leaves that edge unable to host a bar.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Opened on demand, not docked. The PDF button declared next is a member of this menu.
    ''' </summary>
    Friend WithEvents BPopupMenuReport As ObneDor.Fw.Win.bPopupMenu
    Friend WithEvents BarButtonReportToPdf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents grpParametre As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents grpCesty As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents laySQLview As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoXML As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoCSV As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem

    Private lSunVirtualPanel As SunVirtualPanel

    Private oStlpceHelper As StlpceHelper

    ''' <summary>
    ''' Declared without WithEvents, so none of its events can be handled with a Handles clause.
    ''' </summary>
    Private colNahlad As XPServerCollectionSourceSun

    Private JeRocna As Boolean


    Private oBiHelperWin As BiHelperWin

    ''' <summary>
    ''' Typed as the base class, so any panel that derives from it can be stored here. Members of
    ''' the derived panel need a cast.
    ''' </summary>
    Private uPanelParametre As uPanelBiParametreBase

    ''' <summary>
    ''' Defaults to False, so it reads as False until some method sets it.
    ''' </summary>
    Private DoInitNahlad As Boolean

End Class
