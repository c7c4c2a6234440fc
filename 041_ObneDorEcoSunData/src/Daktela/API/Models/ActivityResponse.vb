' Empty base class for activity responses; ActivityResponseSMS derives from it.
Namespace Daktela.API.Models
    Public Class ActivityResponse
    End Class
End Namespace
