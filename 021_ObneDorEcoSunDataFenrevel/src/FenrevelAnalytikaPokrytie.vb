''' <summary>
''' Carries just two Date values, Od and DoDna, with no check on their order.
''' </summary>
Public Class FenrevelAnalytikaPokrytie
    Public Property Od As Date
    Public Property DoDna As Date
End Class
