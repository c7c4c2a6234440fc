''' <summary>
''' Written from its callers (041 tHomeBankZahParam validators): the modulo 11 check of a Slovak (Czech)
''' bank account number.
''' </summary>
Partial Public Class PomocneFunkcie

    ''' <summary>
    ''' Checks an account number by modulo 11: the digits, weighted from the right 1, 2, 4, 8, 5, 10, 9, 7, 3, 6,
    ''' must sum to a multiple of 11. pZakladneCislo checks the base number (at most 10 digits), else the prefix
    ''' (at most 6 digits). Returns an empty text for a valid (or empty) number, else the reason.
    ''' </summary>
    Public Shared Function Modulo11(ByVal pCislo As String, ByVal pZakladneCislo As Boolean) As String
        Dim nazov As String = If(pZakladneCislo, "Číslo účtu", "Predčíslie účtu")
        Dim cislo As String = If(pCislo, String.Empty).Trim()
        If cislo.Length = 0 Then Return String.Empty
        If Not cislo.All(Function(c) c >= "0"c AndAlso c <= "9"c) Then Return $"{nazov} smie obsahovať iba číslice."
        Dim maxDlzka As Integer = If(pZakladneCislo, 10, 6)
        If cislo.Length > maxDlzka Then Return $"{nazov} môže mať najviac {maxDlzka} číslic."
        Dim vahy As Integer() = {1, 2, 4, 8, 5, 10, 9, 7, 3, 6}
        Dim sucet As Integer = 0
        For i As Integer = 0 To cislo.Length - 1
            sucet += (AscW(cislo(cislo.Length - 1 - i)) - AscW("0"c)) * vahy(i)
        Next
        If sucet Mod 11 <> 0 Then Return $"{nazov} {cislo} nevyhovuje kontrole modulo 11."
        Return String.Empty
    End Function
End Class
