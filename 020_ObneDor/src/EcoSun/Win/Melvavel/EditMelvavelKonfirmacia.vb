' Declares the controls of an edit form that inherits _frmEditDetail and is marked
' DesignerGenerated, so the Windows Form Designer owns these declarations. The fields are
' DevExpress layout items, groups, tabbed groups, empty space items and a splitter, two bTextEdit
' editors, an uPanelInfoPlan panel and an uPanelInfoArchiv panel, plus two private member fields.
' The control fields are Friend WithEvents, so Handles clauses can bind handlers to them and other
' code in the assembly can reach them. The Imports region applies to the whole file, so types from
' those namespaces can be named without qualification.
#Region " Imports "

Imports DevExpress.Data.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports DevExpress.Xpo

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win


#End Region

Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditMelvavelKonfirmacia
	Inherits ObneDor.Fw.Win._frmEditDetail

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Renaming any of these fields means renaming every reference to it as well, including Handles
	''' clauses, because VB binds them by field name.
	''' </summary>
	Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
	''' <summary>
	''' A TabbedControlGroup shows its child LayoutControlGroups as tab pages, with one page visible
	''' at a time.
	''' </summary>
	Friend WithEvents TabbedControlGroup3 As DevExpress.XtraLayout.TabbedControlGroup
	Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlGroup10 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
	''' <summary>
	''' Empty space items hold no control and only take up room in the layout.
	''' </summary>
	Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlGroup12 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents TabbedControlGroup5 As DevExpress.XtraLayout.TabbedControlGroup
	Friend WithEvents LayoutControlGroup13 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlGroup14 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlGroup11 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents TabbedControlGroup6 As DevExpress.XtraLayout.TabbedControlGroup
	Friend WithEvents LayoutControlGroup16 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlGroup17 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
	''' <summary>
	''' Because this field is WithEvents, assigning a new instance to it detaches the handlers bound
	''' by Handles from the old instance and attaches them to the new one.
	''' </summary>
	Friend WithEvents BTextEditChramKonfirmacie As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents UPanelInfoPlan1 As uPanelInfoPlan
	Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents UPanelInfoArchiv1 As uPanelInfoArchiv
	Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
	''' <summary>
	''' A SplitterItem lets the user drag to resize the layout items on either side of it at run
	''' time.
	''' </summary>
	Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
	Friend WithEvents BTextEditPoznamka2 As ObneDor.Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem

#Region " Member variables "

    ''' <summary>
    ''' This field is Private and lacks WithEvents, so no Handles clause can attach to its events
    ''' and a handler would need AddHandler. Nothing in these declarations assigns it, so it holds
    ''' Nothing until it is set.
    ''' </summary>
    Private lServerCollectionManzel As XPServerCollectionSourceSun
    ''' <summary>
    ''' Unlike UPanelInfoPlan1 and UPanelInfoArchiv1, this panel reference is Private and not
    ''' WithEvents, so it is hidden from the rest of the assembly and holds Nothing until code
    ''' assigns it.
    ''' </summary>
    Private luPanelInfoParametre As uPanelInfoParametre

#End Region

End Class
End Namespace
