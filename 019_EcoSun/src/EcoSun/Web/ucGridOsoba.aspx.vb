' Binds the GridViewEcoSunOsoba grid to tOsoba records with DetailOsoba.aspx as the edit page.
' StartMenu hands it one stored menu.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class ucGridOsoba
    Inherits System.Web.UI.UserControl

    ''' <summary>
    ''' Built once per control instance, so every StartMenu reuses this same menuOsoby.
    ''' </summary>
    Dim lNewMenu As menuDefault = New menuOsoby(False)
    Public Sub NastavDataSource()
        GridViewEcoSunOsoba.ASPxGridViewSun.IconGrid = "~/Images/BO_Contact.png"
        GridViewEcoSunOsoba.ASPxGridViewSun.EditPage = "DetailOsoba.aspx"
        GridViewEcoSunOsoba.NastavDataSource(GetType(tOsoba), "", "DetailOsoba.aspx")
    End Sub

    Private Sub GridViewEcoSunOsoba_StartMenu() Handles GridViewEcoSunOsoba.StartMenu
        GridViewEcoSunOsoba.ASPxGridViewSun.menuPoloziek = lNewMenu
    End Sub
End Class
End Namespace
