' Binds the GridViewEcoSunPriloha grid to tPriloha records with DetailPriloha.aspx as the edit
' page.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class ucGridPriloha
    Inherits System.Web.UI.UserControl
    ''' <summary>
    ''' Created once per control instance and handed to the grid on every StartMenu.
    ''' </summary>
    Dim lNewMenu As menuDefault = New menuPrilohy(False)
    Public Sub NastavDataSource()
        GridViewEcoSunPriloha.ASPxGridViewSun.EditPage = "DetailPriloha.aspx"
        GridViewEcoSunPriloha.NastavDataSource(GetType(tPriloha), "", "DetailPriloha.aspx")
    End Sub
    Private Sub GridViewEcoSunOsoba_StartMenu() Handles GridViewEcoSunPriloha.StartMenu
        GridViewEcoSunPriloha.ASPxGridViewSun.menuPoloziek = lNewMenu
    End Sub
End Class
End Namespace
