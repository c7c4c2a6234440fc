' Declares the controls of a partial edit form that inherits _frmEditDetail, and holds no logic of
' its own. Each editor field (check, image combo, lookup, calc, date, text or multi-line button
' edit) mostly sits beside a layout control item that places it in the form's layout, while empty
' space and label items only pad that layout. Because the fields are WithEvents, any Handles
' clause in another part of this partial class stays bound to whichever control instance the field
' currently holds.
Imports ObneDor.Fw.Model
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win.dsAdresaTableAdapters
Imports ObneDor.EcoSun.Data.Esw
Imports DevExpress.Xpo
Imports ObneDor.Xapi.SDK

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents BLayoutControlItemParagraf68d As bLayoutControlItem
    ''' <summary>
    ''' A WithEvents field rewires its Handles-bound handlers when it is reassigned, so replacing a
    ''' control at run time keeps its handlers attached.
    ''' </summary>
    Friend WithEvents BCheckEditNeposielatUpomienky As bCheckEdit
    Friend WithEvents EmptySpaceItem41 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemNeposielatUpomienky As bLayoutControlItem
    Friend WithEvents EmptySpaceItem42 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPripocitajNevybaveneObj As bCheckEdit
    Friend WithEvents BLayoutControlItemPripocitajNevybaveneObj As bLayoutControlItem
    Friend WithEvents BCheckEditAktualizujDodod As bCheckEdit
    Friend WithEvents BLayoutControlItemAktualizujDodod As bLayoutControlItem
    Friend WithEvents BCheckEditPosielatFakturyElektronicky As bCheckEdit
    Friend WithEvents BLayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditKreditNevysporiadaneUhrady As bImageComboBoxEdit
    Friend WithEvents LayoutControlItemKreditNevysporiadaneZalohy As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Both lookup editors use the bLookUpEditXpc type rather than a plain lookup edit.
    ''' </summary>
    Friend WithEvents BLookUpEditXpcStavNorritec As bLookUpEditXpc
    Friend WithEvents BLayoutControlItemStavNorritec As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcSchvalovanieFD As bLookUpEditXpc
    Friend WithEvents laySchvalovanieFD As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditFormaUhrady As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemFormaUhrady As bLayoutControlItem
    ''' <summary>
    ''' These tab pages are bXtraTabPage instances from ObneDor.Fw.Win, the same type as the later
    ''' tab pages declared by their short name.
    ''' </summary>
    Friend WithEvents tabZmluvy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabNavrhyZmluv As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePolOPF As bXtraTabPage
    Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    ''' <summary>
    ''' These two calc editors are paired with layout items 13 and 14, and the skonto date image
    ''' combo with item 15.
    ''' </summary>
    Friend WithEvents BCalcEditPriUhradeXDni As bCalcEdit
    Friend WithEvents BCalcEditPercentoSkonta As bCalcEdit
    Friend WithEvents BLayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BImageComboBoxEditSkontoDatum As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem15 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    ''' <summary>
    ''' The identifier contains the non-ASCII letter ť, which Visual Basic accepts, so every
    ''' reference must spell it with that exact character.
    ''' </summary>
    Friend WithEvents BCheckEditNevybaviťObjPfa As bCheckEdit
    Friend WithEvents BLayoutControlItem16 As bLayoutControlItem
    Friend WithEvents BCheckEditVystavitFaLenAkPFA As bCheckEdit
    Friend WithEvents BLayoutControlItem17 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem28 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BButtonEditMultiLineUpozornenieOpf As bButtonEditMultiLine
    Friend WithEvents layUpozornenieOpf As bLayoutControlItem
    Friend WithEvents tabVernostneKarty As bXtraTabPage
    Friend WithEvents BTextEditUMR As bTextEdit
    Friend WithEvents BLayoutControlItem18 As bLayoutControlItem
    Friend WithEvents BDateEditDatumMandatu As bDateEdit
    Friend WithEvents BLayoutControlItem19 As bLayoutControlItem
    Friend WithEvents BCheckEditNekontrolovatICO As bCheckEdit
    Friend WithEvents BLayoutControlItemNekontrolovatICO As bLayoutControlItem
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLabel2 As bLabel
    ''' <summary>
    ''' Despite the ComboBoxEdit in their names, these three fields are declared as
    ''' bImageComboBoxEdit, so any code that touches them must treat them as image combo boxes.
    ''' </summary>
    Friend WithEvents BComboBoxEditIsDocKatalogoveCislo As bImageComboBoxEdit
    Friend WithEvents BComboBoxEditIsDocCisloKarty As bImageComboBoxEdit
    Friend WithEvents BComboBoxEditIsDocHladanie As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem21 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem22 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem23 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem24 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BCheckEditGenerovatPenale As bCheckEdit
    Friend WithEvents BLayoutControlItemGenerovatPenale As bLayoutControlItem
    ''' <summary>
    ''' The five text editors are numbered 1 to 5, and each one pairs with the layout item that
    ''' carries the same number.
    ''' </summary>
    Friend WithEvents BTextEditText1 As bTextEdit
    Friend WithEvents BLayoutControlItemText1 As bLayoutControlItem
    Friend WithEvents BTextEditText2 As bTextEdit
    Friend WithEvents BLayoutControlItemText2 As bLayoutControlItem
    Friend WithEvents BTextEditText3 As bTextEdit
    Friend WithEvents BLayoutControlItemText3 As bLayoutControlItem
    Friend WithEvents BTextEditText4 As bTextEdit
    Friend WithEvents BLayoutControlItemText4 As bLayoutControlItem
    Friend WithEvents BTextEditText5 As bTextEdit
    Friend WithEvents BLayoutControlItemText5 As bLayoutControlItem

    ''' <summary>
    ''' The stopwatch is never assigned here, so it stays Nothing until some code creates it, and
    ''' calling Start or reading Elapsed before that throws a NullReferenceException.
    ''' </summary>
    Private sw As System.Diagnostics.Stopwatch

End Class
