' Declares the editors, buttons and layout items of a user-interface class derived from
' _parEcoSun, plus three private state flags. The DesignerGenerated attribute marks the class as
' maintained by the Windows Forms designer. A root layout control and its root group host layout
' items. Those items place text, spin, check, image-combo, lookup and button editors and simple
' buttons, with label and empty-space items arranged between them. Both Fw.Win wrapper types and
' plain DevExpress XtraLayout types are used, so the declared type has to be checked before a
' member specific to either one is relied on.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parShopTaxIS
    Inherits _parEcoSun

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Friend WithEvents, so code anywhere in the assembly can reach it. Any
    ''' handler bound with a Handles clause is re-attached automatically whenever the field is
    ''' assigned a new instance.
    ''' </summary>
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' A button edit is a text editor with embedded buttons, and its button clicks arrive as
    ''' separate events from ordinary text changes.
    ''' </summary>
    Friend WithEvents bButtonEditCesta As Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemCesta As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' XtraLayout label items show fixed text with no editor, and empty-space items only take up
    ''' room. Neither kind holds a value, so removing them changes the arrangement but no data.
    ''' </summary>
    Friend WithEvents SimpleLabelItemZakladne As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem17 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditHeslo As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDKP As Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemOnline As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemDKP As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemHeslo As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPripojenieUSB As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' Spin editors hold numeric values, so any range or increment limits on the port and timeout
    ''' fields come from their properties rather than from parsing text.
    ''' </summary>
    Friend WithEvents BSpinEditPortCOM As Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemPortCOM As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItemPortCOM As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemServisneFunkcie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonTest As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemTest As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSpinEditLCDPortCOM As Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemLCDPortCOM As Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditTimeOut As Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemTimeOut As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonOdoslatVsetky As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOdoslatVsetky As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonNastavenieTlaciarne As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemNastavTlaciaren As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' A check edit exposes a checked state that can be bound or read directly as a Boolean.
    ''' </summary>
    Friend WithEvents BCheckEditVypnutVarovanieInet As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemVypnutVarovanieInet As Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditRestPort As Fw.Win.bSpinEdit
    Friend WithEvents BTextEditRestServer As Fw.Win.bTextEdit
    ''' <summary>
    ''' An image combo box offers a fixed list of items, each with a value, a description and an
    ''' optional image, and its selection yields the stored value.
    ''' </summary>
    Friend WithEvents BImageComboBoxEditTyp As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTyp As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPripojenieRAS As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemRestServer As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemRestPort As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemPopisCOM As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemPopisDisplay As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonTextPaticka As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonTextHlavicka As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents btnZapnutRas As Fw.Win.bSimpleButton
    Friend WithEvents layZapnutRas As Fw.Win.bLayoutControlItem
    Friend WithEvents layKverkomOveritPrijatiePriUzatvarani As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditStandardLog As Fw.Win.bTextEdit
    Friend WithEvents layStandardLog As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemKverkomDocsLink As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem11 As Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' A lookup edit picks one row from a bound data source and returns the value of its key field.
    ''' </summary>
    Friend WithEvents BLookUpEditKverkomTypPlatby As Fw.Win.bLookUpEdit
    Friend WithEvents layKverkomTypPlatby As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemKverkomSkocitNaCastDokumentaciePodlaMojichNastaveni As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonZobrazHesloDkp As Fw.Win.bSimpleButton
    Friend WithEvents layDkpHesloZobrazBtn As Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' These flags default to False when an instance is created. Being Private, they can only be
    ''' changed by members of this class, including code in any of its partial parts.
    ''' </summary>
    Private formNacitany As Boolean
    Private jeRasInstalovanieEnabledRespJeRasNaLokale As Boolean
    Private _manualnaZmenaZapnutPlatbyQrKod As Boolean
End Class
