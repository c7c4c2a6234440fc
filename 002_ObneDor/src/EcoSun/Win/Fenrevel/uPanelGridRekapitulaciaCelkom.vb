' Opens the recapitulation dialog modally for the grid's focused object. It opens from the toolbar
' button, or when 1 on the top row or the numeric keypad is pressed in the grid without Ctrl or
' Shift.
Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridRekapitulaciaCelkom

    Private Sub BarButtonItemRekapitulacia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRekapitulacia.ItemClick
        ZobrazFormRekapitulacia()
    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridControl.KeyDown
        ' Alt is not checked, so Alt+1 also opens the dialog.
        If Not e.Control AndAlso Not e.Shift Then
            If e.KeyCode = Keys.D1 OrElse e.KeyCode = Keys.NumPad1 Then
                ZobrazFormRekapitulacia()
            End If
        End If
    End Sub


    Private Sub ZobrazFormRekapitulacia()
        Dim lForm As New FormRekapitulacia(oAplikaciaWin, FocusedObject, Me)
        lForm.ShowDialog()
    End Sub


End Class
End Namespace
