Imports System.Runtime.CompilerServices
Imports System.Text

' Written from the callers (041 tUloha, tPripad, tOrganizacia, tAdresa, ExportOASIS, FiscalEcoSun; 014, 002):
' the string helpers they call on Retazce that the module did not hold yet.
Partial Public Module Retazce

    Private ReadOnly _sys3Zamok As New Object
    Private _sys3Posledny As Long = -1

    ''' <summary> Text skrátený na najviac pDlzka znakov; skrátený text končí tromi bodkami. </summary>
    Public Function SkratText(ByVal Text As String, ByVal pDlzka As Integer) As String
        If Text Is Nothing Then Return String.Empty
        If pDlzka <= 0 Then Return String.Empty
        If Text.Length <= pDlzka Then Return Text
        If pDlzka <= 3 Then Return Text.Substring(0, pDlzka)
        Return Text.Substring(0, pDlzka - 3) & "..."
    End Function

    ''' <summary> RTF text (napr. telo mailu z RTF editora) ako HTML; text, ktorý nie je RTF, vráti nezmenený. </summary>
    Public Function Rtf2Html(ByVal Rtf As String) As String
        If String.IsNullOrEmpty(Rtf) Then Return String.Empty
        If Not Rtf.TrimStart().StartsWith("{\rtf", StringComparison.Ordinal) Then Return Rtf
        Return RtfPipe.Rtf.ToHtml(Rtf)
    End Function

    ''' <summary>
    ''' Ako SYS(3) vo VFP: jedinečný 8-znakový reťazec číslic (platný aj ako názov súboru) odvodený od času;
    ''' dve volania za sebou nikdy nevrátia tú istú hodnotu.
    ''' </summary>
    Public Function Sys3() As String
        SyncLock _sys3Zamok
            Dim hodnota As Long = (DateTime.Now.Ticks \ TimeSpan.TicksPerMillisecond) Mod 100000000L
            If hodnota <= _sys3Posledny AndAlso _sys3Posledny - hodnota < 50000000L Then hodnota = (_sys3Posledny + 1) Mod 100000000L
            _sys3Posledny = hodnota
            Return hodnota.ToString("00000000")
        End SyncLock
    End Function

    ''' <summary> Text zalomený do riadkov s najviac pPocetZnakov znakmi (po slovách; dlhšie slovo sa rozdelí). </summary>
    <Extension>
    Public Function ZalomText(ByVal Text As String, ByVal pPocetZnakov As Integer) As String
        If String.IsNullOrEmpty(Text) OrElse pPocetZnakov <= 0 Then Return If(Text, String.Empty)
        Dim riadky As New List(Of String)
        For Each odsek In Text.Replace(vbCrLf, vbLf).Split(ChrW(10))
            Dim riadok As New StringBuilder
            For Each slovo In odsek.Split(" "c)
                Do While slovo.Length > pPocetZnakov
                    If riadok.Length > 0 Then riadky.Add(riadok.ToString) : riadok.Clear()
                    riadky.Add(slovo.Substring(0, pPocetZnakov))
                    slovo = slovo.Substring(pPocetZnakov)
                Loop
                If riadok.Length > 0 AndAlso riadok.Length + 1 + slovo.Length > pPocetZnakov Then riadky.Add(riadok.ToString) : riadok.Clear()
                If riadok.Length > 0 Then riadok.Append(" ")
                riadok.Append(slovo)
            Next
            riadky.Add(riadok.ToString)
        Next
        Return String.Join(Environment.NewLine, riadky)
    End Function

    ''' <summary>
    ''' Čas do termínu slovom (na minúty): "o 2 dni 3 hodiny", po termíne "po termíne 1 hodina 5 minút".
    ''' </summary>
    Public Function RozdielCasuSlovomTermin(ByVal pRozdiel As TimeSpan) As String
        Dim poTermine As Boolean = pRozdiel < TimeSpan.Zero
        Dim absolutny As TimeSpan = pRozdiel.Duration()
        absolutny = New TimeSpan(absolutny.Days, absolutny.Hours, absolutny.Minutes, 0)
        If absolutny = TimeSpan.Zero Then Return "teraz"
        Return If(poTermine, "po termíne ", "o ") & RozdielCasuSlovom(absolutny)
    End Function

End Module
