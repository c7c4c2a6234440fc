Public Module ExtensionsDecimal

    ''' <summary>
    ''' The decimal separator and currency symbol come from the current thread culture, so the
    ''' output changes with it. Trim drops the trailing space if the symbol is empty.
    ''' </summary>
    <Runtime.CompilerServices.Extension()>
    Function ToCurrency(Cislo As Decimal) As String
        'Vrati zadanou hodnotu Cislo ve tvaru s desetinnými místy a token měny, tedy: 12 345, 67 Kč
        'Pozor, je tam vysoce ceskoslovenska mezera oddelujici tisice
        Return String.Format("{0:# ##0.00} {1}", Cislo, System.Globalization.NumberFormatInfo.CurrentInfo.CurrencySymbol).Trim
    End Function

    <Runtime.CompilerServices.Extension()>
    Function ToStringInvariant(Cislo As Decimal, Optional RoundDesatiny As Integer = -1, Optional FormatDesatiny As Integer = -1) As String
        'Vrati zadanou hodnotu Cislo v evropskem tvaru s desetinnou teckou, volitelne pak s pozadovanym limitem zaokrouhleni a poctem desetinnych mist ve vystupu
        Dim A As String
        If RoundDesatiny = -1 Then
            A = Convert.ToString(Cislo, System.Globalization.CultureInfo.InvariantCulture)
        ElseIf RoundDesatiny = 999 Then
            A = Convert.ToString(Cislo, System.Globalization.CultureInfo.InvariantCulture)
        Else
            ' Away from zero, 2.345 with 2 places gives "2.35" and -2.345 gives "-2.35".
            A = Convert.ToString(Math.Round(Cislo, RoundDesatiny, MidpointRounding.AwayFromZero), System.Globalization.CultureInfo.InvariantCulture)
        End If

        ' Only pads and never truncates: "1.5" with 3 gives "1.500", while "1.2345" with 2 stays
        ' unchanged.
        If FormatDesatiny > 0 Then
            ' An integer such as "12" becomes "12." so the split below has a second part to count.
            If Not A.Contains(".") Then A &= "."
            Dim DesatinnaMista As Integer = A.Split("."c)(1).Length
            Dim DoplnitDesatinychMist As Integer = FormatDesatiny - DesatinnaMista
            If DoplnitDesatinychMist > 0 Then
                Dim sNuly As String = StrDup(DoplnitDesatinychMist, "0"c)
                A &= sNuly
            End If
        End If

        Return A
    End Function

End Module
