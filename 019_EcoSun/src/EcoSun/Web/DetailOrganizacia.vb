Namespace EcoSun.Web
''' <summary>
''' The organisation's edit page (tOrganizacia's AspEditPage, the organisations grid's EditPage): the shared edit
''' control over the organisation table and its template.
''' </summary>
Public Class DetailOrganizacia
    Inherits bAspPageDetail

    Protected WithEvents ucEditOrganizacia As ucEdit

    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditOrganizacia.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tOrganizacia)
        ucEditControl.EditTemplate = GetType(tpEditOrganizacia)
    End Sub
End Class

''' <summary>
''' The person's edit page (tOsoba's AspEditPage, the persons grid's EditPage).
''' </summary>
Public Class DetailOsoba
    Inherits bAspPageDetail

    Protected WithEvents ucEditOsoba As ucEdit

    Private Sub ucEditOsoba_PredInit(ucEditControl As ucEdit) Handles ucEditOsoba.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tOsoba)
        ucEditControl.EditTemplate = GetType(tpEditOsoba)
    End Sub
End Class
''' <summary>
''' The task's edit page (tUloha's AspEditPage, the tasks' and centre's grids' EditPage).
''' </summary>
Public Class DetailUlohy
    Inherits bAspPageDetail

    Protected WithEvents ucEditUloha As ucEdit

    Private Sub ucEditUloha_PredInit(ucEditControl As ucEdit) Handles ucEditUloha.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tUloha)
        ucEditControl.EditTemplate = GetType(tpEditUloha)
    End Sub
End Class
End Namespace
