' Retazce member 014's keyboard button (ucBarControlLowLevelKeyboard) uses to make a code for a button that has none.
Partial Public Module Retazce

    Private ReadOnly NahodneCislaGenerator As New Random()

    ''' <summary>Returns a text of pPocet random digits (0-9), e.g. "40718" for 5.</summary>
    Public Function VratNahodneCisla(ByVal pPocet As Integer) As String
        Dim sb As New System.Text.StringBuilder(Math.Max(pPocet, 0))
        SyncLock NahodneCislaGenerator
            For i As Integer = 1 To pPocet
                sb.Append(ChrW(AscW("0"c) + NahodneCislaGenerator.Next(10)))
            Next
        End SyncLock
        Return sb.ToString()
    End Function
End Module
