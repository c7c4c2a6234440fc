''' <summary>
''' Holds one settable record with no logic. CenaDenna is its only nullable member and stays Nothing
''' until assigned, while Stav and Cena default to zero, so only CenaDenna can tell "unset" apart
''' from zero.
''' </summary>
Public Class FenrevelAnalytikaZasoba
    Public Property CenaDenna As Decimal?
    Public Property KatalogOid As Guid
    Public Property ObdobieCeny As Integer
    Public Property Rok As String
    Public Property Datum As Date
    Public Property KartaOid As Guid
    Public Property ProduktKluc As String
    Public Property Kod As String
    Public Property Produkt As String
    Public Property MJ As String
    Public Property Sklad As String
    Public Property SkladOid As Guid
    Public Property Stav As Decimal
    Public Property Cena As Decimal
End Class
