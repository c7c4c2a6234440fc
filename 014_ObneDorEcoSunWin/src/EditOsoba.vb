' Declares the field set of an edit form that inherits ObneDor.Fw.Win._frmEditDetail: layout items
' and groups, the editors they hold, two grid panels, an XPCollectionSun and five helper objects.
' These lines contain no methods and assign nothing, so every field stays Nothing until code in
' another part of the partial class creates it. Controls are declared Friend WithEvents so their
' events can be handled with Handles clauses. The remaining state is Private without WithEvents,
' so no Handles clause can attach to it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Extensions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditOsoba
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed as IContainer so components can be added to it once it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each bLayoutControlItem positions one editor inside the form's layout, and each
    ''' bLayoutControlGroup groups such items; the numbered names carry no ordering.
    ''' </summary>
    Friend WithEvents LayoutControlItemMail As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup10 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GroupAdresy As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' These text edits have their own layout items, declared next, so the layout can show or hide
    ''' each one on its own.
    ''' </summary>
    Friend WithEvents BTextEditPriezzSlo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMenozSlo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemMenoZaSlobodna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPriezZaSlobodna As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The lookup fields use three editor types, bLookUpEditXno, bLookUpEditXpc and plain
    ''' bLookUpEdit, so a replacement editor must keep the same type to stay compatible with the
    ''' framework.
    ''' </summary>
    Friend WithEvents BLookUpEditXnoMiestoPodnikania As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoPrechPobyt As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcStatObcianstvo As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcProfesia As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcLoginUzivatel As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditOsobaJeSkolena As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This panel's type is written without a namespace and resolves through the imports or the
    ''' project namespace, unlike UPanelGridPracZarad, which uses the framework's general
    ''' uPanelGrid.
    ''' </summary>
    Friend WithEvents UPanelOsvedcenieOsoba As uPanelGridOsvedcenieOsoba
    Friend WithEvents LayControlOsvedceniaOsoba As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem34 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPracZarad As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroupPracovnezaradenia As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditHS As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem36 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' BDateEditDatumNastupu and BDateEditDatumNastup are separate fields whose names differ by one
    ''' letter, so handlers must name the intended one exactly.
    ''' </summary>
    Friend WithEvents BDateEditDatumNastupu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem37 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumNastup As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayDatumNastup As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumVystup As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayDatumVystup As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' A bCalcEdit holds a numeric value rather than free text.
    ''' </summary>
    Friend WithEvents BCalcEditOSC As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayOsobneCisloOSC As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem38 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPlatnostIK As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemPlatnostIK As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Not WithEvents, so its events can only be subscribed with AddHandler.
    ''' </summary>
    Private AdresaXPCollectionSun As XPCollectionSun

    ''' <summary>
    ''' These helper objects are private fields, not controls; each stays Nothing until some code
    ''' assigns it.
    ''' </summary>
    Private lPomocnyObjektOrganizacia As tOrganizacia
    Private lPomocnyObjektPrevadzka As tPrevadzka
    Private lPomocnyObjektOO As tWfsOsobaOrganizacia
    Private lPomocnyObjektPraca As tPraca
    Private lPomocnyObjektSkolenie As tSkolenie
End Class
