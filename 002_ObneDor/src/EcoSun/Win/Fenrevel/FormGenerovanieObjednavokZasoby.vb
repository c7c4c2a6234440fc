' Declares the controls and private state of a DevExpress-based form that derives from bXtraForm.
' A root layout control arranges the form: buttons, multi-select warehouse and supplier combos,
' option check boxes, a calc editor, a date editor, a lookup, a total field, a tab control and a
' grid panel. Each control is declared WithEvents, so handler methods can bind to its events with
' Handles clauses. The private fields hold flags, application and data objects, a unit of work,
' lists of tSklad and tOrganizacia, a collection of tGenerovanieObjednavokZasobyPolozka items and
' a Guid-keyed dictionary.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormGenerovanieObjednavokZasoby
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call (disposing True) and
        ' only when the designer created the container, so a finalizer-driven call never touches
        ' them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the base form always releases its own resources
        ' even when there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The layout items below each host one control inside this layout control, and each
    ''' EmptySpaceItem only pads the arrangement.
    ''' </summary>
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemGenerovat As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Both checked combo editors let the user tick several entries at once, rather than choosing a
    ''' single value.
    ''' </summary>
    Friend WithEvents BCheckedComboBoxEditSklad As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditDodavatel As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemDodavatel As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSklad As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The grid panel uses the specific uPanelGridGenerOBJV type, so members of that type are
    ''' reachable through this field without a cast.
    ''' </summary>
    Friend WithEvents UPanelGridZoznam As uPanelGridGenerOBJV
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditObjednavatAkMinimalne As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeuvazovatKontrahovane As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeuvazovatRezervacie As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonAktualizuj As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditSucetSkladov As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This calc editor and the check edit declared after it each sit in their own layout item.
    ''' </summary>
    Friend WithEvents BCalcEditObjednatPredanyZaPoslednychKolkoDni As Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditObjednatPredany As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemObjednatPredanyZaKolkoPoslednychDni As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditLenNaHlavnehoDodavatela As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumVystavenia As bDateEdit
    Friend WithEvents BLayoutControlItemDatum As bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As bXtraTabControl
    Friend WithEvents BXtraTabPageObrazky As bXtraTabPage
    Friend WithEvents layXtraTabs As bLayoutControlItem
    Friend WithEvents BLookUpEditZodpovedny As bLookUpEdit
    Friend WithEvents BLayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BCheckEditZobrazitVsetky As bCheckEdit
    Friend WithEvents BLayoutControlItem10 As bLayoutControlItem
    ''' <summary>
    ''' Unlike most controls here, this one is a plain DevExpress TextEdit, not a Fw.Win wrapper
    ''' type.
    ''' </summary>
    Friend WithEvents TextEditCelkovaSuma As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BLayoutControlItem11 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPodlaRezervacii As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPrednacitatKartyAKat As bCheckEdit
    Friend WithEvents BLayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem

    ''' <summary>
    ''' Like every Boolean field in the class, this one starts as False until code assigns it.
    ''' </summary>
    Private UzBolLoad As Boolean
    Private VypniRefresh As Boolean
    Private AWE As AplikaciaWinEcoSun
    Private ADE As AplikaciaDataEcosun
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Both lists stay Nothing until they are assigned, so any reader must run after they are
    ''' filled.
    ''' </summary>
    Private Dodavatelia As List(Of tOrganizacia)
    Private Sklady As List(Of tSklad)
    Private Zoznam As ObneDor.Fw.Data.XPCollectionSun(Of tGenerovanieObjednavokZasobyPolozka)
    ''' <summary>
    ''' A class-level Dim is Private by default, and this field is typed as the base uPanelGrid, not
    ''' as the grid panel's derived type.
    ''' </summary>
    Dim panel As ObneDor.Fw.Win.uPanelGrid

    Private jeZavretyCezTlacidloZrusit As Boolean
    Private jeLenNaHlavnehoDodavatela As Boolean

    ''' <summary>
    ''' Values are looked up by Guid key, and the dictionary is Nothing until it is created.
    ''' </summary>
    Private zasobyLorreRex As Dictionary(Of Guid, ObjednavkySumarnychKarietLorreRex.Zasoba)

End Class
End Namespace
