' Binds the GridViewPanelPrevadzka grid to tPrevadzka records, with an icon and
' DetailPrevadzka.aspx as the edit page.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class ucGridPrevadzka
    Inherits System.Web.UI.UserControl

    Public Sub NastavDataSource()
        GridViewPanelPrevadzka.ASPxGridViewSun.IconGrid = "~/Images/Meeting.png"
        GridViewPanelPrevadzka.ASPxGridViewSun.EditPage = "DetailPrevadzka.aspx"
        GridViewPanelPrevadzka.NastavDataSource(GetType(tPrevadzka), "", "DetailPrevadzka.aspx")
    End Sub

    Private Sub GridViewEcoSunOsoba_StartMenu() Handles GridViewPanelPrevadzka.StartMenu
        ' Unlike the stored menus in other grids, a new menuPrevadzky is built on each StartMenu.
        GridViewPanelPrevadzka.ASPxGridViewSun.menuPoloziek = New Global.EcoSun.Web.menuPrevadzky(False)
    End Sub

End Class
End Namespace
