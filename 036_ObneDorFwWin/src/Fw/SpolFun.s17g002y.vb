' s17g002y: written from its callers (002 ShopPredajMini.ZobrazSumaCelkom: the receipt total shown on the big label;
' 002 EditShopPredaj.7 the same for the sale window): an amount as money text with two decimals, as 018's ToCurrency.
Partial Public Module SpolFun
    ''' <summary>The amount with two decimals and the currency symbol (ExtensionsDecimal.ToCurrency).</summary>
    Public Function Format2Currency(ByVal lSuma As Decimal) As String
        Return lSuma.ToCurrency()
    End Function
End Module
