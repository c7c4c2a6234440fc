' Error details as a flat list of validation messages, which GetAllErrors joins one per line.
Namespace Sds.API.Models
Public Class ErrorData
    Implements IErrorDescription

    Public Property Validation As String()

    Public Function GetAllErrors() As String Implements IErrorDescription.GetAllErrors
        Return String.Join(vbCrLf, Me.Validation)
    End Function
End Class
End Namespace
