' Written for the build: one fiscal receipt read back from the binary journal (VratParagonyPoslednehoObchodnehoDna),
' the fields FM.5's VratBinaryJournalItem fills and 041's FiscalEcoSun copies.
Namespace ElcomTcp

Public Class BinaryJournalItem
    Public Property DatumCas As DateTime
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
