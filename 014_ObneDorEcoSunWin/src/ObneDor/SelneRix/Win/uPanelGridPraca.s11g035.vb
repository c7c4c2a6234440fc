Namespace Global.ObneDor.SelneRix.Win
    ' s11 g035: the row event 035's inspection forms (EditPrehliadkaVTZ, EditPrehliadkaVTZV3) handle to refresh the
    ' inspection's work list, raised as the other grid panels raise it (uPanelGridZariadenie).
    Partial Public Class uPanelGridPraca
        Public Event ZmenaRiadku(PanelGrid As uPanelGridPraca)

        Private Sub GridView_FocusedRowChanged_ZmenaRiadku(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
            RaiseEvent ZmenaRiadku(Me)
        End Sub
    End Class
End Namespace
