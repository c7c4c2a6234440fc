' Grid panel that does no reloading itself: RefreshGrid only raises RefreshRequested, and whoever
' subscribes performs the reload.
Imports DevExpress.Utils
Namespace EcoSun.Win.Fenrevel
Friend Class NakupyVyberPanelGrid
    Inherits ObneDor.Fw.Win.uPanelGrid
#Region " Vlastnosti "
#Region " FWUpdate "
    Public Event RefreshRequested As EventHandler
#End Region
#End Region
#Region " Udalosti "
    Public Overrides Sub RefreshGrid()
        RaiseEvent RefreshRequested(Me, EventArgs.Empty)
    End Sub
#End Region

End Class
End Namespace
