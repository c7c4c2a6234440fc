' Lets the user pick received (OD_PFV) or issued (OV_PFD) order documents, and their items, for
' import into the document passed to the constructor. The constructor sets the form name, caption
' and panel postfixes by type. Load then binds a header grid to a server-side collection filtered
' by the given criteria and attaches an item grid to it as a child panel, both with checkbox row
' selection. Two Selectovanie handlers keep the grids in step: ticking a header marks all its
' items, and ticking items ticks the header, while NerobSelectZmenu stops each handler from
' re-triggering the other.
Option Compare Text

Imports System.Runtime.CompilerServices
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridVyberObjadnavok
    Inherits Fw.Win.bXtraForm
    ''' <summary>
    ''' Set by the constructor for both handled types and passed to the header panel in Load.
    ''' </summary>
    Public FaSkl As eFaSkl
    Public CriteriaFaDl As DevExpress.Data.Filtering.CriteriaOperator
    Dim typ As eTpoh
    Dim uow As UnitOfWorkEcoSun
    Dim Criteria As DevExpress.Data.Filtering.CriteriaOperator
    Dim textNadpisu As String
    Dim lEditacnyStyl As Fw.Win.EditMod
    ''' <summary>
    ''' Target document of the import: its type decides whether several organizations may be chosen,
    ''' and its existing items disable BarEditItemVsetkyObj.
    ''' </summary>
    Dim lDokladObjednavky As tDoklad

    ''' <summary>
    ''' Only OD_PFV and OV_PFD are handled, so any other type leaves the name, FaSkl, caption and
    ''' postfixes at their defaults. ltextNadpisu must not be Nothing, because it is trimmed
    ''' unconditionally.
    ''' </summary>
    Public Sub New(ltyp As eTpoh, lZdrojUOW As UnitOfWorkSun, lAplikaciaWin As AplikaciaWin, lCriteria As DevExpress.Data.Filtering.CriteriaOperator, ltextNadpisu As String, editacnyStyl As Fw.Win.EditMod, doklad As tDoklad)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        UPanelGridVE.UplatnenieVyberStavODPFV = False
        UPanelGridVE.NerobSelectedRow = True
        typ = ltyp
        lEditacnyStyl = editacnyStyl
        lDokladObjednavky = doklad
        RezimFormu = Fw.Win.eFormRezim.Novy
        Criteria = lCriteria
        uow = lZdrojUOW
        textNadpisu = ltextNadpisu.Trim
        ' The Select Case below sets properties on UPanelGridPolozky, which is created only in the
        ' PageInit handler for tabPolozky, so this page is initialized first.
        bXtraTabControlTabs.PageInitialize(tabPolozky)
        UPanelGridVE.parentDoklad = doklad

        Select Case typ
            Case eTpoh.OD_PFV
                Name = "GridODVyber"
                FaSkl = eFaSkl.Odberatel_Sklad
                Me.Text = "Výber z prijatých objednávok"
                UPanelGridVE.DC_Postfix = "OD_Vyber"
                UPanelGridPolozky.DC_Postfix = "OD_Pol_Vyber"
                UPanelGridPolozky.SchovajToolbar(False)
            Case eTpoh.OV_PFD
                Name = "GridOVVyber"
                FaSkl = eFaSkl.Odberatel_Sklad
                Me.Text = "Výber z vystavených objednávok"
                UPanelGridVE.DC_Postfix = "OV_Vyber"
                UPanelGridPolozky.DC_Postfix = "OV_Pol_Vyber"
                UPanelGridPolozky.SchovajToolbar(False)
        End Select
    End Sub

    Private WithEvents UPanelGridPolozky As uPanelGridPol
    ''' <summary>
    ''' Order matters here: the header panel must get its data source through InitAsParent before
    ''' the item panel is attached to it as a child through its "Polozky" property.
    ''' </summary>
    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Return

        If AplikaciaData.SpolocneAppData.Pelvino Then UPanelGridVE.LimitBarButtonVisibility = True

        UPanelGridVE.BarButtonItemVyber1.Caption = "Vybrať označené"

        ' Records are read through a new unit of work built from AplikaciaData, not through the
        ' one passed to the constructor.
        Dim uow2 As New UnitOfWorkEcoSun(AplikaciaData)
        Dim zdrojvsetok As XPServerCollectionSourceSun = Nothing

        UPanelGridPolozky.ZakazEdit = True

        UPanelGridVE.RokVisible = True
        UPanelGridVE.FaSkl = FaSkl
        UPanelGridVE.VyberPreImport = True

        ' More than one organization may be chosen only under LorleLor, and only when importing
        ' into a tDokladVI.
        UPanelGridVE.PovolenychViacOrg = (AplikaciaData.SpolocneAppData.LorleLor AndAlso (TypeOf lDokladObjednavky Is tDokladVI))

        Select Case typ
            Case eTpoh.OD_PFV

                UrobNadpisRot(Text, True)

                If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.OdbytHotovychVyrobkovPodlaObjednavok Then

                End If

                zdrojvsetok = New XPServerCollectionSourceSun(uow2, GetType(tDokladODPFV), Criteria, False)
                UPanelGridVE.InitAsParent(zdrojvsetok, GetType(EditODPFV), AplikaciaWin, False, False)

            Case eTpoh.OV_PFD
                UrobNadpisRot(Text, True)
                zdrojvsetok = New XPServerCollectionSourceSun(uow2, GetType(tDokladOVPFD), Criteria, False)
                UPanelGridVE.InitAsParent(zdrojvsetok, GetType(EditOVPFD), AplikaciaWin, False, False)
        End Select
        ' The form is not in Vyber mode, so "Vybrať označené" is shown and enabled here, as FormVyberZaznamov does.
        UPanelGridVE.ZobrazVyber1Button()

        ' Example: a caption argument of " Firma " was trimmed to "Firma" in the constructor, so "
        ' (Firma)" is appended to the title. An empty argument leaves the title unchanged.
        If Not textNadpisu.IsEmpty Then Text = Text & " (" & textNadpisu & ")"

        'ovplyvni to aj buniek v nasledujucom riadku
        UPanelGridVE.NerobSelectedRow = True

        UPanelGridPolozky.NerobSelectedRow = True

        ' Rows are ticked through a 30-pixel checkbox column with no select-all box in the header.
        ' Clicking elsewhere in a row keeps the current ticks.
        UPanelGridVE.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DefaultBoolean.[False]
        UPanelGridVE.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        UPanelGridVE.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGridVE.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30

        UPanelGridPolozky.VyberPreImport = True


        UPanelGridPolozky.ZakazEdit = True
        UPanelGridPolozky.InitAsChildPanel(UPanelGridVE,
                                        "Polozky",
                                        GetType(EditPol),
                                        AplikaciaWin,
                                        False,
                                        False)


        UPanelGridPolozky.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        UPanelGridPolozky.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGridPolozky.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30


        UPanelGridPolozky.NerobSelectedRow = True
        ' Focus starts on the first visible header column, so keyboard input goes to the header
        ' grid.
        UPanelGridVE.GridView.FocusedColumn = UPanelGridVE.GridView.GetVisibleColumn(0)
        UPanelGridVE.GridControl.Select()

        ' BarEditItemVsetkyObj cannot be used in the Angazmanovy edit style or once the target
        ' document has items. Both operands are evaluated, so lDokladObjednavky must not be
        ' Nothing.
        If lEditacnyStyl = EditMod.Angazmanovy Or lDokladObjednavky.PolozkyBase.Count > 0 Then
            UPanelGridVE.BarEditItemVsetkyObj.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' oznacil tells whether the focused header row was ticked or unticked. The flag stays raised
    ''' for the whole handler, because unselecting a row here or refreshing the items can fire the
    ''' item grid's handler, which would otherwise select the header row back.
    ''' </summary>
    Private Sub UPanelGridVE_Selectovanie(oznacil As Boolean) Handles UPanelGridVE.Selectovanie
        If Not NerobSelectZmenu Then
            NerobSelectZmenu = True

            If UPanelGridVE?.EditDoklad IsNot Nothing Then

                If (Loaded AndAlso UPanelGridVE?.EditDoklad.JeOBJ) Then
                    Dim nevybavitObjPfa As Boolean? = If(UPanelGridVE?.EditDoklad.Organizacia IsNot Nothing, UPanelGridVE?.EditDoklad.Organizacia.NevybavitObjPfa, False)

                    ' The payment check runs only for OD_PFV documents whose organization has
                    ' NevybavitObjPfa set to True. A missing organization yields False, which
                    ' skips the check.
                    If (Not nevybavitObjPfa.HasValue OrElse nevybavitObjPfa.Value) AndAlso TypeOf UPanelGridVE?.EditDoklad Is tDokladODPFV AndAlso nevybavitObjPfa.HasValue Then
                        ' With no deposit (Zaloha = 0) the U mark of the saldo is tested,
                        ' otherwise the Uz mark. Only "U" or "+" lets the row stay ticked, and
                        ' under Option Compare Text these comparisons ignore letter case.
                        If CType(UPanelGridVE?.EditDoklad, tDokladODPFV).Zaloha = 0 Then
                            If CType(UPanelGridVE?.EditDoklad, tDokladODPFV).Saldo?.U <> "U" AndAlso CType(UPanelGridVE?.EditDoklad, tDokladODPFV).Saldo?.U <> "+" Then
                                ' A rejected row is unticked and the flag is cleared before
                                ' leaving, so the items keep their marks and the item grid is not
                                ' refreshed.
                                Zakaz("Doklad sa nesmie vygenerovať, PFA nie je uhradená.")
                                UPanelGridVE.GridView.UnselectRow(UPanelGridVE.GridView.FocusedRowHandle)
                                NerobSelectZmenu = False
                                Exit Sub
                            End If
                        Else
                            If CType(UPanelGridVE?.EditDoklad, tDokladODPFV).Saldo?.Uz <> "U" AndAlso CType(UPanelGridVE?.EditDoklad, tDokladODPFV).Saldo?.Uz <> "+" Then
                                Zakaz("Doklad sa nesmie vygenerovať, PFA nie je uhradená.")
                                UPanelGridVE.GridView.UnselectRow(UPanelGridVE.GridView.FocusedRowHandle)
                                NerobSelectZmenu = False
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                ' VyberTemp on every item mirrors the header tick, and the item grid is then
                ' reloaded from the parent to show it.
                If UPanelGridVE.EditDoklad.PolozkyBase.Count > 0 Then
                    For Each pol As tPol In UPanelGridVE.EditDoklad.PolozkyBase
                        pol.VyberTemp = oznacil
                    Next
                End If
            End If

            UPanelGridPolozky.uGridkontrol_RefreshDataFromParent()
            NerobSelectZmenu = False
        End If
    End Sub
    ''' <summary>
    ''' maOznaceneKolko is the count of ticked items: for example, 2 ticks the focused header row
    ''' and 0 unticks it. The flag stops the header handler from then overwriting every item's
    ''' VyberTemp with the header state.
    ''' </summary>
    Private Sub UPanelGridPol_Selectovanie(maOznaceneKolko As Integer) Handles UPanelGridPolozky.Selectovanie
        If Not NerobSelectZmenu Then
            NerobSelectZmenu = True
            If maOznaceneKolko > 0 Then
                UPanelGridVE.GridView.SelectRow(UPanelGridVE.GridView.FocusedRowHandle)
            Else
                UPanelGridVE.GridView.UnselectRow(UPanelGridVE.GridView.FocusedRowHandle)
            End If
            NerobSelectZmenu = False
        End If
    End Sub
    ''' <summary>
    ''' Panels are created when a tab page is initialized, and the Nothing check keeps a repeated
    ''' call from adding a second item panel. The production-orders panel shows the header's
    ''' "PolozkyVP" with no edit form and its edit buttons hidden.
    ''' </summary>
    Private Sub bXtraTabControl1_PageInit(page As bXtraTabPage) Handles bXtraTabControlTabs.PageInit
        If page Is tabPolozky Then
            If UPanelGridPolozky Is Nothing Then
                UPanelGridPolozky = New uPanelGridPol
                page.AddPanel(UPanelGridPolozky, LayNew)
            End If
        ElseIf page Is tabVyrobnePrikazy Then
            If ZobrazitVyrobnePrikazy() Then
                Dim uPanelGrid As New Fw.Win.uPanelGrid
                uPanelGrid.SkrytAZakazatEditTlacitka()
                uPanelGrid.InitAsChildPanel(UPanelGridVE, "PolozkyVP", Nothing, AplikaciaWin, False, False)
                page.AddPanel(uPanelGrid, LayNew)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Row 0 is unticked once the form is visible. The production-orders tab is shown or hidden
    ''' with the same test that PageInit uses to build its panel.
    ''' </summary>
    Private Sub GridVyberObjadnavok_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        UPanelGridVE.GridView.UnselectRow(0)
        tabVyrobnePrikazy.PageVisible = ZobrazitVyrobnePrikazy()
    End Sub

    ''' <summary>
    ''' True only for OD_PFV when both OdbytHotovychVyrobkovPodlaObjednavok and
    ''' FenrevelModulyRozsirenaVyroba are on.
    ''' </summary>
    Private Function ZobrazitVyrobnePrikazy() As Boolean
        Return CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.OdbytHotovychVyrobkovPodlaObjednavok AndAlso
               typ = eTpoh.OD_PFV AndAlso
               CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.FenrevelModulyRozsirenaVyroba
    End Function

    ''' <summary>
    ''' Re-entrance guard shared by both Selectovanie handlers: each handler does nothing while it
    ''' is True.
    ''' </summary>
    Dim NerobSelectZmenu As Boolean = False
End Class
End Namespace
