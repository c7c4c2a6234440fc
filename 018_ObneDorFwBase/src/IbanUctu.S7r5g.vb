Imports System.Text

''' <summary>
''' Written from its caller (014 EditBankovyUcet: the IBAN of a foreign bank's account from its bank code, branch
''' and number): IBANs of Polish, French, Austrian and German accounts (ISO 13616: country, check digits by
''' modulo 97, the country's BBAN). The SWIFT code is not part of the IBAN.
''' </summary>
Partial Public Class IbanUctu

    ''' <summary>PL: bank (3) and branch with its check digit (5), then the account (16), zero-padded.</summary>
    Public Shared Function VratIbanUctuPL(ByVal pPredcislo As String, ByVal pCisloUctu As String, ByVal pKodBanky As String, ByVal pKodPobocky As String, ByVal pSMedzerami As Boolean, ByVal pSwift As String) As String
        Dim bban As String = Cislice(pKodBanky).PadLeft(3, "0"c) & Cislice(pKodPobocky).PadLeft(5, "0"c) & Cislice(pPredcislo & pCisloUctu).PadLeft(16, "0"c)
        Return ZlozIban("PL", bban, pSMedzerami)
    End Function

    ''' <summary>
    ''' FR: bank (5), branch (5), account (11) and the RIB key (2). An account given with its key (13 characters)
    ''' is taken as it is; otherwise the key is computed (97 - (89 bank + 15 branch + 3 account) mod 97, letters
    ''' of the account counted by the RIB table).
    ''' </summary>
    Public Shared Function VratIbanUctuFR(ByVal pPredcislo As String, ByVal pCisloUctu As String, ByVal pKodBanky As String, ByVal pKodPobocky As String, ByVal pSMedzerami As Boolean, ByVal pSwift As String) As String
        Dim banka As String = Cislice(pKodBanky).PadLeft(5, "0"c)
        Dim pobocka As String = Cislice(pKodPobocky).PadLeft(5, "0"c)
        Dim ucet As String = New String((If(pPredcislo, "") & If(pCisloUctu, "")).Where(Function(c) Char.IsLetterOrDigit(c)).ToArray()).ToUpperInvariant()
        If ucet.Length <> 13 Then
            ucet = ucet.PadLeft(11, "0"c)
            Dim ucetCislom As New StringBuilder
            For Each c As Char In ucet
                If Char.IsDigit(c) Then
                    ucetCislom.Append(c)
                Else
                    ucetCislom.Append("123456789123456789234567890"(Asc(c) - Asc("A"c)))
                End If
            Next
            Dim zvysok As Integer = CInt((89 * CLng(banka) + 15 * CLng(pobocka) + 3 * CDec(ucetCislom.ToString())) Mod 97)
            ucet &= (97 - zvysok).ToString("00")
        End If
        Return ZlozIban("FR", banka & pobocka & ucet, pSMedzerami)
    End Function

    ''' <summary>AT: bank code (5) and account (11), zero-padded.</summary>
    Public Shared Function VratIbanUctuAT(ByVal pPredcislo As String, ByVal pCisloUctu As String, ByVal pKodBanky As String, ByVal pSMedzerami As Boolean, ByVal pSwift As String) As String
        Return ZlozIban("AT", Cislice(pKodBanky).PadLeft(5, "0"c) & Cislice(pPredcislo & pCisloUctu).PadLeft(11, "0"c), pSMedzerami)
    End Function

    ''' <summary>DE: bank code (BLZ, 8) and account (10), zero-padded.</summary>
    Public Shared Function VratIbanUctuDE(ByVal pPredcislo As String, ByVal pCisloUctu As String, ByVal pKodBanky As String, ByVal pSMedzerami As Boolean, ByVal pSwift As String) As String
        Return ZlozIban("DE", Cislice(pKodBanky).PadLeft(8, "0"c) & Cislice(pPredcislo & pCisloUctu).PadLeft(10, "0"c), pSMedzerami)
    End Function

    ''' <summary>Country, check digits (98 - BBAN+country+"00" mod 97) and BBAN; grouped by four with spaces when asked.</summary>
    Private Shared Function ZlozIban(ByVal pKrajina As String, ByVal pBban As String, ByVal pSMedzerami As Boolean) As String
        Dim iban As String = pKrajina & (98 - Modulo97(pBban & pKrajina & "00")).ToString("00") & pBban
        If Not pSMedzerami Then Return iban
        Dim sb As New StringBuilder
        For i As Integer = 0 To iban.Length - 1 Step 4
            If sb.Length > 0 Then sb.Append(" "c)
            sb.Append(iban.Substring(i, Math.Min(4, iban.Length - i)))
        Next
        Return sb.ToString()
    End Function

End Class
