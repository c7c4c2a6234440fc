' Detail page for tPripad records, the same table type as the Projekt page, shown with its own
' template.
Namespace EcoSun.Web
Partial Public Class DetailProjektPoznamka
    Inherits bAspPageDetail

    ''' <summary>
    ''' The PredInit handler assigns tpEditProjektPoznamka as the edit template.
    ''' </summary>
    Private Sub ucEditProjektPoznamka_PredInit(ByVal ucEditControl As Global.EcoSun.Web.ucEdit) Handles ucEditProjektPoznamka.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tPripad)
        ucEditControl.EditTemplate = GetType(tpEditProjektPoznamka)

    End Sub

End Class
End Namespace
