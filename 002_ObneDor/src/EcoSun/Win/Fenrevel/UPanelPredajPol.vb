' Raises Refresuj each time the grid's focused row changes, so listeners can refresh for the new
' row.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelPredajPol
    Inherits Fw.Win.uPanelGrid

    Public Event Refresuj()

    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent Refresuj()
    End Sub

End Class
End Namespace
