''' <summary>
''' Holds a Guid order identifier, flags for customer creation and update, and decimal differences
''' in total price and VAT.
''' </summary>
Public NotInheritable Class OrderWriteResult
    Public Property OasisOrderId As Guid
    Public Property CustomerCreated As Boolean
    Public Property CustomerUpdated As Boolean
    Public Property TotalPriceDifference As Decimal
    Public Property TotalPriceVatDifference As Decimal
End Class
