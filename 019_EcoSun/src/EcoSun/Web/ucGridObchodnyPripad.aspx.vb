' Shows tPripad records in the shared grid, filtered to one eTypPripadu value and bound at once.
' The edit page is DetailProjekt.aspx, while NastavDataSource receives EditProjekt.aspx. StartMenu
' attaches a menuProjekty.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class ucGridObchodnyPripad
    Inherits System.Web.UI.UserControl

    Public Sub NastavDataSource()
        GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/Bo_Lead.png"
        GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailProjekt.aspx"
        GridViewEcoSun1.InyNadpisTabulky = "Obchodné prípady"
        GridViewEcoSun1.NastavDataSource(GetType(tPripad), "Organizacia", "EditProjekt.aspx")
        ' The enum value fills the single ? placeholder, and ToString stores the criteria as text.
        GridViewEcoSun1.XpoDataSourceSun.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", eTypPripadu.Obchod).ToString
        GridViewEcoSun1.DataBind()
    End Sub

    Private Sub GridViewEcoSunOsoba_StartMenu() Handles GridViewEcoSun1.StartMenu
        GridViewEcoSun1.ASPxGridViewSun.menuPoloziek = New Global.EcoSun.Web.menuProjekty(False)
    End Sub
End Class
End Namespace
