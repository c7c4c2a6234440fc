' Rounds a number to a given count of decimals, with midpoints rounding away from zero, and
' returns it as text padded to that many decimals.
Imports ObneDor.Fw.Data

Partial Public Class VypocetTlacakSaldo

    Private Function Zaokruhli(lHodnotaObj As Object, Optional lZaokrPocMiest As Integer = 2) As String
        Dim hodnota = 0D
        ' Nothing counts as zero.
        If lHodnotaObj IsNot Nothing Then hodnota = CDec(lHodnotaObj)
        ' With two places, 2.345 becomes 2.35. A negative count skips rounding.
        If lZaokrPocMiest >= 0 Then hodnota = Math.Round(hodnota, lZaokrPocMiest, MidpointRounding.AwayFromZero)
        Dim retZaokr As String
        Select Case lZaokrPocMiest
            Case 0
                retZaokr = hodnota.ToString("0")
            Case 1
                retZaokr = hodnota.ToString("0.0")
            Case 2
                retZaokr = hodnota.ToString("0.00")
            Case 3
                retZaokr = hodnota.ToString("0.000")
            Case 4
                retZaokr = hodnota.ToString("0.0000")
            ' Counts above four are rounded but not padded. Negative counts keep the full value.
            Case Else
                retZaokr = hodnota.ToString
        End Select

        Return retZaokr
    End Function

End Class
