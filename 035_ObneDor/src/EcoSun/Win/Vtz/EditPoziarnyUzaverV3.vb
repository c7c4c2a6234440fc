' Declares the designer-held fields of a partial edit form that inherits EditZariadenieBase: text
' editors, lookup and grid-lookup editors, an image combo box, a picture preview, a
' technical-parameter control, several grid panels and one button. Each control sits in the form's
' layout through its own bLayoutControlItem, and those items are arranged by bLayoutControlGroup
' and bEmptySpaceItem entries. Every field is Friend WithEvents, so methods in the other part of
' the partial class can use Handles clauses, and reassigning a field moves those handlers to the
' new instance. The DesignerGenerated attribute marks this part as maintained by the Visual Studio
' designer, which rewrites it when the form is edited there.
Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPoziarnyUzaverV3
    Inherits EditZariadenieBase

    ''' <summary>
    ''' Designer container for non-visual components owned by the form; it stays Nothing until code
    ''' assigns it, so any disposal must check for that first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextUmiestnenie2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhZariadenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BGridLookUpEditXnoOrganizacia As ObneDor.Fw.Win.bGridLookUpEditXno
    ''' <summary>
    ''' A DevExpress GridView is the kind of view a grid lookup editor shows as its dropdown list;
    ''' the editor it belongs to is set where the controls are configured.
    ''' </summary>
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPrevadzka As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NahladHlavnehoObrazka1 As ObneDor.EcoSun.Win.Vtz.NahladHlavnehoObrazkaVTZV3
    Friend WithEvents LayoutControlItemObrazok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItemObrazok As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GroupHlavny As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemPrevadzka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUmiestnenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup9 As ObneDor.Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' This field and UPanelGridDefiniciaPrehliadok have the same panel type but are separate
    ''' instances, so each can be bound to its own data and handled independently.
    ''' </summary>
    Friend WithEvents UPanelGridPrehliadky1 As ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' A repository item holds editor settings that grid columns or cells share, rather than being
    ''' a standalone control on the form.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlGroup14 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPolozkyZariadenia1 As ObneDor.EcoSun.Win.Vtz.uPanelGridPolozkyZariadenia
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZoznamDokumetnacie1 As ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamDokumentacie
    Friend WithEvents LayoutControlGroup15 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridDefiniciaPrehliadok As ObneDor.EcoSun.Win.Vtz.uPanelGridPrehliadky
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPorucha As ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha
    Friend WithEvents LayoutControlGroup16 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem43 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem36 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupinaDruh As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem47 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem46 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Because the field is WithEvents, a method with a Handles clause for this button's Click runs
    ''' when the button is pressed.
    ''' </summary>
    Friend WithEvents BSimpleButtonDefiniciaPrehliadok As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem48 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDruhMerania As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem50 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem49 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem51 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoschodie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciPoschodie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKancelariaDO As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKancelariaZ As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lciKancelariaDO As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciKancelariaZ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditStavebnyPrvok As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents lciStavebnyPrvok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridNedostatky As ObneDor.EcoSun.Win.Vtz.uPanelGridZoznamNedostatkovV3
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' Hosted through LayoutControlItemTechParamPoziadnyUzaverV3; hiding that layout item hides
    ''' this control in the layout.
    ''' </summary>
    Friend WithEvents TechParamPoziadnyUzaverV31 As ObneDor.EcoSun.Win.Vtz.TechParamPoziarnyUzaverV3
    Friend WithEvents LayoutControlItemTechParamPoziadnyUzaverV3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemNedostatky As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
