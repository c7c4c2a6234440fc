' Written from its callers (014: a bank order file shown after it was written, the control files of mail
' jobs that run once per period): whether a file exists, the file counterpart of AdresarKontrola.
Partial Public Module Subory

    ''' <summary> True, keď súbor existuje. </summary>
    Public Function SubrKontrola(ByVal pSubor As String) As Boolean
        Return Not String.IsNullOrEmpty(pSubor) AndAlso System.IO.File.Exists(pSubor)
    End Function

End Module
