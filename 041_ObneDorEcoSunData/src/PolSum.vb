''' <summary>
''' Plain mutable record of public fields with no logic: Decimal amounts, an Integer, an eTpoh
''' value, Boolean flags, three Guid keys and a Date, all filled and read by callers.
''' </summary>
Public Class PolSum
    Public SumPrijem As Decimal
    Public SumVydaj As Decimal
    Public SumVydajBezDPH As Decimal
    Public SumPrijemBezDPH As Decimal
    Public SumON As Decimal
    Public PocStav As Decimal
    Public Stav As Decimal
    Public Denny As Decimal
    Public ObdobieMesiac As Integer
    Public Tpoh As eTpoh
    Public PIOP As Boolean
    Public DL As Boolean
    Public FA As Boolean
    Public KartaOid As Guid
    Public KatalogOid As Guid
    Public ZakazkaOid As Guid
    Public Datum As Date
    Public NezavislaPriemCena As Boolean
End Class
