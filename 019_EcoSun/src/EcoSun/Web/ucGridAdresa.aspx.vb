' Binds the shared grid to tAdresa records, passing "Organizacia" and DetailAdresa.aspx as the
' edit page.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Web
Public Class ucGridAdresa
    Inherits System.Web.UI.UserControl

    Public Sub NastavDataSource()
        GridViewEcoSun1.ASPxGridViewSun.EditPage = "DetailAdresa.aspx"
        GridViewEcoSun1.NastavDataSource(GetType(tAdresa), "Organizacia", "DetailAdresa.aspx")
    End Sub
End Class
End Namespace
