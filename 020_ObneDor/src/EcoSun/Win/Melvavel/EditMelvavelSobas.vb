' Declares the controls of a detail-edit form that derives from _frmEditDetail: DevExpress layout
' groups and items that arrange the editors, ObneDor b-editors for text, dates and lookups,
' numbered buttons, two memo editors, and several embedded panels. Each control is a Friend
' WithEvents field, so Handles clauses elsewhere in the partial class can bind to its events, and
' assigning a new instance to a field moves those bindings to it. The two private fields at the
' end are plain references with no designer wiring. They stay Nothing until some code assigns
' them.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditMelvavelSobas
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Layout controls come in pairs: each editor is hosted by a LayoutControlItem, and items sit
    ''' inside LayoutControlGroups. To move or hide an editor, change its item or group, not the
    ''' editor's own bounds.
    ''' </summary>
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup20 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup19 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A TabbedControlGroup shows its child groups as tab pages, one page visible at a time.
    ''' Editors on hidden pages still exist and keep their values.
    ''' </summary>
    Friend WithEvents TabbedControlGroup7 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup22 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup23 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' These are bTextEdit editors from ObneDor.Fw.Win, not raw DevExpress TextEdits. Because each
    ''' field is WithEvents, replacing an instance at runtime drops the handlers from the old one
    ''' and attaches them to the new one.
    ''' </summary>
    Friend WithEvents BTextEditZenich As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditDatumNarodeniaZenich As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditMiestoNarodeniaZenich As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditEvidCisloOsZenich As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditOtecZenicha As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditMatkaZenicha As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Most buttons here are named only by a number, so the name says nothing about what each one
    ''' does. Only the search shows which Handles clause refers to which button.
    ''' </summary>
    Friend WithEvents BSimpleButtonVyctSpisu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButton3 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton4 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButton5 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton6 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButton7 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton8 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButton9 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton10 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' BTextEditCeleMelvavelMenoZenich and BTextEditNevesta are declared like the other text
    ''' editors. BTextEditNevesta has no LayoutControlItem declared right beside it, unlike most
    ''' editors in this list.
    ''' </summary>
    Friend WithEvents BTextEditCeleMelvavelMenoZenich As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditNevesta As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSimpleButton11 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton12 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton13 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlGroup15 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup18 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' bDateEdit editors hold date values. They are separate from the bTextEdit fields above, which
    ''' carry some date-named values as plain text.
    ''' </summary>
    Friend WithEvents BDateEditDatKrstuNevesta As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem66 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem67 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem68 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem69 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem70 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem71 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem72 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem73 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem74 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup30 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BDateEditDatumUdeleniaDispecuZenicha As ObneDor.Fw.Win.bDateEdit
    ''' <summary>
    ''' The search lookup editor and GridView10 are declared together. GridView10 is the only grid
    ''' view in this class, the kind of view a DevExpress search lookup shows in its popup.
    ''' </summary>
    Friend WithEvents BSearchLookUpEditMestoStatnehoSobasa As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView10 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BDateEditDatumStatnehoSobasa As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem75 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem76 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem78 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem77 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditNovePriezvZenicha As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem79 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditNovePriezvNevesty As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem80 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButton18 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem81 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The two bLookUpEditXpc editors are a different lookup type from the bSearchLookUpEditXno
    ''' above. Code that reads or sets their values has to go through that type's members rather
    ''' than assume a common base.
    ''' </summary>
    Friend WithEvents BLookUpEditXpcDohodVierovyzDeti As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcDohodoPriezDeti As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlGroup32 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The file panel comes from the ObneDor.SelneRix.Win namespace, not from EcoSun. It is hosted
    ''' in the layout like any editor, through its own LayoutControlItem.
    ''' </summary>
    Friend WithEvents UPanelGridFileEcoSun1 As ObneDor.SelneRix.Win.uPanelGridFileSelneRix
    Friend WithEvents LayoutControlItem84 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem82 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag the boundary between neighbouring layout items at runtime.
    ''' The sizes set here are therefore only starting values.
    ''' </summary>
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BTextEditChramSobasa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem85 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' uPanelInfoPlan and uPanelInfoArchiv are user controls from the same Melvavel namespace. They
    ''' are embedded as whole panels, each placed in the layout through its own item.
    ''' </summary>
    Friend WithEvents UPanelInfoPlan1 As ObneDor.EcoSun.Win.Melvavel.uPanelInfoPlan
    Friend WithEvents LayoutControlItem86 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These two editors are declared as plain DevExpress MemoEdit rather than as the
    ''' ObneDor.Fw.Win b-editors used for the other fields. Whatever the b-editor types add does not
    ''' apply to them.
    ''' </summary>
    Friend WithEvents MemoEditPoznamkaNevesta As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MemoEdit1PoznamkaZenich As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem88 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelInfoArchiv1 As ObneDor.EcoSun.Win.Melvavel.uPanelInfoArchiv
    Friend WithEvents LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This date editor has a matching BDateEditDatumUdeleniaDispecuZenicha declared earlier. The
    ''' pair are separate controls, so a change made to one is not copied to the other by anything
    ''' declared here.
    ''' </summary>
    Friend WithEvents BDateEditDatumUdeleniaDispecuNevesty As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem90 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditPoznamka2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem91 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' EmptySpaceItems take up unused room in the layout so neighbouring items keep their
    ''' positions. Removing one can shift or stretch the controls next to it.
    ''' </summary>
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' Unlike the controls above, this collection source is Private and not WithEvents, so no
    ''' Handles clause can reach it. Any event handling needs AddHandler, and every use must allow
    ''' for it still being Nothing before it is assigned.
    ''' </summary>
    Private lServerCollectionManzel As XPServerCollectionSourceSun
    ''' <summary>
    ''' This info panel is held only as a private reference. It is not declared alongside the
    ''' designer-placed panels, and it is Nothing until code assigns it.
    ''' </summary>
    Private luPanelInfoParametre As uPanelInfoParametre
End Class
End Namespace
