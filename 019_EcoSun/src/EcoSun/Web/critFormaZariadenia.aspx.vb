' Detail page that gives its edit control the tFormaZariadenia data type and the matching edit
' template whenever the control raises PredInit.
Option Explicit On
Option Strict On

Namespace EcoSun.Web
Public Class DetailFormaZariadenia
    Inherits bAspPageDetail


    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditFormaZariadenia.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tFormaZariadenia)
        ucEditControl.EditTemplate = GetType(tpEditFormaZariadenia)
    End Sub
End Class
End Namespace
