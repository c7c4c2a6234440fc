''' <summary>
''' Like DokladItem but Cislo is a String, and it has no ID or Total.
''' </summary>
Public Class NeodoslanyDokladItem
    Public Property Cislo As String
    Public Property Suma As Decimal
    Public Property Typ As String
    Public Property Datum As Date
End Class
