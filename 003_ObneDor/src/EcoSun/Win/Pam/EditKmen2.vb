' Declares the designer-generated half of a partial edit-detail form that derives from
' Fw.Win._frmEditDetail. It holds a component container, editor controls (lookup, text, date, calc
' and check editors) and the layout items and empty-space items that arrange them. A private flag
' holds form state.
Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKmen2
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Starts as Nothing, since it has no initializer.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other parts of this partial class bind handlers with Handles clauses,
    ''' and assigning a new control to a field rewires those handlers.
    ''' </summary>
    Friend WithEvents BLookUpEditXpcStatNarodenia As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDicZamestnanca As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Empty-space items only pad the layout and carry no input.
    ''' </summary>
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXnoDomacaAdresa As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemDomacaAdresa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditNeuplatnenieMinVzNaZP As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumVystupu As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumNastupu As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPracEmail As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZPbezPDDoRoku As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem31 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditStatutar50DO As Fw.Win.bDateEdit
    Friend WithEvents BDateEditStatutar50OD As Fw.Win.bDateEdit
    Friend WithEvents lcStatutar50Od As Fw.Win.bLayoutControlItem
    Friend WithEvents lcStatutar50Do As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditOsobaSkolena As Fw.Win.bCheckEdit
    Friend WithEvents OsobaJeSkolena As Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' A Visual Basic Boolean field starts as False until some code sets it.
    ''' </summary>
    Private ZdravotnyStavChanged As Boolean

End Class
End Namespace
