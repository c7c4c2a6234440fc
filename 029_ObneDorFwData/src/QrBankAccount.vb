''' <summary>
''' Holds an IBAN and an optional BIC, which is Nothing when omitted.
''' </summary>
Public Class QrBankAccount
    Public IBAN As String
    Public BIC As String

    Public Sub New(IBAN As String, Optional BIC As String = Nothing)
        Me.IBAN = IBAN
        Me.BIC = BIC
    End Sub
End Class
