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
''' The premises' edit page (tPrevadzka's AspEditPage, the premises grid's EditPage) over the premises template.
''' </summary>
Public Class DetailPrevadzka
    Inherits bAspPageDetail

    Protected WithEvents ucEditPrevadzka As ucEdit

    Private Sub ucEditPrevadzka_PredInit(ucEditControl As ucEdit) Handles ucEditPrevadzka.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tPrevadzka)
        ucEditControl.EditTemplate = GetType(tpEditPrevadzka)
    End Sub
End Class

''' <summary>
''' The equipment's edit page (the equipment grid's EditPage).
''' </summary>
Public Class DetailZariadenie
    Inherits bAspPageDetail

    Protected WithEvents ucEditZariadenie As ucEdit

    Private Sub ucEditZariadenie_PredInit(ucEditControl As ucEdit) Handles ucEditZariadenie.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tZariadenie)
        ucEditControl.EditTemplate = GetType(tpEditZariadenie)
    End Sub
End Class

''' <summary>
''' The communication number's edit page (tKomunikacneCislo's AspEditPage, the numbers grid's EditPage).
''' </summary>
Public Class DetailKomunikacneCislo
    Inherits bAspPageDetail

    Protected WithEvents ucEditKomunikacneCislo As ucEdit

    Private Sub ucEditKomunikacneCislo_PredInit(ucEditControl As ucEdit) Handles ucEditKomunikacneCislo.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tKomunikacneCislo)
        ucEditControl.EditTemplate = GetType(Global.SelneRix.Web.tpEditKomunikacneCislo)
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
