' Detail page that gives its edit control the tDolezitostOsoby data type and the matching edit
' template whenever the control raises PredInit.
Option Explicit On
Option Strict On

Namespace EcoSun.Web
Public Class DetailDolezitostOsoby
    Inherits bAspPageDetail


    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditDolezitostOsoby.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tDolezitostOsoby)
        ucEditControl.EditTemplate = GetType(tpEditDolezitostOsoby)
    End Sub
End Class
End Namespace
