' Detail page whose edit control is set up for tSprava records.
Namespace EcoSun.Web
Partial Public Class DetailSprava
    Inherits bAspPageDetail

    ''' <summary>
    ''' On PredInit, pairs that table type with the tpEditSprava template.
    ''' </summary>
    Private Sub ucEditSprava_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditSprava.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tSprava)
        ucEditControl.EditTemplate = GetType(tpEditSprava)

    End Sub

End Class
End Namespace
