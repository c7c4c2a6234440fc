''' <summary>
''' Sealed record pairing a product Guid and ProductPriceType with Price and PriceVAT amounts.
''' </summary>
Public NotInheritable Class CustomerProductPrice
    Public Property ProductId As Guid
    Public Property PriceType As ProductPriceType
    Public Property Price As Decimal
    Public Property PriceVAT As Decimal
End Class
