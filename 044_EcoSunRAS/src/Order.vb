''' <summary>
''' Plain data containers describing a sales order at several levels of detail, with no logic beyond
''' setting up lists in constructors. Order carries what is needed to submit an order, and OrderItem
''' is one line of it. OrderInfo adds status, invoices, parcels and extra totals for reading an
''' order back. OrderState is a reduced view holding only identifiers, status and parcels.
''' </summary>
Public Class Order
    Public Property OrderId As Guid
    Public Property OrderNumber As String
    Public Property InternalOrderNumber As String
    Public Property DocumentType As String
    Public Property Customer As Customer
    Public Property Currency As String
    Public Property DeliveryMethod As String
    Public Property PaymentMethod As ePaymentMethod
    Public Property BillingAddress As CustomerAddress
    Public Property ShippingAddress As CustomerAddress
    Public Property Consignee As CompanyBranch
    Public Property PacketaPickupPoint As String
    Public Property Items As List(Of OrderItem)
    Public Property Created As Date
    Public Property ExpeditionDate As Date
    Public Property Comment As String
    Public Property TotalPrice As Decimal
    Public Property TotalPriceVAT As Decimal
    Public Property ParcelShopID As String
    Public Property ProfitCentreCode As String
    Public Property CustomerCardNumber As String
    Public Property AppliedCredit As Decimal
    Public Property NewCredit As Decimal

    ''' <summary>
    ''' Items begins as an empty list, so lines can be appended with Items.Add straight after
    ''' construction; assigning Nothing to Items later would undo this.
    ''' </summary>
    Public Sub New()
        Me.Items = New List(Of OrderItem)
    End Sub

End Class

''' <summary>
''' One order line; the same type is used in both Order.Items and OrderInfo.Items, so any field
''' added here appears in both.
''' </summary>
Public Class OrderItem
    Public Property ProductId As Guid
    Public Property ProductCode As String
    Public Property ProductName As String
    Public Property StockCode As String
    Public Property Quantity As Decimal
    Public Property MeasureUnit As String
    Public Property UnitPrice As Decimal
    Public Property UnitPriceVAT As Decimal
    ''' <summary>
    ''' The FC prices are separately stored values; nothing here derives them from UnitPrice or
    ''' UnitPriceVAT, so callers must fill each one.
    ''' </summary>
    Public Property UnitPriceFC As Decimal
    Public Property UnitPriceVATFC As Decimal
    Public Property IsDiscount As Boolean
    Public Property Weight As Decimal
    Public Property VATRate As Decimal
    Public Property Comment As String
    Public Property Delivered As Decimal
    Public Property DeliveredCorrection As Decimal
End Class

Public Class OrderInfo
    Public Property OrderId As Guid
    Public Property OrderNumber As String
    Public Property InternalOrderNumber As String
    Public Property Customer As CustomerInfo
    Public Property DeliveryMethod As String
    Public Property PaymentMethod As ePaymentMethod
    Public Property Status As OrderStatus
    Public Property StatusOD As String
    Public Property BillingAddress As CustomerAddress
    Public Property ShippingAddress As CustomerAddress
    Public Property Consignee As CompanyBranchInfo
    Public Property PacketaPickupPoint As String
    Public Property Items As List(Of OrderItem)
    Public Property Invoices As List(Of InvoiceFromOrder)
    Public Property Parcels As List(Of Parcel)
    Public Property Created As Date
    Public Property ExpeditionDate As Date
    Public Property Comment As String
    Public Property TotalPrice As Decimal
    Public Property TotalPriceVAT As Decimal
    Public Property TotalPriceVATFC As Decimal
    Public Property TotalPriceFC As Decimal

    ''' <summary>
    ''' Only Items is created here; Invoices and Parcels stay Nothing until something assigns them.
    ''' </summary>
    Public Sub New()
        Me.Items = New List(Of OrderItem)
    End Sub
End Class

Public NotInheritable Class OrderState
    Public Property OrderId As Guid
    Public Property OrderNumber As String
    Public Property InternalOrderNumber As String
    Public Property Status As OrderStatus
    Public Property StatusOD As String
    Public Property Parcels As List(Of Parcel)

    ''' <summary>
    ''' Parcels starts empty, so a state with no parcels yet has a zero-length list rather than
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        Me.Parcels = New List(Of Parcel)
    End Sub
End Class

Public NotInheritable Class Parcel
    Public Property ParcelNumber As String
End Class
