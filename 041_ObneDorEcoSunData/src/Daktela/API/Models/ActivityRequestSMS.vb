' SMS activity request that adds number, text and scheduled time. Its Overloads ToString hides the
' base one and does not override it, so the declared variable type picks which one runs.
Namespace Daktela.API.Models
    Public Class ActivityRequestSMS
        Inherits ActivityRequest

        ' SMS
        Public Property number As String
        Public Property text As String
        Public Property scheduledTime As Date
        Public Overloads Function ToString(prebehloOk As Boolean) As String
            Return $"Odosielanie SMS na číslo {vbCrLf}""{number}""{vbCrLf} s textom {vbCrLf}""{text}""{vbCrLf} bolo {If(prebehloOk, String.Empty, "ne")}úspešné"
        End Function

    End Class
End Namespace
