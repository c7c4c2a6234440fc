' Declares the controls of a detail editing form derived from the framework's _frmEditDetail base.
' These include check boxes, text and date editors, lookup and grid lookup editors, tab pages, a
' button, and the layout items and empty space items that arrange them. The DesignerGenerated
' attribute marks the class for the Windows Forms designer. A private region adds form state: a
' collection, an organization record and two filter criteria.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets code in this class attach handlers through Handles clauses, and
    ''' assigning a new control to such a field moves those handlers to it. Friend scope also
    ''' exposes each control to other code in the same assembly.
    ''' </summary>
    Friend WithEvents BCheckEditSledovatUdrzbu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoNadZariad As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemNadZariad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePlanServisu As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BSimpleButtonGenerujPS As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BGridLookUpEditXnoPartner As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPartner As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditKategoria2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemKat2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPageMaterial As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditServis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' EmptySpaceItem6, layTechnikCmms and LayoutControlItem20 use the DevExpress layout types
    ''' directly rather than the framework's b-prefixed wrapper types used by the other layout
    ''' fields.
    ''' </summary>
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcTechnikCmms As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layTechnikCmms As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditVolnyText1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciVolnyText1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTypVerzia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVykon As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditObjem As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciObjem As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciVykon As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciTypVerzia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum2 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BXtraTabPagePocitadla As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BCheckEditXeroxImport As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layXeroxImport As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMotor As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPneumatiky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHmotnost As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem

#Region "Premenne"
    ''' <summary>
    ''' These private fields hold form state rather than controls, and they are not declared
    ''' WithEvents, so no Handles clause can bind to their events.
    ''' </summary>
    Private podKategoriaXPCollectionSun As XPCollectionSun
    Private ParentKontakt As tOrganizacia
    ''' <summary>
    ''' Filtering.CriteriaOperator resolves through the imported DevExpress.Data namespace, so both
    ''' fields hold DevExpress filter criteria objects.
    ''' </summary>
    Private criteriaZopdovedni As Filtering.CriteriaOperator
    Private criteriaZopdovedniCmms As Filtering.CriteriaOperator
#End Region

End Class
