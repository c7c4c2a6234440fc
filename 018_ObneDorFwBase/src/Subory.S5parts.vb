' Written from its callers (the attachment classes of parts 007 and 022 show a file's type beside its icon,
' TypSuboruIkona): the name of a file's type from its extension, as TypSuboruIkona draws it.
Partial Public Module Subory

    ''' <summary>
    ''' Názov druhu súboru podľa prípony ("PDF súbor" pre ".pdf"); bez prípony priečinok.
    ''' </summary>
    Public Function SuborTyp(ByVal pPripona As String) As String
        Dim lPripona = If(pPripona, "").Trim.TrimStart("."c)
        If lPripona.Length = 0 Then Return "Priečinok"
        Return lPripona.ToUpperInvariant & " súbor"
    End Function

End Module
