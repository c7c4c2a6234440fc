''' <summary>
''' Plain data classes with no logic: Retino carries a timestamp, an event type string and one
''' CreditNote, which nests a bank account, customer details and a list of lines.
''' </summary>
Public Class Retino
    Public Property created_at As DateTime
    Public Property event_type As String
    Public Property credit_note As CreditNote
End Class

Public Class CreditNote
    Public Property id As String
    Public Property ticket_id As String
    Public Property stock As Boolean
    Public Property currency As String
    Public Property language As String
    Public Property order_id As String
    Public Property variable_symbol As String
    Public Property bank_account As BankAccount
    Public Property customer As _Customer
    ''' <summary>
    ''' This auto-property has no initialiser, so lines stays Nothing until a caller or deserializer
    ''' assigns a list.
    ''' </summary>
    Public Property lines As List(Of Line)
End Class

Public Class _Customer
    Public Property city As String
    Public Property name As String
    Public Property street As String
    Public Property country As String
    Public Property postal_code As String
    Public Property house_number As String
    Public Property company_id As String
    Public Property company_vat_number As String
End Class
