' Declares the controls of the EditSklad detail form, which inherits its editing behaviour from
' _frmEditDetail; each control is WithEvents, so handlers in this partial class can attach to it
' with Handles clauses.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditSklad
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Container for designer-created components; it is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CheckEditPouziDemo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BLayoutControlGroupPreprava As bLayoutControlGroup
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLabel1 As bLabel
    Friend WithEvents BEmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BCheckEditSkladCentraly As bCheckEdit
    Friend WithEvents laySkladCentraly As bLayoutControlItem

    ''' <summary>
    ''' Dim at class level makes this field private, and it holds Nothing until assigned.
    ''' </summary>
    Dim NastaveniaOasis As ObneDor.EcoSun.Data.tNastaveniaOasisGlobal

End Class
End Namespace
