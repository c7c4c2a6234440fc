''' <summary>
''' Raises the parameterless Refresuj event each time GridView's focused row changes, so subscribers
''' can respond to the newly focused row.
''' </summary>
Public Class upanelgridfiltre
    Public Event Refresuj()

    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent Refresuj()
    End Sub
End Class
