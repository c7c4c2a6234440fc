' Opens the contract grid as a picker for contracts to merge into a combined contract, filtered by
' the caller's criteria and read through the caller's unit of work. The constructor sets display
' mode and the panel's selection mode, and Load sets up checkbox multi-select.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Views.Base

Public Class GridVyberZmluv : Inherits GridZmluvy

    Private textNadpisu As String
    Public Sub New(lZdrojUOW As UnitOfWorkEcoSun, lAplikaciaWin As AplikaciaWin, lCriteria As CriteriaOperator)
        MyBase.New(lAplikaciaWin)
        RezimFormu = eFormRezim.Zobrazenie
        uPanelGridZmluvy.Rezim = ePanelRezim.Vyber
        Criteria = lCriteria
        uow = lZdrojUOW
        Name = "GridVyberZmluv"
        Text = My.Resources.Resources.Pro_GridZmluvy_VyberZmluvDoZlucenejZmluvy
    End Sub

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Design-time hosting also raises Load, so the runtime setup below is skipped there.
        If Systemove.IsDesignMode Then
            Return
        End If

        uPanelGridZmluvy.BarButtonItemVyber1.Caption = My.Resources.Resources.Pro_Mailingy_VybratOznacene
        Me.Text = Me.Text & "(" & textNadpisu & ")"

        uPanelGridZmluvy.NerobSelectedRow = True
        uPanelGridZmluvy.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
        ' Rows are picked through the checkbox column, and its header select-all box is hidden, so
        ' each row is checked on its own.
        uPanelGridZmluvy.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        uPanelGridZmluvy.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False  'tym zakazem odznacovanie buniek cez kliknutie do vnutra bunky
        uPanelGridZmluvy.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        uPanelGridZmluvy.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        ' Focuses the first visible column and the grid, so the keyboard works at once.
        uPanelGridZmluvy.GridView.FocusedColumn = uPanelGridZmluvy.GridView.GetVisibleColumn(0)
        uPanelGridZmluvy.GridControl.Select()
    End Sub

End Class
