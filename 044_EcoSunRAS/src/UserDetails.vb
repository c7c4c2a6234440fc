''' <summary>
''' Plain property bags with no logic: customer identity, tax and contact fields keyed by a Guid,
''' and an invoice's Guid paired with a numeric invoice number.
''' </summary>
Public Class CustomerInfo
    Public Property CustomerId As Guid

    Public Property RegistrationNumber As String

    Public Property CompanyName As String

    Public Property VATIdentificationNumber As String

    Public Property TaxIdentificationNumber As String

    Public Property Phone As String

    Public Property Mobile As String

    Public Property Email As String

End Class

Public Class InvoiceFromOrder
    Public Property InvoiceId As Guid

    Public Property InvoiceNumber As Long
End Class
