''' <summary>
''' Plain data holders for a customer card, its discounts per product group, and the result of
''' writing a card; they carry no logic, so any validation happens wherever they are filled.
''' </summary>
Public Class CustomerCard
    Public Property CustomerCardNumber As String
    Public Property Name As String
    Public Property MaxPaymentRatio As Decimal
    Public Property Valid As Boolean
    Public Property Credit As Decimal
    Public Property CreditBase As Decimal
    Public Property CustomerFirstName As String
    Public Property CustomerLastName As String
    Public Property Company As Customer

    ''' <summary>
    ''' Starts as an empty list, so callers can add discounts without a null check.
    ''' </summary>
    Public Property Discounts As New List(Of CustomerCardDiscount)
End Class

Public NotInheritable Class CustomerCardDiscount
    Public Property ProductGroup As ProductGroup
    Public Property Discount As Decimal
    Public Property DiscountType As Integer
End Class

Public NotInheritable Class CustomerCardWriteResult
    Public Property OasisCustomerCardId As Guid
    Public Property CustomerCreated As Boolean
    Public Property CustomerUpdated As Boolean
End Class
