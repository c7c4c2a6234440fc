' Shared helpers for backslash-terminated text, decimal rounding and string cleanup. Every
' rounding here uses AwayFromZero midpoints, and RoundNaPatCentov builds on RoundX.
Imports System.Text

Module Ostatne
    Friend Function AddBs(ByVal Text As String) As String
        Dim vrat As String = Text
        ' Adds a trailing backslash only when missing; empty text is returned unchanged.
        If Not (Text.EndsWith("\") Or String.IsNullOrEmpty(Text)) Then vrat = Text & "\"
        Return vrat
    End Function

    Friend Function Round(ByVal pCislo As Decimal, Optional pDesatinneMiesta As Integer = 2) As Decimal
        Return Math.Round(pCislo, pDesatinneMiesta, MidpointRounding.AwayFromZero)
    End Function

    Friend Function RoundX(ByVal pCislo As Decimal, ByVal pZaokruhlitNaCislo As Decimal) As Decimal
        If pZaokruhlitNaCislo <> 0 Then
            ' Rounds to the nearest multiple of the step: 1.23 with step 0.05 gives 24.6, then 25,
            ' times 0.05 = 1.25; a zero step rounds to whole numbers.
            Return Math.Round(pCislo / pZaokruhlitNaCislo, 0, MidpointRounding.AwayFromZero) * pZaokruhlitNaCislo
        Else
            Return Math.Round(pCislo, 0, MidpointRounding.AwayFromZero)
        End If
    End Function

    Friend Function RoundNaPatCentov(ByVal pCislo As Decimal) As Decimal
        Dim je_zaporne As Boolean = pCislo < 0
        pCislo = Math.Abs(pCislo)
        ' Magnitudes above 0 up to 0.02 become 0.05, keeping their sign, e.g. -0.01 gives -0.05.
        If pCislo > 0 AndAlso Not pCislo > 0.02D Then
            '< 0.02, aby mohla byt vysledkom aj nula, inak vracia vysledok o,05, alebo -0,05
            Return 0.05D * If(je_zaporne = False, 1, -1)
        Else
            Return RoundX(pCislo, 0.05D) * If(je_zaporne = False, 1, -1)
        End If
    End Function

    Friend Function RemoveDiacritics(ByVal s As String) As String
        Dim normalizedString = s.Normalize(NormalizationForm.FormD)
        Dim stringBuilder = New StringBuilder()

        For i = 0 To normalizedString.Length - 1
            Dim c = normalizedString(i)
            ' FormD splits accented letters into base letter plus combining marks; skipping
            ' nonspacing marks turns 'č' into 'c'.
            If Globalization.CharUnicodeInfo.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark Then
                stringBuilder.Append(c)
            End If
        Next

        Return stringBuilder.ToString()
    End Function

    Friend Function IbaCisla(ByVal Text As String) As String
        If Text Is Nothing Then Return ""
        ' The inner call strips digits, leaving every other character; the outer call deletes
        ' those, so 'a1-2' gives '12'.
        Return ChrTran(Text, ChrTran(Text, "0123456789", ""), "").Trim
    End Function

    Friend Function ChrTran(ByVal Text As String, ByVal Hladat As String, ByVal Nahradit As String) As String
        Dim vrat As String = Text

        If String.IsNullOrEmpty(Text) Then Return String.Empty
        Dim Mieta As String
        For fx As Integer = 0 To Hladat.Length - 1
            ' Characters of Hladat past the end of Nahradit are deleted rather than replaced.
            If Nahradit.Length < fx + 1 Then
                Mieta = ""
            Else
                Mieta = Nahradit(fx)
            End If
            vrat = vrat.Replace(Hladat(fx), Mieta)
        Next

        Return vrat
    End Function
End Module
