' Detail page whose edit control is set up for tPriloha records.
Namespace EcoSun.Web
Partial Public Class DetailPriloha
    Inherits bAspPageDetail

    ''' <summary>
    ''' On PredInit, pairs that table type with the tpEditPriloha template.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditPriloha.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tPriloha)
        ucEditControl.EditTemplate = GetType(tpEditPriloha)

    End Sub

End Class
End Namespace
