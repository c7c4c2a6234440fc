''' <summary>
''' Holds one record with no logic: two Guids, a date, three text fields and two Decimal amounts,
''' Povodna and Nova.
''' </summary>
Public Class FenrevelAnalytikaCena
    Public Property KatalogOid As Guid
    Public Property Oid As Guid
    Public Property Datum As Date
    Public Property Kod As String
    Public Property Produkt As String
    Public Property Typ As String
    Public Property Povodna As Decimal
    Public Property Nova As Decimal
End Class
