' Grid panel on uPanelGrid with a Load handler that exits early in designer mode.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class uPanelGridShopZakaznickaKarta
    Inherits ObneDor.Fw.Win.uPanelGrid
    Private Sub uPanelGridShopZakaznickaKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

    End Sub
End Class
