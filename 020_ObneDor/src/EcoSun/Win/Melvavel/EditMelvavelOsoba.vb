' Declares the controls of the EditMelvavelOsoba detail-edit form, which inherits from
' _frmEditDetail. DevExpress layout control items place the editors on the form, and empty space
' items pad the gaps between them. The editors are a check edit, search lookup edits declared next
' to grid views, and lookup edits. The class also holds two private fields: a server collection
' source and a count.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Melvavel
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class EditMelvavelOsoba
        Inherits ObneDor.Fw.Win._frmEditDetail

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Friend WithEvents lets other code in the assembly reach each item and lets Handles
        ''' clauses bind to its events. Assigning a new object to one of these fields moves those
        ''' handlers to the new object.
        ''' </summary>
        Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
        ''' <summary>
        ''' An EmptySpaceItem takes up layout space without hosting a control, so the editors around
        ''' it keep their positions.
        ''' </summary>
        Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents LayoutControlItem56 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents BCheckEditZosnuly As bCheckEdit
        Friend WithEvents LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
        ''' <summary>
        ''' A DevExpress search lookup edit shows its drop-down list through a grid view, which is
        ''' why GridView fields are declared beside these editors.
        ''' </summary>
        Friend WithEvents BSearchLookUpEditKnazPriKrste As bSearchLookUpEditXno
        Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BSearchLookUpEditXno1 As bSearchLookUpEditXno
        Friend WithEvents GridView10 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BLookUpEditXpcVierovyz As bLookUpEditXpc
        Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BSearchLookUpEditXnoZamestnavatel As bSearchLookUpEditXno
        Friend WithEvents GridView11 As DevExpress.XtraGrid.Views.Grid.GridView
        Friend WithEvents LayoutControlItem65 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents BLookUpEditXpcLoginUzivatel As bLookUpEditXpc
        Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem

        ''' <summary>
        ''' At class level, Dim makes a field Private, and neither field is WithEvents, so no
        ''' Handles clause can bind to them. The count starts at 0 and the collection source starts
        ''' as Nothing until code assigns them.
        ''' </summary>
        Dim lServerCollectionManzel As XPServerCollectionSourceSun
        Dim lMypripadyCount As Integer
    End Class
End Namespace
