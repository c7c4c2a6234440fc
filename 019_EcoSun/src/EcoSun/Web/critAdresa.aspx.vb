' Detail page that, when its ucEditAdresa control raises PredInit, tells that control which data
' type and edit template to use.
Option Explicit On
Option Strict On

Namespace EcoSun.Web
Public Class DetailAdresa
    Inherits bAspPageDetail


    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditAdresa.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tAdresa)
        ucEditControl.EditTemplate = GetType(tpEditAdresa)
    End Sub
End Class
End Namespace
