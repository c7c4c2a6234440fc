Imports System.Text

''' <summary>
''' Written from its callers (041 tHomeBankZahParam, tBankaValidator, tDanovyUrad, ImportMzdovychUdajov; 014
''' GeneratorHomeBankingBase; 012 ImportVypisov): IBAN of a Slovak account from its prefix, number and bank code,
''' the IBAN check (ISO 13616, modulo 97) and the account number read back from an SK/CZ IBAN.
''' </summary>
Public Class IbanUctu

    ''' <summary>Does the IBAN (spaces allowed) pass the modulo 97 check?</summary>
    Public Shared Function ValidIban(ByVal pIban As String) As Boolean
        If String.IsNullOrWhiteSpace(pIban) Then Return False
        Dim iban As String = pIban.Replace(" ", "").ToUpperInvariant()
        If iban.Length < 5 OrElse iban.Length > 34 Then Return False
        If Not Char.IsLetter(iban(0)) OrElse Not Char.IsLetter(iban(1)) OrElse Not Char.IsDigit(iban(2)) OrElse Not Char.IsDigit(iban(3)) Then Return False
        Return Modulo97(iban.Substring(4) & iban.Substring(0, 4)) = 1
    End Function

    ''' <summary>
    ''' SK IBAN: "SK", check digits, bank code (4), prefix (6) and account number (10), zero-padded; grouped by
    ''' four with spaces when pSMedzerami. The SWIFT code is not part of the IBAN.
    ''' </summary>
    Public Shared Function VratIbanUctuSK(ByVal pPredcislo As String, ByVal pCisloUctu As String, ByVal pKodBanky As String, ByVal pSMedzerami As Boolean, ByVal pSwift As String) As String
        Dim bban As String = Cislice(pKodBanky).PadLeft(4, "0"c) & Cislice(pPredcislo).PadLeft(6, "0"c) & Cislice(pCisloUctu).PadLeft(10, "0"c)
        Dim kontrola As Integer = 98 - Modulo97(bban & "SK00")
        Dim iban As String = "SK" & kontrola.ToString("00") & bban
        If Not pSMedzerami Then Return iban
        Dim sb As New StringBuilder
        For i As Integer = 0 To iban.Length - 1 Step 4
            If sb.Length > 0 Then sb.Append(" "c)
            sb.Append(iban.Substring(i, Math.Min(4, iban.Length - i)))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>The account of an SK/CZ IBAN as "prefix-number" (prefix left out when 0), without leading zeros.</summary>
    Public Shared Function VratUcetBankyPodlaIban(ByVal pIban As String) As String
        If String.IsNullOrWhiteSpace(pIban) Then Return String.Empty
        Dim iban As String = pIban.Replace(" ", "").ToUpperInvariant()
        If iban.Length < 24 Then Return String.Empty
        Dim predcislo As String = iban.Substring(8, 6).TrimStart("0"c)
        Dim cislo As String = iban.Substring(14, 10).TrimStart("0"c)
        Return If(predcislo.Length > 0, predcislo & "-" & cislo, cislo)
    End Function

    Private Shared Function Cislice(ByVal pText As String) As String
        If pText Is Nothing Then Return String.Empty
        Return New String(pText.Where(Function(c) Char.IsDigit(c)).ToArray())
    End Function

    ''' <summary>Remainder modulo 97 of the digits, letters counted as 10 (A) to 35 (Z).</summary>
    Private Shared Function Modulo97(ByVal pText As String) As Integer
        Dim zvysok As Integer = 0
        For Each c As Char In pText
            Dim hodnota As String
            If Char.IsDigit(c) Then
                hodnota = c
            ElseIf Char.IsLetter(c) Then
                hodnota = (Asc(Char.ToUpperInvariant(c)) - Asc("A"c) + 10).ToString()
            Else
                Continue For
            End If
            For Each d As Char In hodnota
                zvysok = (zvysok * 10 + (Asc(d) - Asc("0"c))) Mod 97
            Next
        Next
        Return zvysok
    End Function
End Class
