''' <summary>
''' Helpers for path text and decimal rounding; RoundNaPatCentov uses RoundX to round amounts to
''' 0.05 steps, keeping the sign.
''' </summary>
Friend Module Ostatne

    Friend Function AddBs(ByVal Text As String) As String
        Dim Result As String = Text
        If Text.EndsWith("\"c) = False And String.IsNullOrEmpty(Text) = False Then
            Result = Text & "\"c
        End If
        Return Result
    End Function

    Friend Function RoundX(ByVal pCislo As Decimal, ByVal pZaokruhlitNaCislo As Decimal) As Decimal
        ' Rounds half away from zero to a multiple of the step: 0.125 with step 0.05 gives 2.5,
        ' then 3, so 0.15.
        If pZaokruhlitNaCislo <> 0 Then Return Math.Round(pCislo / pZaokruhlitNaCislo, 0, MidpointRounding.AwayFromZero) * pZaokruhlitNaCislo
        Return Math.Round(pCislo, 0, MidpointRounding.AwayFromZero)
    End Function

    Friend Function RoundNaPatCentov(ByVal pCislo As Decimal) As Decimal
        Dim jeZaporne As Boolean = pCislo < 0
        pCislo = Math.Abs(pCislo)
        ' Nonzero amounts up to 0.02 would round to 0, so they become 0.05 instead, and -0.01
        ' gives -0.05.
        If pCislo > 0 AndAlso pCislo <= 0.02D Then Return 0.05D * (If(jeZaporne = False, 1, -1))
        Return RoundX(pCislo, 0.05D) * (If(jeZaporne = False, 1, -1))
    End Function

End Module
