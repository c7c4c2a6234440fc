' Grid panel that re-raises its GridView's row-count and focused-row changes as its own events.
' The row-count event keeps the original sender and arguments, while the focused-row event passes
' the panel itself.
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Vtz
Public Class uPanelGridHarmonogramPrehliadok

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Udalosti"


    Public Event ZmenaRiadkovGridu(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub VyvolajZmenaRiadkovGridu(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.RowCountChanged

        RaiseEvent ZmenaRiadkovGridu(sender, e)

    End Sub

    Public Event ZmenaRiadku(ByVal PanelGrid As uPanelGridHarmonogramPrehliadok)

    ''' <summary>
    ''' Handlers receive the panel rather than the view arguments and can read the new focus from
    ''' it.
    ''' </summary>
    Private Sub GridView_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged

        RaiseEvent ZmenaRiadku(Me)

    End Sub

#End Region

End Class
End Namespace
