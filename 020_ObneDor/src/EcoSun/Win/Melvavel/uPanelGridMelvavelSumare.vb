' Adds a summary recalculation button to the panel's main toolbar. Clicking it recomputes person
' summaries with ecmvypocty in the panel's unit of work, then reloads the grid.
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Melvavel
Public Class uPanelGridMelvavelSumare
    Public Sub New()
        ' This call is required by the designer.
        Call InitializeComponent()

    End Sub

    Private Sub uPanelGridPraca_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'Ak nie je design time
        If Systemove.IsDesignMode Then Exit Sub
        ' This runs only at run time: the button is inserted at link position 9 and forced
        ' visible.
        BarHlavny.ItemLinks.Insert(9, BarButtonItemPoratajSumar)
        BarButtonItemPoratajSumar.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPoratajSumar.ItemClick
        Dim lNew As New ecmvypocty(Uow, oAplikaciaData)
        lNew.PoratajSumarOsob()
        ' Refreshing after the recalculation makes the grid show the new summary values.
        GridView.RefreshData()
    End Sub

End Class
End Namespace
