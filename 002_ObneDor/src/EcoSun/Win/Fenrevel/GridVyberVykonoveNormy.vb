' Opens a grid of tVykonovaNorma records where the user ticks several rows to choose them. The
' constructors only forward to the base form and build the designer controls. The Load handler
' creates a unit of work and, when the helper object is a tKatalog, filters the records to those
' whose Vyrobok equals that catalog item's Oid. It then binds them through a server-side
' collection source with EditVykonovaNorma as the edit form. Last, it turns the grid into a
' checkbox multi-select list and focuses it.
Namespace EcoSun.Win.Fenrevel
Public Class GridVyberVykonoveNormy

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lFormParam As ObneDor.Fw.Win.FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Forms Methods"
    Private Sub GridVyberVykonoveNormy_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Returns before any data access when running inside the designer.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return
        Dim lUnitOfWorkEcoSun As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        If Me.GridFormParam.PomocnyObjekt IsNot Nothing AndAlso TypeOf (Me.GridFormParam.PomocnyObjekt) Is ObneDor.EcoSun.Data.tKatalog Then
            ' NameOf ties the filtered property name to tVykonovaNorma.Vyrobok, so a rename of
            ' that property also changes the criteria text.
            lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(ObneDor.EcoSun.Data.tVykonovaNorma.Vyrobok)), TryCast(Me.GridFormParam.PomocnyObjekt, ObneDor.EcoSun.Data.tKatalog).Oid)
        End If
        Dim lCollectionSource As New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUnitOfWorkEcoSun, GetType(ObneDor.EcoSun.Data.tVykonovaNorma),
                                                                                            lCriteria, False)

        ' Edit buttons are hidden and disabled before binding, so the panel acts only as a picker.
        Me.PanelGridVN.SkrytAZakazatEditTlacitka()
        Me.PanelGridVN.InitAsParent(lCollectionSource, GetType(EditVykonovaNorma), Me.AplikaciaWin, False, False)


        ' The select button is relabelled because the user can now pick several marked rows
        ' instead of one.
        Me.PanelGridVN.BarButtonItemVyber1.Caption = "Vybrať označené"
        Me.PanelGridVN.NerobSelectedRow = True

        Me.PanelGridVN.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
        ' CheckBoxRowSelect adds a checkbox column; ticking a box adds its row to the selection.
        Me.PanelGridVN.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        ' With False, a click on a row outside the checkbox column keeps the rows already ticked.
        Me.PanelGridVN.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        Me.PanelGridVN.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        Me.PanelGridVN.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.True

        ' Focus starts in the first visible column.
        Me.PanelGridVN.GridView.FocusedColumn = Me.PanelGridVN.GridView.GetVisibleColumn(0)

        Me.PanelGridVN.GridControl.Select()

    End Sub
#End Region

End Class
End Namespace
