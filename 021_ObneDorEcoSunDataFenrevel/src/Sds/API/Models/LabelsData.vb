' Holds a transaction number paired with a Result string.
Namespace Sds.API.Models
Public Class LabelsData
    Public Property TransactionNum As ULong
    Public Property Result As String
End Class
End Namespace
