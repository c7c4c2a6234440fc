' Declares the controls and state of a detail edit form derived from _frmEditDetail: calc, date,
' spin, check, text, image-combo and lookup editors arranged by layout items inside one
' bLayoutControl, plus a tabbed group, a uPanelGridSplatkovyKalendar panel, two buttons and filler
' empty-space items. Every control field is Friend WithEvents, so Handles clauses in this partial
' class can attach to its events, and assigning a new instance to a field moves those handlers to
' it. Beside the controls the class keeps two tSaldoPol values, two CriteriaOperator filters (the
' reason DevExpress.Data.Filtering is imported) and the public iPolSaldo item DokladPol, which
' callers can set from outside.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditSaldoManual
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Designer container for non-visual components; disposing an IContainer disposes every
    ''' component added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Root layout host; the bLayoutControlItem fields are the cells that hold editors inside it,
    ''' and the empty-space items only pad the layout.
    ''' </summary>
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' BCalcEditPredpis, BCalcEditUhrada and the CM pair just below are calc editors holding
    ''' numeric amounts; the CM pair is spelled PredpisCM and UhradaCm, which VB treats as ordinary
    ''' distinct identifiers but which matters when searching text for them.
    ''' </summary>
    Friend WithEvents BCalcEditPredpis As Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
    Friend WithEvents BCalcEditUhrada As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPredpisCM As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUhradaCm As Fw.Win.bCalcEdit
    ''' <summary>
    ''' A layout item rather than an editor: hiding it removes the wrapped control together with its
    ''' caption, so a whole row is toggled here and not on the editor.
    ''' </summary>
    Friend WithEvents layUhradene As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents layUhradeneCM As Fw.Win.bLayoutControlItem
    Friend WithEvents layPredpisCM As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditCudziaMena As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditVarSymbol As Fw.Win.bTextEdit
    ''' <summary>
    ''' Declared as bCalcEdit despite the TextEdit prefix, so code using this field gets calc-edit
    ''' members, not text-edit ones.
    ''' </summary>
    Friend WithEvents BTextEditCisloDokladu As Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatSplat As Fw.Win.bDateEdit
    ''' <summary>
    ''' Both search lookups, Organizacia and Zakazka, are bSearchLookUpEditLinq and each is followed
    ''' by a DevExpress GridView field; a search lookup shows its rows through such a grid view.
    ''' </summary>
    Friend WithEvents BSearchLookUpEditOrganizacia As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' The only bLookUpEditXno here; the other plain lookups are bLookUpEditXpc, so code that
    ''' handles lookups generically must allow for both types.
    ''' </summary>
    Friend WithEvents BLookUpEditBankovyUcet As Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditMena As Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditPoslUhr As Fw.Win.bDateEdit
    Friend WithEvents layDatumUhrady As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Named as a lookup but typed bImageComboBoxEdit, the same type as
    ''' BImageComboBoxEditFormaUhrady.
    ''' </summary>
    Friend WithEvents BLookUpEditAgenda As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BSearchLookUpEditZakazka As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditUcetNorritec As Fw.Win.bLookUpEditXpc
    Friend WithEvents pBLookUpEditXpcHS As Fw.Win.bLookUpEditXpc
    Friend WithEvents layDatum As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents layCM As Fw.Win.bLayoutControlItem
    Friend WithEvents layMena As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcetNorritec As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents layCisloDokladu As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditStav As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditZodpovedny As Fw.Win.bLookUpEditXpc
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Check editor paired by name with LayoutControlItemNedavatDoPrikazu; rename or move the two
    ''' together.
    ''' </summary>
    Friend WithEvents BCheckEditNedavatDoPrikazu As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemNedavatDoPrikazu As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditDruhDokladu As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloOP As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlCisloOP As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPoslanePocstav As Fw.Win.bDateEdit
    Friend WithEvents BCalcEditPoslanePocstav As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditFormaUhrady As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPredpisBezDPH As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDobropis As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Tabbed group of the layout; the two bLayoutControlGroup fields declared right after it are
    ''' the other groups of this layout.
    ''' </summary>
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' The one control whose type is not qualified with Fw.Win or DevExpress; it resolves through
    ''' the imports or the project's own namespace.
    ''' </summary>
    Friend WithEvents UPanelGridSplKalendar As uPanelGridSplatkovyKalendar
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNulSplat As Fw.Win.bCalcEdit
    ''' <summary>
    ''' Spin editors such as BSpinEditPocSplat, BSpinEditDenSplatky and BSpinEditMesiacSplatky step
    ''' a numeric value; any minimum or maximum they enforce comes from their properties, not from
    ''' these declarations.
    ''' </summary>
    Friend WithEvents BSpinEditPocSplat As Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The only empty-space item of plain DevExpress type rather than Fw.Win.bEmptySpaceItem, so it
    ''' lacks whatever that derived type adds.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatNulSpla As Fw.Win.bDateEdit
    Friend WithEvents BSpinEditDenSplatky As Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' BSimpleButtonOdstranKalendar is named while BSimpleButton1 is not; the second button's role
    ''' is set only by whatever handles its Click.
    ''' </summary>
    Friend WithEvents BSimpleButtonOdstranKalendar As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSpinEditMesiacSplatky As Fw.Win.bSpinEdit
    ''' <summary>
    ''' This check edit, BLayoutControlItemRocnaSplatka and BEmptySpaceItemRocnaSplatka share a
    ''' suffix; keep the three in step when renaming or moving that row.
    ''' </summary>
    Friend WithEvents BCheckEditRocnaSplatka As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemRocnaSplatka As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMesiacSplatky As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItemRocnaSplatka As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcPohyb As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemPohyb As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' Check editor paired with LayoutControlItemNepocitatPenale, following the same naming pattern
    ''' as the NedavatDoPrikazu pair.
    ''' </summary>
    Friend WithEvents BCheckEditNepocitatPenale As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemNepocitatPenale As Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Detekovaný stav uhrady
    ''' </summary>
    Dim ManualUhrada As tSaldoPol
    ''' <summary>
    ''' Detekovaný stav predpisu
    ''' </summary>
    Dim ManualPredpis As tSaldoPol

    ''' <summary>
    ''' Rozpoznaný typ norritec, zľava vľavo má byt
    ''' </summary>
    Private criteriaUcet As CriteriaOperator
    ''' <summary>
    ''' Rozpoznaný typ norritec zľava vpravo má byt
    ''' </summary>
    Private criteriaUcetUhrada As CriteriaOperator
    ''' <summary>
    ''' Podkladová položka ktorá sa edituje
    ''' </summary>
    Public DokladPol As ObneDor.EcoSun.Data.iPolSaldo

End Class
