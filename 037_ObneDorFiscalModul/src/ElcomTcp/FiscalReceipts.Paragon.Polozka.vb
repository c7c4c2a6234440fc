' Holds one receipt line as Paragon stores, totals, prints and journals it; Typ decides whether
' the line price adds to or subtracts from its VAT band total.
Namespace ElcomTcp
    Partial Public Class Paragon
        Private Structure Polozka
            Public IDPolozky As String
            Public Nazov As String
            Public Mnozstvo As Double
            Public JednotkovaCena As Double
            Public Cena As Double
            Public SadzbaDPH As String
            Public NazovMnozstva As String
            Public Poznamka As String
            Public Typ As ePolozkaTyp
            '  -Normálny predaj
            '  -Storno
            '  -Vratný obal 
        End Structure


    End Class
End Namespace
