Imports System.Globalization
Imports System.Runtime.CompilerServices


Public Module ExtensionsDecimal

    ''' <summary>
    ''' vráti číslo ako string naformátovaný ako mena
    ''' </summary>
    <Extension>
    Public Function ToCurrency(Cislo As Decimal) As String
        ' The decimal separator follows the current culture; Trim drops the trailing space
        ' when the culture has no currency symbol.
        Return $"{Cislo:# ##0.00} {NumberFormatInfo.CurrentInfo.CurrencySymbol}".Trim
    End Function

    ''' <summary>
    ''' vráti Decimal ako string s punkou namiesto čiarky
    ''' </summary>
    ''' <param name="Cislo">číslo</param>
    ''' <param name="RoundDesatiny">počet desatinných miest. Ak 999, nerobi asi zaokruhlenie.</param>
    ''' <param name="FormatDesatiny">Počet desatinných miest. Napr. double 14 dá ako string 14.00. Vhodné na ISDOC.</param>
    <Extension>
    Public Function ToStringInvariant(Cislo As Decimal, Optional RoundDesatiny As Integer = -1, Optional FormatDesatiny As Integer = -1) As String
        Dim str As String
        ' -1 and 999 both skip rounding; any other value goes to Math.Round, which throws
        ' outside 0 to 28.
        If RoundDesatiny = -1 Then
            str = Convert.ToString(Cislo, CultureInfo.InvariantCulture)
        ElseIf RoundDesatiny = 999 Then
            ' ponechaj cele cislo
            str = Convert.ToString(Cislo, CultureInfo.InvariantCulture)
        Else
            ' AwayFromZero makes 2.345 with two places give 2.35, not the banker's 2.34.
            str = Convert.ToString(Math.Round(Cislo, RoundDesatiny, MidpointRounding.AwayFromZero), CultureInfo.InvariantCulture)
        End If

        ' Pads only and never cuts: 14 with two places gives "14.00", while 1.2345 stays as it
        ' is.
        If FormatDesatiny > 0 Then
            If Not str.Contains(".") Then str &= "."
            Dim dlzka = str.Split("."c)(1).Length    ' vráti počet číslic za desatinnou čiarkou
            Dim pridajPocet = FormatDesatiny - dlzka
            If pridajPocet > 0 Then
                Dim nuly = StrDup(pridajPocet, "0"c)
                str &= nuly
            End If
        End If
        Return str
    End Function

    <Extension>
    Public Function ToStringInvariant(Cislo As Decimal, Format As String) As String
        Dim res As String = Cislo.ToString(Format, CultureInfo.InvariantCulture)
        Return res
    End Function

    ''' <summary>
    ''' Vráti True v prípade, že číslo má desiatinné miesta.
    ''' </summary>
    <Extension>
    Public Function HasDecimalPlaces(Cislo As Decimal) As Boolean
        ' Scale alone does not count: 2.00 has no decimal places here, 2.50 does.
        Return (Cislo Mod 1) <> 0
    End Function

    ''' <summary>
    ''' Vráti počet desatinných miest
    ''' </summary>
    <Extension>
    Public Function CountDecimalPlaces(Cislo As Decimal) As Integer
        Dim Res As Integer
        If HasDecimalPlaces(Cislo) Then
            ' G29 drops trailing zeros before the scale is read, so 1.2500 counts 2 places;
            ' formatting and parsing both use the current culture.
            Cislo = Decimal.Parse(Cislo.ToString("G29"))
            ' Bits 16 to 23 of the fourth element hold the decimal scale.
            Res = (Decimal.GetBits(Cislo)(3) >> 16) And &HFF
        Else
            Res = 0
        End If
        Return Res
    End Function

    ''' <summary>
    ''' Prekonvertuje (zaokruhľuje) decimal na long.
    ''' </summary>
    <Extension>
    Public Function ToLong(dec As Decimal) As Long
        ' Rounds half to even, so 2.5 gives 2 and 3.5 gives 4; values outside the Long range
        ' throw OverflowException.
        Dim l As Long = Convert.ToInt64(dec)
        Return l
    End Function


    ''' <summary>
    ''' Prekonvertuje (zaokruhľuje) decimal na int.
    ''' </summary>
    <Extension>
    Public Function ToInt(dec As Decimal) As Integer
        ' Same rounding as ToLong; throws OverflowException outside the Integer range.
        Dim l As Integer = Convert.ToInt32(dec)
        Return l
    End Function


End Module
