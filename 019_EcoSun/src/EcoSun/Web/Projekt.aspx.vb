' Detail page whose edit control is set up for tPripad records.
Namespace EcoSun.Web
Partial Public Class DetailProjekt
    Inherits bAspPageDetail

    ''' <summary>
    ''' On PredInit, pairs that table type with the tpEditProjekt template.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditProjekt.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tPripad)
        ucEditControl.EditTemplate = GetType(tpEditProjekt)

    End Sub

End Class
End Namespace
