' Detail page that edits tStavPripadu records; the table name differs from the page name.
Namespace EcoSun.Web
Partial Public Class DetailStavProjektu
    Inherits bAspPageDetail

    ''' <summary>
    ''' On PredInit, pairs that table type with the tpEditStavProjektu template.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditStavProjektu.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tStavPripadu)
        ucEditControl.EditTemplate = GetType(tpEditStavProjektu)

    End Sub

End Class
End Namespace
