' Written from its callers (014 frmVyvojar.5, 012 ImportVypisov): position of the n-th occurrence of a character.
Partial Public Module Retazce

    ''' <summary>0-based position of the pPoradie-th (1 = first) occurrence of pZnak in pText; -1 when there is none.</summary>
    Public Function PoziciaZnaku(ByVal pText As String, ByVal pZnak As Char, ByVal pPoradie As Integer) As Integer
        If String.IsNullOrEmpty(pText) OrElse pPoradie < 1 Then Return -1
        Dim poz As Integer = -1
        For i As Integer = 1 To pPoradie
            poz = pText.IndexOf(pZnak, poz + 1)
            If poz < 0 Then Return -1
        Next
        Return poz
    End Function

End Module
