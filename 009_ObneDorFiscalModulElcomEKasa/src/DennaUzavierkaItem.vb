''' <summary>
''' Carries one record's values as settable auto-properties with no checks: two DateTime values,
''' paired BlokStart/BlokKoniec Longs, paired DokladStart/DokladKoniec Integers, two Decimal
''' Zostatok values, and an Integer Pocet plus a Decimal Suma for each of PD, UF, VK and VY.
''' </summary>
Public Class DennaUzavierkaItem
    Public Property Datum As DateTime
    Public Property DatumVytvorenia As DateTime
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
