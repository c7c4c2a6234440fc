' Detail page whose ucEdit control, in its PredInit event, is given the tZdrojOsoby table type and
' the tpEditZdrojOsoby template.
Imports System.Web.UI.WebControls

Namespace EcoSun.Web
Public Class DetailZdrojOsoby
    Inherits bAspPageDetail

    Protected WithEvents ucEditZdrojOsoby As ucEdit

    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditZdrojOsoby.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tZdrojOsoby)
        ucEditControl.EditTemplate = GetType(tpEditZdrojOsoby)
    End Sub

End Class
End Namespace
