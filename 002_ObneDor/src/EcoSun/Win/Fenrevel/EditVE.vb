' Declares the fields of an editing form that derives from EditDokladExterny and implements
' iFiscalEcoSunForm, as one part of a partial class. Most fields are editors, buttons, grid views,
' tab pages and layout items that make up the form's surface. Three private fields at the end
' carry per-instance state. Because the class is partial, these declarations join every other part
' into a single type. That type shares one set of fields, so renaming or removing a control here
' affects every part that refers to it.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Office.Utils
Imports DevExpress.XtraLayout.Utils
Imports System.IO.Compression

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditVE
    Inherits EditDokladExterny
    Implements iFiscalEcoSunForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any method in the class attach to a control's events through a
    ''' Handles clause. Assigning a different instance to one of these fields detaches those
    ''' handlers from the old control and attaches them to the new one. Friend makes each control
    ''' reachable from the whole assembly, not only from this form.
    ''' </summary>
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutAdresaDorucenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlIPar68D As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditICO As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem21 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BarButtonItemPohladavky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplitterItemPolozky As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BSearchLookPrevadzka As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVS As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlMarza As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItemMarza As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloObj As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemCisloObj As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This item and the other EmptySpaceItem fields typed from DevExpress.XtraLayout are a
    ''' different type from the bEmptySpaceItem fields above. Code written against bEmptySpaceItem
    ''' cannot treat these the same way without a cast or a type check.
    ''' </summary>
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroupIntrastat As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcDopravaIntrastat As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcIntraRegion As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcIntraDodacie As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcIntraDruhObchodu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditClenskyStat As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditPocetBalikov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPocetBalikov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelSumaPoSplatnosti As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditXpcOrgJednotka As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents XpCollectionSun1 As ObneDor.Fw.Data.XPCollectionSun
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPriznak1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqOsoba As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinqPripad1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlOsoba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloPreKV As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloBalika As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemCisloBalika As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ButtonPripojitDLFA As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutPripojitDLFA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabPageDodacieListy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePaletySSCC As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' From here on, types are written by short name, such as bLayoutControlItem, bLookUpEdit and
    ''' bCheckEdit. These resolve through the Imports of ObneDor.Fw.Win, so they are the same types
    ''' as the fully qualified declarations above. Removing that Imports line would break these
    ''' declarations.
    ''' </summary>
    Friend WithEvents BLayoutControlItemNeevidovatDSN As bLayoutControlItem
    Friend WithEvents BLookUpEditKontroloval As bLookUpEdit
    Friend WithEvents BLookUpEditChystal As bLookUpEdit
    Friend WithEvents BLayoutControlItemChystal As bLayoutControlItem
    Friend WithEvents BLayoutControlItemKontroloval As bLayoutControlItem
    Friend WithEvents BCalcEditCasNarocnost As bCalcEdit
    Friend WithEvents BLayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BCheckEditGenerovatKorekcnePolozkyPreDPH As bCheckEdit
    Friend WithEvents layGenerovatKorekcnePolozkyPreDPH As bLayoutControlItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditDatumDodania As bDateEdit
    Friend WithEvents BLayoutControlItemDatumDodania As bLayoutControlItem
    Friend WithEvents BCheckEditNezobrazitSkener As bCheckEdit
    Friend WithEvents BLayoutControlItem15 As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditEFakturaPovinnostOdoslat As bImageComboBoxEdit
    Friend WithEvents layEFakturaPovinnostOdoslat As bLayoutControlItem
    Friend WithEvents BCheckEditNepocitatPenale As bCheckEdit
    Friend WithEvents LayoutControlItemNepocitatPenale As bLayoutControlItem

    ''' <summary>
    ''' Holds a value of type eTpoh for this form instance. Nothing assigns it here, so it starts at
    ''' the type's default value until other code sets it.
    ''' </summary>
    Private GenrTypPoh As eTpoh
    ''' <summary>
    ''' Dim at class level declares a private field, the same as Private. As a Boolean it starts as
    ''' False for every new form instance.
    ''' </summary>
    Dim DLold As Boolean

    ''' <summary>
    ''' Private per-instance flag that starts as False on each new form. It is never reset here, so
    ''' once set it stays set for the form's lifetime unless other code clears it.
    ''' </summary>
    Private _poleZakazkyUzamknutePreZobrazeniePoloziek As Boolean
End Class
End Namespace
