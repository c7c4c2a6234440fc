''' <summary>
''' Detached copy of a tSklad record's Oid, Cislo, Nazov and Neviazany flag, built by NaplnSklad.
''' </summary>
Public Class Sklad
    Public Property Oid As System.Guid
    Public Property Cislo As String
    Public Property Nazov As String
    Public Property Neviazany As Boolean
End Class
