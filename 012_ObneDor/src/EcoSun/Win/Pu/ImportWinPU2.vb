' Declares the designer-side fields of a partial form class that inherits ImportWinVfp: layout
' items, empty spacers, one label item and two buttons. Every field is Friend WithEvents, so other
' parts of the partial class can attach handlers with Handles clauses, and VB re-hooks those
' handlers whenever a field is reassigned. Nothing here creates the objects, so each field stays
' Nothing until it is assigned.
Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ImportWinPU2
    Inherits ImportWinVfp

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Most layout items and spacers use the ObneDor.Fw.Win wrapper types, but some further down
    ''' are declared with the DevExpress.XtraLayout base types, so members that exist only on the
    ''' wrappers are not reachable through those fields without a cast.
    ''' </summary>
    Friend WithEvents LayoutControlItemPredkontacieHB As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem17 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem42 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem43 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' bButtonImport is not namespace-qualified, so it resolves through EcoSun.Win.Pu or the
    ''' project imports, unlike BSimpleButtonDennik09, which uses the framework bSimpleButton.
    ''' </summary>
    Friend WithEvents btnDennikPS As bButtonImport
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonDennik09 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' EmptySpaceItem10 is typed as the DevExpress EmptySpaceItem rather than the bEmptySpaceItem
    ''' used by EmptySpaceItem1 and EmptySpaceItem13 to 18, so any assignment to it must create an
    ''' object compatible with that base type.
    ''' </summary>
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SimpleLabelItem shows text inside the layout without wrapping an input control.
    ''' </summary>
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Despite the B prefix shared with its neighbours, BLayoutControlItem18 is declared as the
    ''' plain DevExpress LayoutControlItem, not bLayoutControlItem.
    ''' </summary>
    Friend WithEvents BLayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' list rokov pre VFP spracovanie
    ''' </summary>
    Private ListRokov As DataTable

End Class
End Namespace
