' Groups one CodData with an array of SpecialData entries.
Namespace Sds.API.Models
Public Class ServicesData
    Public Property Cod As CodData
    Public Property Specials As SpecialData()
End Class
End Namespace
