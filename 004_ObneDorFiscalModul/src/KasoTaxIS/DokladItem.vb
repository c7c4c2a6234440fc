' Plain settable properties for one entry; nothing here ties Suma to Total.
Namespace KasoTaxIS
Public Class DokladItem
    Public Property Cislo As Integer
    Public Property Suma As Decimal
    Public Property Typ As String
    Public Property Datum As Date
    Public Property ID As String
    Public Property Total As Decimal
End Class
End Namespace
