' Detail page whose edit control is bound to the tStavKontaktu table.
Namespace EcoSun.Web
Partial Public Class DetailStavKontaktu
    Inherits bAspPageDetail

    ''' <summary>
    ''' When PredInit fires, it sets the table type and the tpEditStavKontaktu template.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditStavKontaktu.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tStavKontaktu)
        ucEditControl.EditTemplate = GetType(tpEditStavKontaktu)

    End Sub

End Class
End Namespace
