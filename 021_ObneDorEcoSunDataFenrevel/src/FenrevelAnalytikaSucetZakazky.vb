' Plain data holder of summed revenue, costs and item count for one order over a date range.
Option Strict On

Public Class FenrevelAnalytikaSucetZakazky
    Public Property ZakazkaOid As Guid
    Public Property Rok As String
    Public Property Od As Date
    Public Property DoDna As Date
    Public Property Vynosy As Decimal
    Public Property Naklady As Decimal
    Public Property Polozky As Integer
End Class
