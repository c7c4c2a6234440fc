' Shows parameter groups in a grid, with a child grid of their parameters, all read through one
' unit of work. Both constructors create that unit of work, and the Load handler then binds a
' server-side collection of tParameterSkupina to the parent panel before linking the child panel
' to it. In Edit mode the parent grid also gets checkbox row selection.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Namespace SelneRix.Win.Fenrevel
Public Class GridParameterSkupina
    Inherits bXtraFormSelneRix

    ''' <summary>
    ''' Both panels read through this one unit of work.
    ''' </summary>
    Public uow As UnitOfWorkSelneRix

    Public Sub New(pAplikaciaWin As AplikaciaWin)
        MyBase.New(pAplikaciaWin)

        ' Toto volanie je požadované procedúrou Windows Form Designer.
        InitializeComponent()
        ' Only this constructor forces Edit mode, so Load always applies the checkbox setup for
        ' forms created this way.
        RezimFormu = eFormRezim.Edit

        UPanelGridParameterSkupina.Rezim = ePanelRezim.Protokol

        UrobUow()

    End Sub

    Private Sub UrobUow()
        ' The guard keeps a unit of work that was already assigned instead of replacing it.
        If uow Is Nothing Then
            uow = New UnitOfWorkSelneRix(AplikaciaData)
        End If
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)

        ' Toto volanie je požadované procedúrou Windows Form Designer.
        InitializeComponent()
        ' RezimFormu is not set here, so the checkbox setup in Load depends on the mode left by
        ' the base constructor.
        UrobUow()
    End Sub

    Private Sub GridBjPlanVyroby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If RezimFormu = eFormRezim.Edit Then
            UPanelGridParameterSkupina.NerobSelectedRow = True
            UPanelGridParameterSkupina.BarButtonItemVyber1.Caption = "Vybrať skupinu"
            UPanelGridParameterSkupina.CheckBoxRowSelect = True
            UPanelGridParameterSkupina.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            ' With this False, clicking outside the checkbox column keeps the rows that are
            ' already checked.
            UPanelGridParameterSkupina.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
            UPanelGridParameterSkupina.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
            UPanelGridParameterSkupina.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
            UPanelGridParameterSkupina.GridView.FocusedColumn = UPanelGridParameterSkupina.GridView.GetVisibleColumn(0)
            UPanelGridParameterSkupina.GridControl.Select()
        End If

        Dim source = New XPServerCollectionSourceSun(uow, GetType(tParameterSkupina))
        UPanelGridParameterSkupina.InitAsParent(source, GetType(EditParameterSkupina), AplikaciaWin, False, False)

        ' The child panel is linked only after the parent panel has been bound to its source.
        UPanelGridParameterPolozka.InitAsChildPanel(UPanelGridParameterSkupina, "Parametre", GetType(EditParameter), AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
