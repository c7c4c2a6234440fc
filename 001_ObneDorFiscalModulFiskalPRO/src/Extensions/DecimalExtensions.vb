' Rounds decimals half away from zero, and finds how far an amount's hundredths digit is from the
' nearest five-cent step.
Imports System.Runtime.CompilerServices

Namespace Extensions
Public Module DecimalExtensions
    <Extension()>
    Public Function Zaokruhli(ByVal hodnota As Decimal, Optional ByVal pocetDesatinnychMiest As Int32 = 6) As Decimal
        Return Math.Round(hodnota, pocetDesatinnychMiest, MidpointRounding.AwayFromZero)
    End Function

    <Extension()>
    Public Function DajCentovyRozdiel(ByVal hodnota As Decimal) As Decimal
        ' The N3 text has three decimals (already rounded to three). The substring keeps the
        ' tenths and hundredths digits, and the second of these is parsed as a number.
        Dim vstupStr = hodnota.ToString("N3")
        vstupStr = vstupStr.Substring(vstupStr.Length - 3, 2)

        Dim prvaNenula = CInt(Convert.ToInt32(vstupStr(1)) - Convert.ToInt32("0"c))

        Dim centyOriginalneZaokruhlene As Decimal

        ' 0–2 round down to 0, 3–7 go to 5 cents and 8–9 go to 10 cents. For example, 12.347 gives
        ' digit 4, so 0.05 − 0.04 = 0.01, while −12.347 gives −0.01.
        Select Case prvaNenula
            Case 0 To 2
                centyOriginalneZaokruhlene = 0
            Case 3 To 7
                centyOriginalneZaokruhlene = 0.05D
            Case Else 'From 8 To 9
                centyOriginalneZaokruhlene = 0.1D
        End Select

        Dim centyRozdiel As Decimal = centyOriginalneZaokruhlene - (CDec(prvaNenula) * 0.01D)

        If hodnota < 0 Then centyRozdiel = -centyRozdiel

        Return centyRozdiel

    End Function

End Module
End Namespace
