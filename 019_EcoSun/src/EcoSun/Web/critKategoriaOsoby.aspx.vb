' Three detail pages, numbered 1 to 3, follow one pattern. Each handles the PredInit event of its
' own ucEdit control and assigns the data type and edit template that carry the same number, so
' the three pages differ only in those two types.
Option Explicit On
Option Strict On

Namespace EcoSun.Web
Public Class DetailKategoriaOsoby1
    Inherits bAspPageDetail


    ''' <summary>
    ''' The type and the template must carry the same number as the class, for example
    ''' tKategoriaOsoby1 with tpEditKategoriaOsoby1.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditKategoriaOsoby1.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tKategoriaOsoby1)
        ucEditControl.EditTemplate = GetType(tpEditKategoriaOsoby1)
    End Sub
End Class

Public Class DetailKategoriaOsoby2
    Inherits bAspPageDetail


    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditKategoriaOsoby2.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tKategoriaOsoby2)
        ucEditControl.EditTemplate = GetType(tpEditKategoriaOsoby2)
    End Sub
End Class

Public Class DetailKategoriaOsoby3
    Inherits bAspPageDetail


    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditKategoriaOsoby3.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tKategoriaOsoby3)
        ucEditControl.EditTemplate = GetType(tpEditKategoriaOsoby3)
    End Sub
End Class
End Namespace
