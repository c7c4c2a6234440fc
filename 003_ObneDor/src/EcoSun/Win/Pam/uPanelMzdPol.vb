' Declares a Windows Forms user control marked DesignerGenerated, together with its fields. Most
' fields are editors, check boxes, calc edits, buttons and layout items, typed mainly as Fw.Win
' wrappers over DevExpress controls. The rest are a unit of work, a caption string and a menu
' item. No logic is shown here. The WithEvents fields are the ones that Handles-clause event
' handlers can bind to.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uPanelMzdPol
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Assigning a new instance to any WithEvents field detaches the Handles-bound handlers from
    ''' the old control and attaches them to the new one. Friend access lets any code in the same
    ''' assembly reach these controls.
    ''' </summary>
    Friend WithEvents DateEditPlatnostOd As Fw.Win.bDateEdit
    Friend WithEvents cmdZrusit As Fw.Win.bSimpleButton
    Friend WithEvents cmdUlozit As Fw.Win.bSimpleButton
    Friend WithEvents Ulozit As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem29 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem30 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem31 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControl2 As Fw.Win.bLayoutControl
    Friend WithEvents BCheckEditMeniEvidencnyStav As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNepenaznePlnenie As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditIbaNaVyplatu As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCistaMzda As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditHrubaMzda As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditMinimalnaMzda As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroupDalsieUdaje As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup9 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem36 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem32 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem33 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem34 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem37 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditUdaj2Od As Fw.Win.bCalcEditBold
    Friend WithEvents BCheckEditTestovatUdaj2 As Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditUdaj2Do As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlGroup10 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem27 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTestovatUdaj1 As Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditUdaj1Od As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUdaj1Do As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlGroup8 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents XtraTabPage3 As Fw.Win.bXtraTabPage
    ''' <summary>
    ''' This field and the two empty-space items below are typed as plain DevExpress classes rather
    ''' than Fw.Win wrappers, so only DevExpress members can be reached through them.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents BCheckEditZakladOdboryPristupne As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup11 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem38 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' This is a public field, not a property, so any caller can replace it without notice. It
    ''' holds Nothing until something assigns it.
    ''' </summary>
    Public Uow As Fw.Data.UnitOfWorkSun
    ''' <summary>
    ''' As a String field, it defaults to Nothing rather than an empty string until it is set.
    ''' </summary>
    Public GroupCaption As String


    ''' <summary>
    ''' This field is not declared WithEvents, so Handles clauses cannot bind to it and its events
    ''' need AddHandler.
    ''' </summary>
    Private lMenuItem As DevExpress.Utils.Menu.DXMenuItem


End Class
End Namespace
