' Re-exposes two GridView notifications as panel events: a row count change is forwarded with the
' original sender and arguments, and a focus change raises ZmenaRiadku.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Public Class uPanelGridHarmonogramPrehliadokUTZ
    Inherits uPanelGrid

    Public Event ZmenaRiadkovGridu(sender As Object, e As System.EventArgs)
    Public Event ZmenaRiadku(PanelGrid As uPanelGridHarmonogramPrehliadokUTZ)
    Public Overloads Sub VyvolajZmenaRiadkovGridu(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.RowCountChanged
        RaiseEvent ZmenaRiadkovGridu(sender, e)
    End Sub

    ''' <summary>
    ''' Passes the panel itself rather than the view, so handlers can read its state.
    ''' </summary>
    Private Sub GridView_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent ZmenaRiadku(Me)
    End Sub

End Class
