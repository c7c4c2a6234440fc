' Login request and response shapes: username, password and an integer only_token going out, and
' an error list, result string, server time, time and timezone coming back.
Namespace Daktela.API.Models


    Public Class LoginRequest
        Public Property username As String

        Public Property password As String

        Public Property only_token As Integer
    End Class

    Public Class LoginResponse
        Public Property [error] As List(Of String)

        Public Property result As String

        Public Property serverTime As Date

        Public Property time As Date

        Public Property timezone As String
    End Class
End Namespace
