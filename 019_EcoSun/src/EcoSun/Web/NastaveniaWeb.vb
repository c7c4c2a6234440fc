' Per-user display settings on top of the inherited Nastavenia base: skin index defaulting to 0
' and font index defaulting to 1 (normal). Skiny.Ulozit and Skiny.Nacitaj copy these values to and
' from it.
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
  Public Class NastaveniaWeb
    Inherits Classes.Nastavenia

    Private _skinIndex As Integer = 0
    Private _fontIndex As Integer = 1

    Public Property SkinIndex As Integer
      Get
        Return _skinIndex
      End Get
      Set(value As Integer)
        _skinIndex = value
      End Set
    End Property


    Public Property FontIndex As Integer
      Get
        Return _fontIndex
      End Get
      Set(value As Integer)
        _fontIndex = value
      End Set
    End Property

  End Class
End Namespace
