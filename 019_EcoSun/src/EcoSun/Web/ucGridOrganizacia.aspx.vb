' Binds the shared grid to tOrganizacia records, with an icon and DetailOrganizacia.aspx as the
' edit page.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class ucGridOrganizacia
    Inherits System.Web.UI.UserControl

    Public Sub NastavDataSource()
        GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/BO_Organization.png"
        GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailOrganizacia.aspx"
        GridViewEcoSun1.NastavDataSource(GetType(tOrganizacia), "", "DetailOrganizacia.aspx")
    End Sub

    Private Sub GridViewEcoSun1_StartMenu() Handles GridViewEcoSun1.StartMenu
        ' A new menuOrganizacie is created each time StartMenu fires.
        GridViewEcoSun1.ASPxGridViewSun.menuPoloziek = New Global.EcoSun.Web.menuOrganizacie(False)
    End Sub
End Class
End Namespace
