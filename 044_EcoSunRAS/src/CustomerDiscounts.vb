''' <summary>
''' Holds a customer's Decimal discount and turnover figures, an Integer price level and
''' ProductGroupDiscount entries; CustomerDiscountsAndPrices inherits it.
''' </summary>
Public Class CustomerDiscounts
    Public Property CustomerId As Guid
    Public Property PercentualDiscount As Decimal
    Public Property Turnover As Decimal
    Public Property TurnoverDiscount As Decimal
    Public Property PriceLevel As Integer
    Public Property ProductGroupDiscounts As List(Of ProductGroupDiscount)

End Class
