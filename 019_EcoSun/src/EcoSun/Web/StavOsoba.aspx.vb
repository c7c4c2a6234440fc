' Detail page whose edit control is bound to the tStavOsoby table.
Namespace EcoSun.Web
Partial Public Class DetailStavOsoba
    Inherits bAspPageDetail

    ''' <summary>
    ''' On PredInit, pairs that table type with the tpEditStavOsoba template.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditStavOsoba.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tStavOsoby)
        ucEditControl.EditTemplate = GetType(tpEditStavOsoba)

    End Sub

End Class
End Namespace
