''' <summary>
''' Detached copy of a tColnySadzobnik record's Oid, Kod and two flags, filled by
''' NaplnColnySadzobnik.
''' </summary>
Public Class ColnySadzobnik
    Public Property Oid As System.Guid
    Public Property Kod As String
    Public Property Komodita As Boolean
    Public Property BRILETOR As Boolean

End Class
