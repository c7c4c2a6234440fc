'Konkrétne téma je z pravidla viac DataObjectov
Public Class Order

    Public Property OrderId As Guid
    Public Property OrderNumber As String
    Public Property OrderDate As Date
    Public Property Customer As OrderCustomer
    Public Property Currency As String
    Public Property PaymentMethod As ePaymentMethod
    Public Property BillingAddress As CustomerAddress
    Public Property ShippingAddress As CustomerAddress
    ''' <summary>
    ''' Starts as an empty list, so items can be added at once, though the setter can still assign
    ''' Nothing.
    ''' </summary>
    Public Property Items As New List(Of OrderItem)
    ''' <summary>
    ''' Unlike OrderDate, a DateTimeOffset keeps the UTC offset of the moment it was recorded.
    ''' </summary>
    Public Property TimeCreated As DateTimeOffset

    Public Property Comment As String
    Public Property DeliveryMethod As String
    Public Property ParcelID As String

End Class

Public Class OrderCustomer

    ''' <summary>
    ''' Guid is a value type, so an unset id reads as Guid.Empty and never as Nothing.
    ''' </summary>
    Public Property CustomerId As Guid
    Public Property CustomerParentId As Guid
    Public Property CustomerType As CustomerType

    Public Property TitlePrefix As String
    Public Property FirstName As String
    Public Property LastName As String
    Public Property TitleSuffix As String
    Public Property CustomerName As String

    'V sl.obj je branchName názov prevádzky
    'Je živnostník davateľom sa zistí z toho, či je zadaná Branchname
    Public Property BranchName As String


    Public Property RegistrationNumber As String 'Business ID (IČO)
    Public Property VATIdentificationNumber As String 'VAT ID (IČ DPH)
    Public Property TaxIdentificationNumber As String 'Tax ID 

End Class

Public Class OrderItem

    Public Property ProductId As Guid
    'Variant
    Public Property ProductCode As String
    Public Property ProductName As String
    Public Property StockCode As String

    ''' <summary>
    ''' Decimal allows fractional quantities, e.g. 2.5 units.
    ''' </summary>
    Public Property UnitCount As Decimal
    Public Property UnitPrice As Decimal
    Public Property UnitPriceVAT As Decimal

    Public Property IsDiscount As Boolean

    'Deposit fee is the fee charged for product packaging
    Public Property DepositName As String
    ''' <summary>
    ''' An unset deposit price reads as 0.
    ''' </summary>
    Public Property DepositPrice As Decimal

    Public Property Comment As String

End Class

Public NotInheritable Class OrderState

    Public Property OrderId As Guid
    Public Property OrderNumber As String
    Public Property Status As OrderStatus

End Class

Public NotInheritable Class Result
    Public Property OrderWriteResult As eOrderWriteResult
End Class
