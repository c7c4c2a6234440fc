' SMS activity response that adds no members to ActivityResponse.
Namespace Daktela.API.Models
    Public Class ActivityResponseSMS
        Inherits ActivityResponse

    End Class
End Namespace
