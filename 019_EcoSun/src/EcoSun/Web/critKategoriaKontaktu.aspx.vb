' Three detail pages, numbered 1 to 3, follow one pattern. Each handles the PredInit event of its
' own ucEdit control and assigns the data type and edit template that carry the same number, so
' the three pages differ only in those two types.
Option Explicit On
Option Strict On

Namespace EcoSun.Web
Public Class DetailKategoriaKontaktu1
    Inherits bAspPageDetail


    ''' <summary>
    ''' The type and the template must carry the same number as the class, for example
    ''' tKategoriaKontaktu1 with tpEditKategoriaKontaktu1.
    ''' </summary>
    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditKategoriaKontaktu1.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tKategoriaKontaktu1)
        ucEditControl.EditTemplate = GetType(tpEditKategoriaKontaktu1)
    End Sub
End Class

Public Class DetailKategoriaKontaktu2
    Inherits bAspPageDetail


    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditKategoriaKontaktu2.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tKategoriaKontaktu2)
        ucEditControl.EditTemplate = GetType(tpEditKategoriaKontaktu2)
    End Sub
End Class

Public Class DetailKategoriaKontaktu3
    Inherits bAspPageDetail


    Private Sub ucEditOrganizacia_PredInit(ucEditControl As ucEdit) Handles ucEditKategoriaKontaktu3.PredInit
        ucEditControl.TypTabulky = GetType(ObneDor.EcoSun.Data.tKategoriaKontaktu3)
        ucEditControl.EditTemplate = GetType(tpEditKategoriaKontaktu3)
    End Sub
End Class
End Namespace
