' Declares the controls and private state of an edit form that derives from _frmEditDetail. The
' controls are text, lookup, image-combo, calc and check editors, RTF panels and a top bar dock
' area, all arranged in one DevExpress layout control through groups, a tabbed group, a splitter,
' label items and empty-space items. Every control field is Friend WithEvents. Any Handles clause
' in the class therefore follows whichever instance the field currently holds, and any code in the
' same assembly can reach the control directly. The Dim fields at the end hold collections, a
' settings object, a flag and a TlacakObjekt reference, each starting at its type's default value.
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Shared

Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditTypDokladu
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Root layout host. In a DevExpress layout control each layout item places one control, while
    ''' groups, tabs, splitters, labels and empty-space items only shape the arrangement. Hiding or
    ''' moving an item therefore changes what is on screen but leaves the control field and its
    ''' value in place.
    ''' </summary>
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    ''' <summary>
    ''' A layout group nests items, and its visibility applies to everything inside it. Toggling a
    ''' whole group is coarser than toggling the single items it contains.
    ''' </summary>
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditKod As ObneDor.Fw.Win.bTextEdit
    ''' <summary>
    ''' A BarDockControl is the top docking area of an XtraBars bar manager. Bars docked there take
    ''' space above the layout control rather than inside it.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditTypPohybu As ObneDor.Fw.Win.bLookUpEdit
    ''' <summary>
    ''' Despite the LookUpEdit prefix, the declared type is bImageComboBoxEdit. Members, casts and
    ''' assignments used on this field must be those of the image-combo type, not those of the
    ''' lookup editors around it.
    ''' </summary>
    Friend WithEvents BLookUpEditDphVypocet As ObneDor.Fw.Win.bImageComboBoxEdit
    ''' <summary>
    ''' Lookup editors on this form come in several distinct declared types: bLookUpEdit,
    ''' bLookUpEditXpc, bLookUpEditSablona and bLookUpEditXno. Moving a field from one kind to
    ''' another also changes how code may assign and read it.
    ''' </summary>
    Friend WithEvents BLookUpEditUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditDruhUctDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditCisRad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditProtiTyp As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditCisRad2 As ObneDor.Fw.Win.bLookUpEditXpc
    ''' <summary>
    ''' Also typed as bImageComboBoxEdit, whatever its name suggests, so it is handled like the
    ''' other image-combo editors rather than like a grid lookup.
    ''' </summary>
    Friend WithEvents BEnumGridLookUpEditVydavatZaCenu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditICDPH As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BCalcEditSplatnost As ObneDor.Fw.Win.bCalcEdit
    ''' <summary>
    ''' Three RTFpanel fields are declared: this one, RtFpanelSpodny and RtFpanelText1. Each is a
    ''' separate control instance, so content placed in one is not seen in the others.
    ''' </summary>
    Friend WithEvents RtFpanelVrchny As ObneDor.Fw.Win.RTFpanel
    ''' <summary>
    ''' Tab pages of a TabbedControlGroup are themselves layout groups, and only the selected page's
    ''' items are on screen. Editors on the other pages still exist and keep their values while
    ''' hidden.
    ''' </summary>
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' Numbered item names carry no meaning of their own. The control an item hosts, set through
    ''' the item's Control property, is what tells these items apart.
    ''' </summary>
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemVlastneicdph As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RtFpanelSpodny As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' A splitter item lets the user drag the boundary between neighbouring layout items at run
    ''' time. The designer sizes are therefore only a starting point, and code should not rely on
    ''' fixed control widths.
    ''' </summary>
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BLookUpEditNulovu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditZakladnu As ObneDor.Fw.Win.bLookUpEditXpc
    ''' <summary>
    ''' Each check edit is an independent control, and nothing in these declarations links one box
    ''' to another. Any dependency between the options has to come from code that reacts to their
    ''' events.
    ''' </summary>
    Friend WithEvents BCheckEditLenNajcastejsie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDphVykazovat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDobropis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditDruhUctDokladuFA As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditNeuctovatSkl As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNeuctovatFA As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditERP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZjednoduseny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemTypPohybu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKodDokladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Empty-space items only pad the layout. Removing or resizing one shifts the neighbouring
    ''' items but touches no editor or data.
    ''' </summary>
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayCtrProtiTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZaklZniz1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutCiselnyRadDL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutCiselnyRadFa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutNeuctovatSkl As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutNeuctovatFa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutDruhDokladuSkl As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutDruhDokladuFa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutAnalUcetFa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutSplatnost As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' A SimpleLabelItem shows caption text inside the layout without hosting an editor. It has no
    ''' value to read or bind, which is why it needs no paired control field.
    ''' </summary>
    Friend WithEvents SimpleLabelSkladu As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelFaktury As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The bLabelControlCiara fields are ordinary controls rather than layout items. Like the
    ''' editors, each needs a hosting layout item to appear inside the layout control.
    ''' </summary>
    Friend WithEvents BLabelControlCiara1 As ObneDor.Fw.Win.bLabelControlCiara
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlCiara3 As ObneDor.Fw.Win.bLabelControlCiara
    Friend WithEvents BLabelControlCiara2 As ObneDor.Fw.Win.bLabelControlCiara
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZariadenie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditOrganizacia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZamestnanec As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemZamestnanec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZariadenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditProtiTypObjFa As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutProtiTypObjFa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditCP_OBJ As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditCP_FA As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutLayoutProtiTypCP_FA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutLayoutProtiTypCP_OBJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSablona1 As ObneDor.Fw.Win.bLookUpEditSablona
    Friend WithEvents LayoutControlItemMailDL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSablona2 As ObneDor.Fw.Win.bLookUpEditSablona
    ''' <summary>
    ''' This item is typed as the plain DevExpress LayoutControlItem, as are
    ''' BLayoutControlItemReportFA, LayCtrPokladna, BLayoutControlItem2 and
    ''' BLayoutControlItemOSSstat, while their neighbours use bLayoutControlItem. Members that exist
    ''' only on the framework type are not available through these fields without changing their
    ''' declarations.
    ''' </summary>
    Friend WithEvents LayoutControlItemMailFA As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' bEditReport is written without a namespace and is found through the Imports at the top of
    ''' the file. Adding another import that defines the same name would make this reference
    ''' ambiguous.
    ''' </summary>
    Friend WithEvents BEditReport1 As bEditReport
    Friend WithEvents BLayoutControlItemReportDL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEditReport2 As bEditReport
    Friend WithEvents BLayoutControlItemReportFA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxEditZaokruhlovanieCM As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditZaokruhlovanie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemZaokruhlovanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZaokruhlovanieCM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' Empty-space items are likewise split between the plain DevExpress EmptySpaceItem and the
    ''' framework's bEmptySpaceItem. Code that loops over layout items and tests for one of these
    ''' types will not match the other.
    ''' </summary>
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditFormaUhrady As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemFormaUhrady As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem5 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditXpcMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemMena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditZakladnu2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemZaklZniz2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPokladna As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayCtrPokladna As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The B prefix is not used consistently here: this field and LookUpEditDphSadzbaZnizena are
    ''' bLookUpEdit just like the prefixed lookups. The declared type, not the prefix, decides what
    ''' the field can do.
    ''' </summary>
    Friend WithEvents LookUpEditDphSadzbaZakladna As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LookUpEditDphSadzbaZnizena As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemZnizenaSadzba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZakladnaSadzba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNepozivat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem19 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem21 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditBezhotovostna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layBezhotovostnaPlatba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditProtiSklad As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditSklad As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents laySklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layProtiSklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditVlastnyBU As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents layVlastnyBU As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem22 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNeponukatDoPreddavkov As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNeponukatDoPreddavkov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPriUhradeGenerovatZavazok As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layPriUhradeGenerovatZavazok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZakazCezShop As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlZakazShop As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZakazGenerovatDLFA As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZakazGenerovatDL As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlZakazGenerovatDL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlZakazGenerovatDLFA As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeuplatnitSpotrebnuDan As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutNeuplatnitSpotrebnuDan As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSaldoInaPohladavkaZavazok As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lciInaPohladavkaZavazok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPrenosPoznOrg As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNemenitVydajPodlaKomponentara As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNemenitVydajPodlaKomponentara As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Same bLookUpEdit type as the prefixed lookup fields, though its name lacks the B; its paired
    ''' layout item is the plain DevExpress type.
    ''' </summary>
    Friend WithEvents LookUpEditOSSstat As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemOSSstat As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditNeuplatnovatRezimDphKomodita As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNeuplatnovatRezimDphKomodita As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNovyVyraditZoSkladu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVirtualnyDoklad As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemVirtualnyDoklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPovinneHS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMailovaAdresa As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMenoPreMail As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemMenoPreMail As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMailovaAdresa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemOdosielatel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcSchvalovanie As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents laySchvalovanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNepovolitDL As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNepovolitDL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyraditzMajetku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZaraditDoMajetku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZaraditDoMajetku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layVyraditzMajetku As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Four separate image-combo editors are declared for rounding-related choices: this one,
    ''' BImageComboBoxEditZaokruhlovanieDokladCM, BImageComboBoxEditZaokruhlovanie and
    ''' BImageComboBoxEditZaokruhlovanieCM. Each holds its own selected value, so setting one leaves
    ''' the others unchanged.
    ''' </summary>
    Friend WithEvents BImageComboBoxEditZaokruhlovanieDoklad As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layZaokruhlovanieDoklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditZaokruhlovanieDokladCM As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layZaokruhlovanieDokladCM As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem26 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblZaokruhlenieDokladu As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents lblZaokruhlenieDokladuCM As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditEshop As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemEshop As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Together with BCalcEditPercentoSkonta and BCalcEditSplatnost, these are the only bCalcEdit
    ''' fields on the form. All other value editors are text, lookup, image-combo or check editors.
    ''' </summary>
    Friend WithEvents BCalcEditPriUhradeXDni As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPercentoSkonta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItemPercentoSkonta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPriUhradeXDni As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents RtFpanelText1 As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents BLayoutControlGroupText1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNovyTrvalaObjednavka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTrvalaObjednavka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeulozitDokladBezNapojeniaNaObjednavku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNeulozitDokladBezNapojeniaNaObjednavku As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPoVybaveniObjMoznostZmenitOrg As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layPoVybaveniObjMoznostZmenitOrg As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNapocitatDoBilancie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNapocitatDoBilancie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditSkontoDatum As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemSkontoDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' The only field of type bLookUpEditXno, a lookup kind distinct from the bLookUpEdit and
    ''' bLookUpEditXpc fields elsewhere on the form.
    ''' </summary>
    Friend WithEvents BLookUpEditXnoVlastnaAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents layVlastnaAdresa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNeuctovatUhradyFa As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layNeuctovatUhradyFa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditBlockySkenovanie As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemBlockySkenovanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditCPvlastna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemCPvlastna As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEdit25ods6 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem25ods6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUplPrenosDP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSpecialnyUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents laySpecialnyUcet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemSpecialneUctoUdaje As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditSpecDruhUctDokl As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents laySpecialnyDruhUctDokl As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcDokladPreFV As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemDokladPreFV As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPriUkladaniDokladuNerobitPrepocetSkladu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layPriUkladaniDokladuNerobitPrepocetSkladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemMedziNapojNaObjAPrepocetSkladu As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditObjNerobitRezervaciu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layObjNerobitRezervaciu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZaokruhlitBlocekPodlaFenrevel As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layZaokruhlitBlocekPodlaFenrevel As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Class-level fields declared with Dim are Private and not WithEvents. They are reachable only
    ''' within this class's partial parts and cannot be the target of a Handles clause.
    ''' </summary>
    Dim ColCiselnyRad As XpViewSun
    Dim ColSchvalovanie As XpViewSun
    ''' <summary>
    ''' Three separately declared collections share the same element type. Because they are distinct
    ''' fields, each can reference its own collection object, and replacing one leaves the other two
    ''' as they were.
    ''' </summary>
    Dim ColProtiTyp As XPCollectionSun(Of tDokladTyp)
    Dim ColProtiTyp2 As XPCollectionSun(Of tDokladTyp)
    Dim ColProtiTyp3 As XPCollectionSun(Of tDokladTyp)
    Dim NastaveniaOasis As tNastaveniaOasisGlobal
    ''' <summary>
    ''' In a Dim that lists several names before one As clause, every name gets that type. All five
    ''' fields are therefore the non-generic XPCollectionSun, unlike the XPCollectionSun(Of
    ''' tDokladTyp) fields above.
    ''' </summary>
    Dim DataSourcePreNulovu, DataSourcePreZakladnuZnizenu, DataSourcePreZakladnuZnizenu2, DataSourcePreAgendu, DataSourcePrePokladnu As XPCollectionSun
    ''' <summary>
    ''' A Boolean field starts as False, so any test of it reads False until something in the class
    ''' assigns it.
    ''' </summary>
    Dim lNeboloBindovanie As Boolean
    ''' <summary>
    ''' Private and not WithEvents like the other Dim fields, so it cannot appear in a Handles
    ''' clause. It stays at its type's default value until assigned.
    ''' </summary>
    Dim _oTlacakObjektFenrevel As TlacakObjekt

End Class
End Namespace
