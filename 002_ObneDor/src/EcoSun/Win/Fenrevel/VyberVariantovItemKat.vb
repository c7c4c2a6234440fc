' Combo entry for the variant selector whose display text is just Nazov.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class VyberVariantovItemKat
    Inherits ToolbarComboItem

    Public Nazov As String

    Public Overrides Function ToString() As String
        Return Me.Nazov
    End Function
End Class
End Namespace
