' Shows an RP record's departments in a grid, adds import and export buttons to the main bar, and
' raises OnImportFromRP or OnExportToRP for the host to handle. Export is enabled only while the
' grid has rows.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridRpDepartmenty

    Public Event OnImportFromRP()
    Public Event OnExportToRP()
    Public ReadOnly Property EditRP As Data.tRP
        Get
            ' Gives Nothing when ParentObject is Nothing; any other type throws
            ' InvalidCastException.
            Return CType(ParentObject, Data.tRP)
        End Get
    End Property

    Private Sub uPanelGridDepartmenty_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PridajPolozkyNaHlavnyBar(BarIOERP, 1)
        ZapniIbaEdit()
        ' If EditRP is Nothing, the comparison gives Nothing, which If treats as False, so
        ' VypniNovyCopy is skipped.
        If EditRP?.Vyrobca <> eVyrobcaRP.AutodromINT Then VypniNovyCopy()
    End Sub

    Private Sub BarButtonItemFromERP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFromERP.ItemClick
        RaiseEvent OnImportFromRP()
    End Sub

    Private Sub BarButtonItemToERP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemToERP.ItemClick
        RaiseEvent OnExportToRP()
    End Sub

    Private Sub uPanelGridDepartmenty_GridRowCountChanged() Handles Me.GridRowCountChanged
        ' Runs on every row-count change, so export is disabled while the grid is empty.
        BarButtonItemToERP.Enabled = GridView.RowCount > 0
    End Sub
End Class
End Namespace
