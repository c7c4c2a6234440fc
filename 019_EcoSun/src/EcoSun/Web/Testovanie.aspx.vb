' Detail page whose edit control is bound to the tTestovanie table.
Namespace EcoSun.Web
Partial Public Class DetailTestovanie
    Inherits bAspPageDetail

    ''' <summary>
    ''' When PredInit fires, it sets the table type and the tpEditTestovanie template.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditTestovanie.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tTestovanie)
        ucEditControl.EditTemplate = GetType(tpEditTestovanie)

    End Sub

End Class
End Namespace
