''' <summary>
''' Adds per-product CustomerProductPrice entries to all inherited discount fields.
''' </summary>
Public NotInheritable Class CustomerDiscountsAndPrices
    Inherits CustomerDiscounts
    Public Property CustomerPrices As List(Of CustomerProductPrice)
End Class
