' Declares the editor controls and layout items of a detail-editing form that derives from
' _frmEditDetail, plus three private fields that hold form state. Every control field is declared
' WithEvents, so any method whose Handles clause names one of them is attached to that control's
' events. Assigning a different instance to such a field moves those handlers to the new control.
' The DesignerGenerated attribute marks the class for the Windows Forms designer.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.Xapi.Util


''' <summary>
''' Editácia saldokonta
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditSaldo
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Požaduje Návrhář Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The fields are Friend, so any code in the same assembly can reach these controls directly.
    ''' Each one stays Nothing until an instance is created and assigned, and using a member before
    ''' then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents BLookUpZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlGroup8 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNedavatDoPrikazu As ObneDor.Fw.Win.bCheckEdit
    ''' <summary>
    ''' This field is typed as the DevExpress layout class itself rather than an ObneDor.Fw.Win
    ''' wrapper, as are EmptySpaceItem17 to 20, so only members of the DevExpress type are reachable
    ''' through them.
    ''' </summary>
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemBu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemNedavatDoPrikazu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem13 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditCisloOP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlCisloOP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' These Fw.Win types are written unqualified and rely on Imports ObneDor.Fw.Win; dropping that
    ''' import breaks these declarations.
    ''' </summary>
    Friend WithEvents BDateEditPoslanePocstav As bDateEdit
    Friend WithEvents BCalcEditPoslanePocstav As bCalcEdit
    Friend WithEvents EmptySpaceItem20 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layPoslanePocstav As bLayoutControlItem
    Friend WithEvents layPoslanePocstavDatum As bLayoutControlItem
    Friend WithEvents BSpinEditMesiacSplatky As bSpinEdit
    Friend WithEvents BCheckEditRocnaSplatka As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layMesiacSplatky As bLayoutControlItem
    Friend WithEvents BCheckEditNepocitatPenale As bCheckEdit
    Friend WithEvents LayoutControlItemNepocitatPenale As bLayoutControlItem

    ''' <summary>
    ''' These fields are Private and not WithEvents, so no Handles clause can bind to them.
    ''' lorganizacia and _BankUctyOrg hold Nothing until assigned, so any read must come after the
    ''' assignment.
    ''' </summary>
    Private lorganizacia As tOrganizacia

    Private _BankUctyOrg As XpViewSun

    ''' <summary>
    ''' Starts as False by the Boolean default and changes only where code sets it.
    ''' </summary>
    Private UzNabehol As Boolean

End Class
