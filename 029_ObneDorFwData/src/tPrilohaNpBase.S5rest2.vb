' Written from the callers (041 tPriloha.UlozDoDigitalnehoArchivu, UlozDoExtraAdresaraPrePZ): where the attachment's
' file lies in the file system. Only an attachment kept outside the database (a link, JeMimoDatabazy) has one: its
' original path (PovodnaCesta); the content of the others is in the Data column.
Partial Public Class tPrilohaNpBase

    ''' <summary> Cesta k súboru prílohy mimo databázy (PovodnaCesta), prázdna pre prílohu uloženú v databáze. </summary>
    Public ReadOnly Property FileSystemCesta As String
        Get
            If Not JeMimoDatabazy Then Return String.Empty
            Return If(PovodnaCesta, String.Empty)
        End Get
    End Property

    ''' <summary> Súbor prílohy na ceste pCesta: pCesta sama, ak je to súbor, inak NazovSuboru v priečinku pCesta. </summary>
    Public Function FileSystemSubor(ByVal pCesta As String) As String
        If String.IsNullOrEmpty(pCesta) Then Return String.Empty
        If IO.Directory.Exists(pCesta) Then Return IO.Path.Combine(pCesta, If(NazovSuboru, String.Empty))
        Return pCesta
    End Function

End Class
