' Declares the controls of a designer-generated edit form built on the framework's _frmEditDetail
' base, plus two public fields that code outside the form can read or replace. Every control field
' is Friend WithEvents, so a Handles clause in this class can attach to the control's events, and
' the attachment moves to the new object whenever the field is reassigned. The layout items,
' groups and empty-space items place the editors inside a DevExpress layout. None of these
' declarations creates an object, so every field stays Nothing until something assigns it.
Imports DevExpress.Data
Imports Newtonsoft.Json.Linq
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditSluzobnaCesta
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Text editors; any code that reads their values must run after the fields are assigned, or it
    ''' meets Nothing.
    ''' </summary>
    Friend WithEvents BTextEditStravneTuzemske As Fw.Win.bTextEdit
    Friend WithEvents BTextEditStravneSkVypocitane As Fw.Win.bTextEdit
    ''' <summary>
    ''' Layout items, groups and empty spaces only position and caption the editors; removing one
    ''' removes that editor's slot in the layout, not the editor field.
    ''' </summary>
    Friend WithEvents LayoutControlItem34 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZnizenieCiastka As Fw.Win.bTextEdit
    Friend WithEvents BTextEditZnizenieDovod As Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem38 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem39 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNakladySCSpolu As Fw.Win.bTextEdit
    Friend WithEvents BTextEditVyplatenaZaloha As Fw.Win.bTextEdit
    Friend WithEvents BTextEditVedlajsieSpolu As Fw.Win.bTextEdit
    Friend WithEvents BTextEdit1 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup10 As Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' This field is typed uPanelGridVyuctovanie, so only that type's members are reachable through
    ''' it, whatever the field name suggests.
    ''' </summary>
    Friend WithEvents UPanelGridVypocetCesty As uPanelGridVyuctovanie
    Friend WithEvents LayoutControlGroupCelkove As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem35 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem37 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem36 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem40 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem41 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem42 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupVyuctovanie As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem44 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem43 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Lookup editors of the framework's bLookUpEditXno type.
    ''' </summary>
    Friend WithEvents BLookUpEditXnoZamestnanec As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoTypSC As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVozidlo As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoSposobDopravy As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoNastupSC As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUcelSC As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoUkoncenieSC As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem47 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The only field typed directly from DevExpress.XtraLayout rather than a Fw.Win wrapper, so
    ''' framework behaviour added by the wrappers does not apply to it.
    ''' </summary>
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' Button editors of the framework's bButtonEditGooglePlaces type.
    ''' </summary>
    Friend WithEvents BButtonEditUkoncenieSC As Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BButtonEditCielSC As Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BButtonEditNastupSC As Fw.Win.bButtonEditGooglePlaces
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' Panel grid field of type uPanelGridTrasa.
    ''' </summary>
    Friend WithEvents UPanelGridTrasa1 As uPanelGridTrasa
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' A plain Public field rather than WithEvents, so no Handles clause can bind to its events,
    ''' and any caller holding the form can overwrite it.
    ''' </summary>
    Public Odloz As OdkladaciObjektEditEscSC

    ''' <summary>
    ''' Defaults to Nothing, not an empty string, until assigned.
    ''' </summary>
    Public SuborOdlozVtz As String

End Class
End Namespace
