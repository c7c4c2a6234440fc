' Shows only tPripad records whose Typ is eTypPripadu.Servis. The filter is assigned after the
' grid's NastavDataSource call and replaces any earlier criteria, and the grid is then bound
' explicitly.
Imports DevExpress.Web
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Web.ControlsWin
Imports DevExpress.Data.Filtering

Namespace EcoSun.Web
Partial Public Class ucGridServisnyPripad
    Inherits System.Web.UI.UserControl

    Public Sub NastavDataSource()

        Me.GridViewEcoSun1.ASPxGridViewSun.IconGrid = "~/Images/Bo_Lead.png"
        Me.GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailProjekt.aspx"

        Me.GridViewEcoSun1.InyNadpisTabulky = "Servisné prípady"
        Me.GridViewEcoSun1.NastavDataSource(GetType(tPripad), "Organizacia", "EditProjekt.aspx")

        ' Replaces rather than extends any existing criteria, and DataBind follows to apply it.
        Me.GridViewEcoSun1.XpoDataSourceSun.Criteria = CriteriaOperator.Parse("Typ=?", eTypPripadu.Servis).ToString()
        Me.GridViewEcoSun1.DataBind()

    End Sub

    Private Sub GridViewEcoSunOsoba_StartMenu() Handles GridViewEcoSun1.StartMenu
        Me.GridViewEcoSun1.ASPxGridViewSun.menuPoloziek = New menuProjekty(False)
    End Sub
End Class
End Namespace
