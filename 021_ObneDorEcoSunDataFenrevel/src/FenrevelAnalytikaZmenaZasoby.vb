''' <summary>
''' Plain record of one quantity change on a given date, with no logic of its own.
''' </summary>
Public Class FenrevelAnalytikaZmenaZasoby
  Public Property Datum As Date
  Public Property Mnozstvo As Decimal

End Class
