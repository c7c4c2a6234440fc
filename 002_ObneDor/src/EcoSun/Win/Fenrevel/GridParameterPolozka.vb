' Shows tParameterPolozka records in a grid panel for picking parameters, bound through a
' server-mode collection source to one shared unit of work. The constructor that takes a unit of
' work reuses it and puts the panel into PREHLAD mode with new and delete turned off. The Load
' handler then sets selection by panel mode and binds the data, with EditParameter as the edit
' form type.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridParameterPolozka
    Inherits bXtraFormEcoSun
    Sub New(ByVal pAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Filled by the second constructor, or created in Load while still Nothing.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun

    Sub New(ByVal pAplikaciaWin As Fw.Win.AplikaciaWin, lZdrojUOW As UnitOfWorkEcoSun)
        MyBase.New(pAplikaciaWin)
        Me.InitializeComponent()
        uow = lZdrojUOW
        RezimFormu = eFormRezim.VYBER
        ' In Load, PREHLAD mode leads to checkbox multi-selection, so several parameters can be
        ' picked at once.
        UPanelGridParameterPolozka.Rezim = ePanelRezim.PREHLAD
        UPanelGridParameterPolozka.NovyDisabled = True
        UPanelGridParameterPolozka.VymazDisabled = True
        UPanelGridParameterPolozka.VypniEdit = False
        UPanelGridParameterPolozka.NechcemNovyDvojklik = True
        UPanelGridParameterPolozka.NieBaseGridDvojklik = True
    End Sub

    Private Sub GridBjPlanVyroby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lXPS As XPServerCollectionSourceSun
        ' The one-argument constructor never sets uow, so this form then gets its own unit of
        ' work.
        If uow Is Nothing Then uow = New UnitOfWorkEcoSun(AplikaciaData)

        UPanelGridParameterPolozka.BarButtonItemVyber1.Caption = "Vybrať parameter"
        ' Checkbox selection hides the select-all header box, and clicks outside the checkbox keep
        ' the selection; other modes allow one row only.
        If UPanelGridParameterPolozka.Rezim = ePanelRezim.PREHLAD Then
            UPanelGridParameterPolozka.CheckBoxRowSelect = True
            UPanelGridParameterPolozka.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            UPanelGridParameterPolozka.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
            UPanelGridParameterPolozka.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
            UPanelGridParameterPolozka.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
            UPanelGridParameterPolozka.GridView.FocusedColumn = UPanelGridParameterPolozka.GridView.GetVisibleColumn(0)
        Else
            UPanelGridParameterPolozka.NerobSelectedRow = True
            UPanelGridParameterPolozka.GridView.OptionsSelection.MultiSelect = False
            UPanelGridParameterPolozka.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        End If
        UPanelGridParameterPolozka.GridControl.Select()

        ' The source is bound only after the grid options above are set, and it reads through the
        ' same uow as the caller.
        lXPS = New XPServerCollectionSourceSun(uow, GetType(tParameterPolozka))
        UPanelGridParameterPolozka.InitAsParent(lXPS, GetType(EditParameter), AplikaciaWin, False, False)
    End Sub

End Class
End Namespace
