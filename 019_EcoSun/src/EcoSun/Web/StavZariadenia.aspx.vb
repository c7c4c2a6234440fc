' Detail page whose edit control is bound to the tStavZariadenia table.
Namespace EcoSun.Web
Partial Public Class DetailStavZariadenia
    Inherits bAspPageDetail

    ''' <summary>
    ''' When PredInit fires, it sets the table type and the tpEditStavZariadenia template.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditStavZariadenia.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tStavZariadenia)
        ucEditControl.EditTemplate = GetType(tpEditStavZariadenia)

    End Sub

End Class
End Namespace
