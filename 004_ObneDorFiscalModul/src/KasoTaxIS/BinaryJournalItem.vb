' Holds one journal record as plain settable properties with no logic or validation: a timestamp,
' two integer numbers, two Sumar amounts, three Dph groups of three decimals each, Dph0Spolu, and
' a string ID.
Namespace KasoTaxIS
Public Class BinaryJournalItem
    Public Property DatumCas As Date
    Public Property Cislo As Integer
    Public Property CisloDU As Integer
    Public Property Sumar As Decimal
    Public Property SumarHruby As Decimal
    Public Property Dph1Spolu As Decimal
    Public Property Dph1Bez As Decimal
    Public Property Dph1 As Decimal
    Public Property Dph2Spolu As Decimal
    Public Property Dph2Bez As Decimal
    Public Property Dph2 As Decimal
    Public Property Dph3Spolu As Decimal
    Public Property Dph3Bez As Decimal
    Public Property Dph3 As Decimal
    Public Property Dph0Spolu As Decimal
    Public Property ID As String
End Class
End Namespace
