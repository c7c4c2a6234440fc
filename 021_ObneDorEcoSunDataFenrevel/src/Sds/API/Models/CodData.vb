' Plain property bag holding an amount, its currency, account identifiers in several formats and a
' variable symbol.
Namespace Sds.API.Models
Public Class CodData
    Public Property Value As Double?
    Public Property Currency As String
    Public Property AccountPrefix As String
    Public Property AccountNumber As String
    Public Property AccountBankCode As String
    Public Property AccountIban As String
    Public Property SwiftCode As String
    Public Property VariableSymbol As String
End Class
End Namespace
