' Dictionary of error messages keyed by name, formatted as lines that start with the key.
Namespace Sds.API.Models
Public Class PostErrorData
    Inherits Dictionary(Of String, String())
    Implements IErrorDescription

    Public Function GetAllErrors() As String Implements IErrorDescription.GetAllErrors
        Dim builder As New System.Text.StringBuilder()
        For Each item As KeyValuePair(Of String, String()) In Me
            ' A key with messages a and b yields "key: a", then "b" on the next line.
            builder.AppendLine($"{item.Key}: {String.Join(vbCrLf, item.Value)}")
        Next
        Return builder.ToString()
    End Function
End Class
End Namespace
