''' <summary>
''' Plain data holders for a price list, the customers it covers and its per-product prices; they
''' hold no logic.
''' </summary>
Public Class PriceList
    Public Property Id As Guid
    Public Property Name As String
    Public Property Type As PriceListType
    Public Property ValidFrom As Date
    Public Property ValidTo As Date
    Public Property Currency As String
    Public Property PriceLevel As Integer

    ''' <summary>
    ''' Both lists start empty, not Nothing, so items can be added at once.
    ''' </summary>
    Public Property Customers As New List(Of PriceListCustomer)
    Public Property PriceListItems As New List(Of PriceListItem)
End Class
Public Class PriceListCustomer
    Public Property CustomerId As Guid
    Public Property PrevadzkaId As Guid
End Class

Public Class PriceListItem
    Public Property ProductId As Guid
    Public Property Price As Decimal
    Public Property PriceVAT As Decimal
End Class
