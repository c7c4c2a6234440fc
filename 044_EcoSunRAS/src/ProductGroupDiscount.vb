''' <summary>
''' One Decimal percentage discount, keyed by both a product group Guid and a product Guid.
''' </summary>
Public NotInheritable Class ProductGroupDiscount
    Public Property ProductGroupId As Guid
    Public Property ProductId As Guid
    Public Property PercentualDiscount As Decimal
End Class
