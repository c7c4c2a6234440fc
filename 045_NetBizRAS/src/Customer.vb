' Plain data holders for a customer record. Customer carries identity, company and tax numbers,
' contact details, one billing address, a discount and two flags, while CustomerLogin keeps only
' personal and contact details. No validation or behaviour is coded here.
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.EcoSun.Data

Imports NetBizRAS.Utilities.EnumFunctions

Public Class Customer
    Public property CustomerId As Guid
    Public property CustomerType As CustomerType
    Public Property CustomerName As String
    Public Property TitlePrefix As String
    Public Property FirstName As String
    Public Property LastName As String
    Public Property TitleSuffix As String
    Public Property RegistrationNumber As String
    Public Property VATIdentificationNumber As String
    Public Property TaxIdentificationNumber As String
    Public Property Currency As String
    Public Property PhoneNumber As String
    Public Property MobileNumber As String
    Public Property EmailAddress As String
    ''' <summary>
    ''' Starts as Nothing until assigned, so callers must check it before reading Street, Town or
    ''' the other address members.
    ''' </summary>
    Public Property BillingAddress As CustomerAddress
    Public Property PercentualDiscount As Decimal
    Public Property IsDisabled As Boolean
    Public Property Eshop As Boolean

End Class

Public NotInheritable Class CustomerAddress
    Public Property AddressId As Guid
    Public Property Street As String
    Public Property Town As String
    Public Property Postcode As String
    Public Property CountryCode As String
End Class

''' <summary>
''' Holds public fields rather than properties, so code that enumerates or binds only to properties
''' will not see these members.
''' </summary>
Public NotInheritable Class CustomerLogin
    Public TitlePrefix As String
    Public FirstName As String
    Public LastName As String
    Public TitleSuffix As String
    Public EmailAddress As String
    Public PhoneNumber As String
    Public MobileNumber As String
End Class
