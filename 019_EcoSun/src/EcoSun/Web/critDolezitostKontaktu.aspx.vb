' Detail page that gives its edit control the tDolezitostKontaktu data type and the matching edit
' template whenever the control raises PredInit.
Option Explicit On
Option Strict On

Namespace EcoSun.Web
Public Class DetailDolezitostKontaktu
    Inherits bAspPageDetail


    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditDolezitostKontaktu.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tDolezitostKontaktu)
        ucEditControl.EditTemplate = GetType(tpEditDolezitostKontaktu)
    End Sub
End Class
End Namespace
