' Written from its callers (041 NotifikacieMelreZo: "{Member}" in a mail template; 002 FormExpediciaZalletec:
' "sklad:karta:sarza" from a scanned code): the text between delimiters.
Partial Public Module Retazce

    ''' <summary>
    ''' The pPoradie-th (from 0) text enclosed by pZaciatok ... pKoniec. With one delimiter for both ends the text
    ''' is split by it ("a:b:c", index 1 gives "b"). Empty string when there is no such part.
    ''' </summary>
    Public Function SubstringOddelovace(ByVal pText As String, ByVal pZaciatok As Char, ByVal pKoniec As Char, ByVal pPoradie As Integer) As String
        If String.IsNullOrEmpty(pText) OrElse pPoradie < 0 Then Return String.Empty
        If pZaciatok = pKoniec Then
            Dim casti = pText.Split(pZaciatok)
            Return If(pPoradie < casti.Length, casti(pPoradie), String.Empty)
        End If
        Dim pozicia As Integer = -1
        For i As Integer = 0 To pPoradie
            pozicia = pText.IndexOf(pZaciatok, pozicia + 1)
            If pozicia < 0 Then Return String.Empty
        Next
        Dim koniec As Integer = pText.IndexOf(pKoniec, pozicia + 1)
        If koniec < 0 Then Return String.Empty
        Return pText.Substring(pozicia + 1, koniec - pozicia - 1)
    End Function
End Module
