' JeKorektnaCestaNazovSuboru existed in no part; callers (014 SpolFunES export, 002 ExportBartenderUDI) check a typed
' export path before writing to it.
Imports System.IO

Partial Public Module Subory

    ''' <summary> True, ak je pCesta použiteľná cesta k súboru: neprázdna, priečinok bez nepovolených znakov cesty
    ''' a názov súboru neprázdny a bez nepovolených znakov názvu. </summary>
    Public Function JeKorektnaCestaNazovSuboru(ByVal pCesta As String) As Boolean
        If String.IsNullOrWhiteSpace(pCesta) Then Return False
        If pCesta.IndexOfAny(Path.GetInvalidPathChars()) >= 0 Then Return False
        Dim nazov As String = Path.GetFileName(pCesta)
        If String.IsNullOrWhiteSpace(nazov) Then Return False
        Return nazov.IndexOfAny(Path.GetInvalidFileNameChars()) < 0
    End Function

End Module
