' Panel whose Add button opens a selection dialog for the parent object and stays enabled only
' while the parent panel's grid has rows.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridRpDepTovSkupiny

    Private Sub uPanelGridDepKartaSkupiny_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            PridajPolozkyNaHlavnyBar(Me.BarAdvancedButtons, 1)
            VypniVsetko()

            OpravaDisabled = True
            BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemAdd.Enabled = ((ParentPanel.GridView.RowCount) > 0)
        End If
    End Sub

    Private Sub BarButtonItemAdd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAdd.ItemClick
        Dim frm As New FormVyberPreDepartment(ParentObject)
        ' Shown modally, so this handler does not return until the dialog closes.
        frm.ShowDialog()
    End Sub

    Private Sub Department_RowCountChanged() Handles ParentPanel.GridRowCountChanged
        ' Applies the same rule as the load handler: RowCount 0 disables Add, 3 enables it.
        BarButtonItemAdd.Enabled = ((ParentPanel.GridView.RowCount) > 0)
    End Sub
End Class
End Namespace
