Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
    ' The equipment grid user control (GridZariadenie.aspx), as the other grid user controls (ucGridPrevadzka): the grid
    ' panel over tZariadenie with the equipment menu.
    Public Class ucGridZariadenie
        Inherits System.Web.UI.UserControl

        Protected WithEvents GridViewEcoSun1 As Global.EcoSun.Web.ucGridViewPanel

        Public Sub NastavDataSource()
            GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/BO_Product.png"
            GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailZariadenie.aspx"
            GridViewEcoSun1.NastavDataSource(GetType(tZariadenie), "", "DetailZariadenie.aspx")
        End Sub

        Private Sub GridViewEcoSun1_StartMenu() Handles GridViewEcoSun1.StartMenu
            GridViewEcoSun1.ASPxGridViewSun.menuPoloziek = New Global.EcoSun.Web.menuZariadenia(False)
        End Sub
    End Class
End Namespace
