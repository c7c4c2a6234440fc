''' <summary>
''' Plain settable record: Integer Cislo, String Typ and ID, a Date, and Decimal Suma and Total.
''' </summary>
Public Class DokladItem
    Public Property Cislo As Integer
    Public Property Suma As Decimal
    Public Property Typ As String
    Public Property Datum As Date
    Public Property ID As String
    Public Property Total As Decimal
End Class
