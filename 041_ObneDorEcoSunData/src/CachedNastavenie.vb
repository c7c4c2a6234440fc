''' <summary>
''' Holds a company name and an active flag as plain values.
''' </summary>
Public Class CachedNastavenie
    Public Property NazovFirmy As String
    Public Property Aktivne As Boolean

End Class
