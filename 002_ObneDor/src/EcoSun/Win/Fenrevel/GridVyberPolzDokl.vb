' Implements a picker form for choosing document items: a top grid lists documents of the kind
' chosen by the grid type passed in, filtered by the given criteria, and a child grid on the items
' tab shows the items of the focused document. The constructor stores the inputs and sets the item
' panel's postfix. Load builds the data source and links the item panel to the document panel. Two
' selection handlers keep both grids' check boxes in step, with a shared flag stopping each from
' re-triggering the other.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Namespace EcoSun.Win.Fenrevel
Public Class GridVyberPolzDokl
    Inherits bXtraForm

    Public FaSkl As eFaSkl
    Public CriteriaFaDl As DevExpress.Data.Filtering.CriteriaOperator

    ''' <summary>
    ''' Grid type given by the caller; it picks the item postfix in the constructor and the document
    ''' class, edit form and items collection in Load.
    ''' </summary>
    Private typ As Type

    Dim uow As UnitOfWorkEcoSun

    Dim Criteria As DevExpress.Data.Filtering.CriteriaOperator

    Dim textNadpisu As String

    Private lEditacnyStyl As EditMod

    Private lDoklad As tDoklad

    Private WithEvents UPanelGridPol As uPanelGridPol

    ''' <summary>
    ''' Re-entry guard shared by both selection handlers; while True, a selection change caused by
    ''' the other handler is ignored, so the two grids do not trigger each other in a loop.
    ''' </summary>
    Dim NerobSelectZmenu As Boolean = False

    Public Sub New(ltyp As Type, lZdrojUOW As UnitOfWorkSun,
                   lAplikaciaWin As AplikaciaWin,
                   lCriteria As DevExpress.Data.Filtering.CriteriaOperator, ltextNadpisu As String,
                   editacnyStyl As EditMod, doklad As tDoklad)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

        UPanelGridVE.NerobSelectedRow = True

        ' The form name is the grid type's name with "_F7" added, e.g. GridVE gives "GridVE_F7".
        MyBase.Name = ltyp.Name & "_F7"

        Me.typ = ltyp

        lEditacnyStyl = editacnyStyl

        Me.lDoklad = doklad

        ' The form opens in viewing mode.
        RezimFormu = eFormRezim.Prezeranie
        Me.Criteria = lCriteria

        Me.uow = lZdrojUOW
        Me.textNadpisu = ltextNadpisu.Trim()


        ' UPanelGridPol is created by the PageInit handler for tabPolozky, and it is used right
        ' after this call, so no use of the panel may come before the page is initialized.
        bXtraTabControlTabs.PageInitialize(tabPolozky)

        Me.Text = "Výber položiek z dokladov"

        UPanelGridPol.SchovajToolbar(False)

        ' A type outside these cases leaves DC_Postfix unset.
        Select Case typ
            Case GetType(GridVE)
                UPanelGridPol.DC_Postfix = "VE"
            Case GetType(GridPE)
                UPanelGridPol.DC_Postfix = "PE"
            Case GetType(GridVI)
                UPanelGridPol.DC_Postfix = "VI"
            Case GetType(GridPI)
                UPanelGridPol.DC_Postfix = "PI"
            Case GetType(GridInventurneDoklady)
                UPanelGridPol.DC_Postfix = "INVD"
            Case GetType(GridODPFV)
                UPanelGridPol.DC_Postfix = "ODPFV"
            Case GetType(GridOVPFD)
                UPanelGridPol.DC_Postfix = "OVPFD"
            Case GetType(GridCD)
                UPanelGridPol.DC_Postfix = "CD"
            Case GetType(GridCP)
                UPanelGridPol.DC_Postfix = "CP"
        End Select

    End Sub

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In the designer no data is loaded.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return

        UPanelGridVE.BarButtonItemVyber1.Caption = "Vybrať označené"

        UPanelGridVE.VyberPreImportDokl = True

        ' The data source reads through a new unit of work built from AplikaciaData, not through
        ' the one passed to the constructor.
        Dim unitOfWork As New UnitOfWorkEcoSun(AplikaciaData)

        Dim xpServerCollectionSource0 As XPServerCollectionSourceSun = Nothing

        UPanelGridPol.ZakazEdit = True

        ' Each case pairs the grid type with its document class and edit form, e.g. GridPI gives
        ' tDokladPI shown with EditPI. If no case matches, the document panel is not initialized
        ' and the item panel is later attached to an uninitialized parent.
        Select Case typ
            Case GetType(GridVE)
                xpServerCollectionSource0 = New XPServerCollectionSourceSun(unitOfWork, GetType(tDokladVE), Criteria, False)
                UPanelGridVE.InitAsParent(xpServerCollectionSource0, GetType(EditVE), AplikaciaWin, False, False)
            Case GetType(GridPE)
                xpServerCollectionSource0 = New XPServerCollectionSourceSun(unitOfWork, GetType(tDokladPE), Criteria, False)
                UPanelGridVE.InitAsParent(xpServerCollectionSource0, GetType(EditPE), AplikaciaWin, False, False)

            Case GetType(GridVI)
                xpServerCollectionSource0 = New XPServerCollectionSourceSun(unitOfWork, GetType(tDokladVI), Criteria, False)
                UPanelGridVE.InitAsParent(xpServerCollectionSource0, GetType(EditVI), AplikaciaWin, False, False)
            Case GetType(GridPI)
                xpServerCollectionSource0 = New XPServerCollectionSourceSun(unitOfWork, GetType(tDokladPI), Criteria, False)
                UPanelGridVE.InitAsParent(xpServerCollectionSource0, GetType(EditPI), AplikaciaWin, False, False)
            Case GetType(GridInventurneDoklady)
                xpServerCollectionSource0 = New XPServerCollectionSourceSun(unitOfWork, GetType(tDokladInventura), Criteria, False)
                UPanelGridVE.InitAsParent(xpServerCollectionSource0, GetType(EditInventura), AplikaciaWin, False, False)
            Case GetType(GridODPFV)
                xpServerCollectionSource0 = New XPServerCollectionSourceSun(unitOfWork, GetType(tDokladODPFV), Criteria, False)
                UPanelGridVE.InitAsParent(xpServerCollectionSource0, GetType(EditODPFV), AplikaciaWin, False, False)
            Case GetType(GridOVPFD)
                xpServerCollectionSource0 = New XPServerCollectionSourceSun(unitOfWork, GetType(tDokladOVPFD), Criteria, False)
                UPanelGridVE.InitAsParent(xpServerCollectionSource0, GetType(EditOVPFD), AplikaciaWin, False, False)
            Case GetType(GridCD)
                xpServerCollectionSource0 = New XPServerCollectionSourceSun(unitOfWork, GetType(tDokladCD), Criteria, False)
                UPanelGridVE.InitAsParent(xpServerCollectionSource0, GetType(EditCD), AplikaciaWin, False, False)
            Case GetType(GridCP)
                xpServerCollectionSource0 = New XPServerCollectionSourceSun(unitOfWork, GetType(tDokladCP), Criteria, False)
                UPanelGridVE.InitAsParent(xpServerCollectionSource0, GetType(EditCP), AplikaciaWin, False, False)
        End Select

        UPanelGridVE.NerobSelectedRow = True

        UPanelGridPol.NerobSelectedRow = True

        ' vyber viac riadkov v skupine 
        UPanelGridVE.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
        ' Rows are chosen by check box and a click outside the check box column keeps the
        ' selection, so several documents can be marked one by one.
        UPanelGridVE.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        UPanelGridVE.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGridVE.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30

        UPanelGridPol.VyberPreImport = True

        'docasne vypnuje editovanie policka Vyber v paneli Polozky
        UPanelGridPol.ZakazEdit = True

        ' Inventory documents keep their items in the "PolozkyInv" collection with their own edit
        ' form; all other kinds use "Polozky".
        If typ IsNot GetType(GridInventurneDoklady) Then
            UPanelGridPol.InitAsChildPanel(UPanelGridVE, "Polozky", GetType(EditPol), AplikaciaWin, False, False)
        Else
            UPanelGridPol.InitAsChildPanel(UPanelGridVE, "PolozkyInv", GetType(EditPolInv), AplikaciaWin, False, False)
        End If

        ' vyber viac riadkov v skupine 
        UPanelGridPol.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        UPanelGridPol.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGridPol.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30

        ' ak sa ma riadkovo-editovat, tak toto!
        UPanelGridPol.NerobSelectedRow = True

        UPanelGridVE.GridView.FocusedColumn = UPanelGridVE.GridView.GetVisibleColumn(0)
        UPanelGridVE.GridControl.Select()

    End Sub

    ''' <summary>
    ''' Marking or unmarking the focused document copies that state into VyberTemp of every one of
    ''' its items, e.g. checking a document with 3 items sets all 3 to True, and then redraws the
    ''' item grid from the parent.
    ''' </summary>
    Private Sub UPanelGridVE_Selectovanie(oznacil As Boolean) Handles UPanelGridVE.SelektovanieGrid

        If NerobSelectZmenu = True Then Exit Sub
        NerobSelectZmenu = True

        With UPanelGridVE
            Dim Vep As tDoklad = .FocusedObject

            ' A null focus or a document without items changes nothing, but the item grid is still
            ' refreshed.
            If Vep IsNot Nothing AndAlso Vep.PolozkyBase.Count > 0 Then
                For Each Pol As tPol In Vep.PolozkyBase
                    Pol.VyberTemp = oznacil
                Next
            End If
        End With

        UPanelGridPol.uGridkontrol_RefreshDataFromParent()

        NerobSelectZmenu = False
    End Sub

    ''' <summary>
    ''' The item grid reports how many items are checked: any number above zero checks the focused
    ''' document row and zero unchecks it, so a document stays marked while at least one of its
    ''' items is.
    ''' </summary>
    Private Sub UPanelGridPol_Selectovanie(maOznaceneKolko As Integer) Handles UPanelGridPol.Selectovanie

        If NerobSelectZmenu = True Then Exit Sub
        NerobSelectZmenu = True

        If maOznaceneKolko > 0 Then
            UPanelGridVE.GridView.SelectRow(UPanelGridVE.GridView.FocusedRowHandle)
        Else
            UPanelGridVE.GridView.UnselectRow(UPanelGridVE.GridView.FocusedRowHandle)
        End If

        NerobSelectZmenu = False
    End Sub


    ''' <summary>
    ''' Builds the item panel lazily the first time the items tab is initialized; the null check
    ''' keeps a repeated init from adding a second panel.
    ''' </summary>
    Private Sub bXtraTabControl1_PageInit(page As bXtraTabPage) Handles bXtraTabControlTabs.PageInit
        If page Is tabPolozky Then
            If UPanelGridPol Is Nothing Then

                UPanelGridPol = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPol
                page.AddPanel(UPanelGridPol, LayNew)
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the form is shown, row handle 0 is unchecked so the picker starts with no document
    ''' marked.
    ''' </summary>
    Private Sub GridVyberPolzDokl_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        UPanelGridVE.GridView.UnselectRow(0)
    End Sub
End Class
End Namespace
