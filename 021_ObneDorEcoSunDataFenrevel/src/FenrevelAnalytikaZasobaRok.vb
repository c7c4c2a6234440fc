''' <summary>
''' Plain record tying card, catalog and warehouse ids to an opening balance and a price array.
''' </summary>
Public Class FenrevelAnalytikaZasobaRok
  Public Property KartaOid As Guid
  Public Property KatalogOid As Guid
  Public Property ProduktKluc As String
  Public Property MJ As String
  Public Property SkladOid As Guid
  Public Property PociatocnyStav As Decimal
  ''' <summary>
  ''' Upper bound 12 yields thirteen elements, indices 0 to 12.
  ''' </summary>
  Public Property Ceny As Decimal() = New Decimal(12) {}

End Class
