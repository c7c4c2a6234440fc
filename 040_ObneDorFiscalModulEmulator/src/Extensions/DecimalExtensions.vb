' Decimal helpers. Zaokruhli rounds to six decimals by default, with midpoints going away from
' zero. DajCentovyRozdiel returns the adjustment that moves an amount to the nearest five cents,
' judged only by its hundredths digit.
Option Strict Off
Option Explicit On

Namespace Extensions
Public Module DecimalExtensions

    <System.Runtime.CompilerServices.Extension()>
    Public Function Zaokruhli(hodnota As Decimal, Optional pocetDesatinnychMiest As Integer = 6) As Decimal
        Return Math.Round(hodnota, pocetDesatinnychMiest, MidpointRounding.AwayFromZero)
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function DajCentovyRozdiel(hodnota As Decimal) As Decimal

        Dim textCiastky As String = hodnota.ToString("N3")
        Dim rozdiel As Integer

        textCiastky = textCiastky.Substring(textCiastky.Length - 3, 2)

        ' Converting a Char to Int32 gives its character code, so subtracting the code of '0'
        ' leaves the digit. For 12.347, "N3" gives "12.347", the two characters before the last
        ' one are "34", and the digit is 4.
        rozdiel = Convert.ToInt32(textCiastky(1)) - Convert.ToInt32("0"c)

        Dim zaokruhlenie As Decimal
        Select Case rozdiel
            Case 0 To 2
                zaokruhlenie = 0
            Case 3 To 7
                zaokruhlenie = 0.05D
            Case Else
                zaokruhlenie = 0.1D
        End Select

        ' Digit 4 gives 0.05 − 0.04 = +0.01, so 12.34 goes to 12.35. Digit 8 gives +0.02 and digit
        ' 1 gives −0.01.
        Dim aktualneZaokruhlenie = zaokruhlenie - rozdiel * 0.01D

        If hodnota < 0 Then
            aktualneZaokruhlenie = -aktualneZaokruhlenie
        End If

        Return aktualneZaokruhlenie
    End Function
End Module
End Namespace
