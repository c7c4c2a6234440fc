' Holds the designer-managed half of a WinForms form class derived from _parEcoSun. It declares
' the component container, a Dispose override that releases that container, and the Friend
' WithEvents fields for one layout control, its groups, items and spacers, and the editors placed
' in them. Because the fields are WithEvents, handlers anywhere in the partial class can attach to
' them with Handles clauses. Because they are Friend, other code in the same assembly can also
' reach them. One private Boolean flag is declared last and has no logic here.
Imports System.ComponentModel
Imports DevExpress.Utils.Drawing.ObjectPainter
Imports DevExpress.Utils.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Win.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class parGlobalneVlastnaOrg
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose (disposing is True) and only
        ' if the container was created. On the finalizer path (disposing is False), other managed
        ' objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs on both branches, so the base form always releases its own resources even
        ' when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The bLayoutControlItem fields wrap the editors and position them inside this layout control
    ''' and its groups. The bEmptySpaceItem fields only fill space between items.
    ''' </summary>
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    ''' <summary>
    ''' AddImage is a plain DevExpress SimpleButton, while AddStamp further down is a bSimpleButton,
    ''' so their appearance and behaviour can differ.
    ''' </summary>
    Friend WithEvents AddImage As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PictureEditLogo As bPictureEdit
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents ComboBoxTypOrganizacie As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoStatutar1 As bGridLookUpEditXno
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoStatutar2 As bGridLookUpEditXno
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BDateEditStatutar1Od As bDateEdit
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LCPlanovanyTermin As bLayoutControlItem
    Friend WithEvents BDateEditStatutar2Od As bDateEdit
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BDateEditStatutar1Do As bDateEdit
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BDateEditStatutar2Do As bDateEdit
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BGridLookUpEditPravnaForma As bGridLookUpEditXno
    ''' <summary>
    ''' GridView1, GridView2 and GridView5 are of the GridView type that DevExpress grid and search
    ''' lookup editors use for their drop-down list.
    ''' </summary>
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BMemoEditObchReg As bMemoEdit
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoSidloFirmy As bGridLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDanovyUrad As bLookUpEditXno
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcSkNace As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemHSSkNace As bLayoutControlItem
    Friend WithEvents BGridLookUpOpravnenaOsoba As bGridLookUpEditXno
    Friend WithEvents LayOpravnenaOsoba As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    ''' <summary>
    ''' This editor is a bSearchLookUpEditLinq, unlike the other lookups, which are
    ''' bGridLookUpEditXno or bLookUpEditXno types.
    ''' </summary>
    Friend WithEvents GridLookUpEditXnoVlastnaOrganizacia As bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents AddStamp As bSimpleButton
    Friend WithEvents BPictureEditPeciatka As bPictureEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
    Friend WithEvents BCheckEditNeplatca As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BMemoEditObchRegAnglicke As bMemoEdit
    ''' <summary>
    ''' LayoutControlItem1, EmptySpaceItem9 and LayoutControlItem24 use the plain DevExpress layout
    ''' types rather than the b-prefixed ones used for the other layout items.
    ''' </summary>
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BMemoEditObchRegNemecke As bMemoEdit
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Unlike the control fields, BolLoad is Private and not WithEvents. It is False until some
    ''' code sets it.
    ''' </summary>
    Private BolLoad As Boolean

End Class
