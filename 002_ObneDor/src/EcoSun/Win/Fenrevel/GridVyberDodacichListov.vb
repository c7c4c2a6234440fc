' Shows a browse-mode form where the user picks documents of the VE or PE kind from a grid
' filtered by the given criteria, with a child grid of their items on a separate tab. The
' constructor stores the arguments, marks the parent panel for import selection and discards the
' designer-built items panel. The tab's PageInit handler builds a fresh items panel and configures
' it. Load then binds the parent grid to a server-mode source for the chosen type, links the items
' panel as its child and switches both grids to checkbox row selection.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridVyberDodacichListov
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Decides which document class, edit form and item postfix are used; only VE and PE are acted
    ''' on.
    ''' </summary>
    Private lTyp As eTpoh
    Private lUow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Filter handed unchanged to the server-mode source that feeds the parent grid.
    ''' </summary>
    Private lCriteria As CriteriaOperator
    ''' <summary>
    ''' Optional suffix for the window title; ignored when empty.
    ''' </summary>
    Private lTextNadpisu As String
    Private lEditacnyStyl As EditMod
    Private lDokladFaktury As tDoklad

    Public Sub New(pTyp As eTpoh, pZdrojUOW As UnitOfWorkSun, pAplikaciaWin As AplikaciaWin,
                   pCriteria As CriteriaOperator, pTextNadpisu As String, pEditacnyStyl As EditMod,
                   pDoklad As tDoklad)
        MyBase.New(pAplikaciaWin)

        InitializeComponent()

        lTyp = pTyp
        lUow = pZdrojUOW
        lCriteria = pCriteria
        lTextNadpisu = pTextNadpisu
        lEditacnyStyl = pEditacnyStyl
        lDokladFaktury = pDoklad

        UPanelGridDodacieListy.VyberPreImportDL = True
        UPanelGridDodacieListy.NerobSelectedRow = True
        Me.RezimFormu = eFormRezim.Prehliadka
        ' The items panel is set to Nothing here and only the PageInit handler recreates it, so
        ' Load can use it only after that handler has run for TabPagePolozky.
        OdstranDesignerPanelPoloziek()
        BXtraTabControl1.PageInitialize(TabPagePolozky)
    End Sub

    ''' <summary>
    ''' Disposes the designer layout and clears the tab, so the panel created later in PageInit is
    ''' the only one on the page.
    ''' </summary>
    Private Sub OdstranDesignerPanelPoloziek()
        If Not BLayoutControl2 Is Nothing Then BLayoutControl2.Dispose()
        TabPagePolozky.Controls.Clear()
        UPanelGridPolDodacieListy = Nothing
    End Sub

    ''' <summary>
    ''' Makes the items panel a read-only import selector; postfix and panel type follow lTyp, and
    ''' other types leave them untouched. Both PageInit and Load call it, so the settings are in
    ''' place again right before InitAsChildPanel.
    ''' </summary>
    Private Sub NastavPanelPoloziek()
        UPanelGridPolDodacieListy.VyberPreImport = True
        UPanelGridPolDodacieListy.ZakazEdit = True
        UPanelGridPolDodacieListy.NerobSelectedRow = True
        UPanelGridPolDodacieListy.SchovajToolbar(False)


        Select Case lTyp
            Case eTpoh.VE
                UPanelGridPolDodacieListy.DC_Postfix = "VE"
                UPanelGridPolDodacieListy.TpohPanelu = eTpoh.VE
            Case eTpoh.PE
                UPanelGridPolDodacieListy.DC_Postfix = "PE"
                UPanelGridPolDodacieListy.TpohPanelu = eTpoh.PE
        End Select
    End Sub
    Private Sub GridVyberDodacichListov_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

        UPanelGridDodacieListy.BarButtonItemVyber1.Caption = "Vybrať označené"
        UPanelGridDodacieListy.RokVisible = True '1.3.2011 RTI32
        UPanelGridDodacieListy.Rezim = ePanelRezim.VyberDokladov

        Dim lDataSource As XPServerCollectionSourceSun = Nothing
        Select Case lTyp
            Case eTpoh.VE

                UrobNadpisRot(Me.Text, True)

                lDataSource = New XPServerCollectionSourceSun(lUow, GetType(tDokladVE), lCriteria, False)

                UPanelGridDodacieListy.InitAsParent(lDataSource, GetType(EditVE), AplikaciaWin, False, False)
            Case eTpoh.PE
                UrobNadpisRot(Me.Text, True)
                lDataSource = New XPServerCollectionSourceSun(lUow, GetType(tDokladPE), lCriteria, False) '30.1.2009
                UPanelGridDodacieListy.InitAsParent(lDataSource, GetType(EditPE), AplikaciaWin, False, False)
        End Select

        ' For example, a title "Výber" with text "ABC" becomes "Výber (ABC)".
        If Not IsEmpty(lTextNadpisu) Then Me.Text = Me.Text & " (" & lTextNadpisu & ")"

        UPanelGridDodacieListy.NerobSelectedRow = True

        ' Rows are chosen by checkbox only: there is no select-all box in the header, and clicking
        ' elsewhere in a row keeps the existing selection.
        UPanelGridDodacieListy.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
        UPanelGridDodacieListy.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        UPanelGridDodacieListy.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGridDodacieListy.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30

        NastavPanelPoloziek()
        ' Binds the items panel to the parent panel through the member name "Polozky".
        UPanelGridPolDodacieListy.InitAsChildPanel(UPanelGridDodacieListy, "Polozky", GetType(EditPol), AplikaciaWin, False, False)

        UPanelGridPolDodacieListy.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        UPanelGridPolDodacieListy.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGridPolDodacieListy.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30

        ' Puts focus on the first visible column of the parent grid, so the keyboard works there
        ' right away.
        UPanelGridDodacieListy.GridView.FocusedColumn = UPanelGridDodacieListy.GridView.GetVisibleColumn(0)
        UPanelGridDodacieListy.GridControl.Select()
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is TabPagePolozky Then
            ' The Nothing check keeps the panel from being built twice if the page is initialized
            ' again.
            If UPanelGridPolDodacieListy Is Nothing Then
                Me.UPanelGridPolDodacieListy = New uPanelGridPol
                page.AddPanel(UPanelGridPolDodacieListy, LayNew)
                NastavPanelPoloziek()
            End If
        End If
    End Sub
End Class
End Namespace
