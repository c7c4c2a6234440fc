''' <summary>
''' Input shape for writing a customer. It repeats Customer's identity and contact members and adds
''' a parent customer id and further addresses beside the billing one, but has no currency, discount
''' or status flags.
''' </summary>
Public Class CustomerWriteModel
    Public Property CustomerId As Guid
    Public Property CustomerParentId As Guid
    Public Property CustomerType As CustomerType
    Public Property TitlePrefix As String
    Public Property FirstName As String
    Public Property LastName As String
    Public Property TitleSuffix As String
    Public Property CustomerName As String
    Public Property RegistrationNumber As String
    Public Property VATIdentificationNumber As String
    Public Property TaxIdentificationNumber As String
    Public Property PhoneNumber As String
    Public Property MobileNumber As String
    Public Property EmailAddress As String
    Public Property BillingAddress As CustomerAddress
    ''' <summary>
    ''' Created as an empty list with each instance, so callers can add addresses straight away
    ''' without a null check.
    ''' </summary>
    Public Property Addresses As New List(Of CustomerAddress)
End Class
