' Binds the shared grid to tKomunikacneCislo records, with DetailKomunikacneCislo.aspx as the page
' for editing a row.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class ucGridCislo
    Inherits System.Web.UI.UserControl

    Public Sub NastavDataSource()
        GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailKomunikacneCislo.aspx"
        GridViewEcoSun1.NastavDataSource(GetType(tKomunikacneCislo), "", "DetailKomunikacneCislo.aspx")
    End Sub
End Class
End Namespace
