' Carries one closing record as settable properties with no logic: two dates, Long block bounds,
' Integer document bounds, two Zostatok amounts, and paired counts and sums for PD, UF, VK and VY.
' Nothing checks that a Koniec value is not below its Start.
Namespace KasoTaxIS
Public Class DennaUzavierkaItem
    Public Property Datum As Date
    Public Property DatumVytvorenia As Date
    Public Property BlokStart As Long
    Public Property BlokKoniec As Long
    Public Property ZostatokPociatocny As Decimal
    Public Property ZostatokKoncovy As Decimal
    Public Property PocetPD As Integer
    Public Property PocetUF As Integer
    Public Property PocetVK As Integer
    Public Property PocetVY As Integer
    Public Property SumaPD As Decimal
    Public Property SumaUF As Decimal
    Public Property SumaVK As Decimal
    Public Property SumaVY As Decimal
    Public Property DokladStart As Integer
    Public Property DokladKoniec As Integer
End Class
End Namespace
