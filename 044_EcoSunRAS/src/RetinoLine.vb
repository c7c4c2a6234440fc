''' <summary>
''' A line of a Retino credit note (CreditNote.lines), as RetinoHelper reads and builds it; names as the payload's JSON keys.
''' </summary>
Public Class Line
    Public Property product_id As String
    Public Property name As String
    Public Property [variant] As String
    Public Property amount As Decimal
    Public Property price As Decimal
End Class

''' <summary> The refund's bank account of a Retino credit note (CreditNote.bank_account); nothing reads its fields. </summary>
Public Class BankAccount
End Class
