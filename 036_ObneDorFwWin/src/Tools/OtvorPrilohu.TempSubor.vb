Imports System.IO

''' <summary>
''' Written from its callers (041 DataSpolfunEcoSun: attachments of a case sent along with a mail): an attachment
''' written to a temporary file.
''' </summary>
Partial Public Class OtvorPrilohu

    ''' <summary>
    ''' The attachment's content written to a temporary file (AplikaciaData.PrilohaTempSubor), or into the named
    ''' sub-folder of the temporary folder when pPodadresar is given. Nothing when it could not be written.
    ''' </summary>
    Public Shared Function PrilohaTempSubor(lAplikaciaData As AplikaciaData, lPriloha As tPrilohaNpBase, pPodadresar As String) As FileInfo
        Dim cesta As String = lAplikaciaData.PrilohaTempSubor(lPriloha)
        If cesta Is Nothing Then Return Nothing
        If Not String.IsNullOrEmpty(pPodadresar) Then
            Dim ciel As String = Path.Combine(lAplikaciaData.Cesty.TempSubDir(pPodadresar), Path.GetFileName(cesta))
            File.Copy(cesta, ciel, True)
            cesta = ciel
        End If
        Return New FileInfo(cesta)
    End Function
End Class
