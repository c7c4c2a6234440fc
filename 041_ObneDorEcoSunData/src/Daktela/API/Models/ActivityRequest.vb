' Fixed SMS activity request fields with a ToString(Boolean) that puts "ne" in front on failure,
' so False gives "neúspešne:  - SMS".
Namespace Daktela.API.Models
    Public Class ActivityRequest
        Public ReadOnly Property type As String = "SMS"
        Public ReadOnly Property queue As String = "7000"
        Public ReadOnly Property action As String = "CLOSE"
        Public Shadows Function ToString(prebehloOk As Boolean) As String
            Dim stav As String = "úspešne: "
            If Not prebehloOk Then
                stav = $"ne{stav}"
            End If
            Return $"{stav} - {Me.type}"
        End Function
    End Class
End Namespace
