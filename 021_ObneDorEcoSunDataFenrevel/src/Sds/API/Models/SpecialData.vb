' A single string pair, stored in KeyAs and ValueAs.
Namespace Sds.API.Models
Public Class SpecialData
    Public Property KeyAs As String
    Public Property ValueAs As String
End Class
End Namespace
