' Detail page that gives its edit control the tDovodVyradenia data type and the matching edit
' template whenever the control raises PredInit.
Option Explicit On
Option Strict On

Namespace EcoSun.Web
Public Class DetailDovodVyradenia
    Inherits bAspPageDetail


    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditDovodVyradenia.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tDovodVyradenia)
        ucEditControl.EditTemplate = GetType(tpEditDovodVyradenia)
    End Sub
End Class
End Namespace
