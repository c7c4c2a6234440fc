Imports System.IO

Partial Public Class OtvorPrilohu

    ''' <summary>Prílohy otvorené v externom programe cez dočasnú kópiu; zmeny ich súborov sa ukladajú späť.</summary>
    Public ReadOnly Property OtvoreneSubory As New List(Of OtvorenySubor)

    ''' <summary>
    ''' Uloží zmenený dočasný súbor späť do jeho prílohy (obsah, veľkosť, hash, dátum uloženia). Súbor, ktorý
    ''' nepatrí žiadnej otvorenej prílohe, sa nezmenil, alebo ho program ešte zapisuje, sa preskočí: ďalšia
    ''' zmena ho uloží.
    ''' </summary>
    Public Sub SaveChangedFiles(lSubor As String)
        Dim lCesta As String = Path.GetFullPath(lSubor)
        Dim lOtvoreny = OtvoreneSubory.FirstOrDefault(Function(o) String.Equals(Path.GetFullPath(o.TempSubor), lCesta, StringComparison.OrdinalIgnoreCase))
        If lOtvoreny Is Nothing OrElse Not File.Exists(lCesta) Then Exit Sub
        lOtvoreny.PoslednyPokusSave = Now
        Dim lData As Byte()
        Try
            lData = File.ReadAllBytes(lCesta)
        Catch ex As IOException
            Exit Sub
        End Try
        Dim lPriloha As tPrilohaNpBase = lOtvoreny.OtvorenaPriloha(oPanel.GridControl.DataSource, oPanel.Uow)
        If lPriloha Is Nothing OrElse lPriloha.JeMimoDatabazy Then Exit Sub
        Dim lHash As String
        Using md5 = Security.Cryptography.MD5.Create()
            lHash = BitConverter.ToString(md5.ComputeHash(lData)).Replace("-", "")
        End Using
        If lHash = lPriloha.HashCode Then Exit Sub
        lOtvoreny.VTransakcii = True
        Try
            lPriloha.Data = lData
            lPriloha.Velkost = lData.LongLength
            lPriloha.HashCode = lHash
            lPriloha.DatumUlozenia = Now
            If oPanel.IsInGridForm Then
                oPanel.Uow.CommitChanges()
                oPanel.RefreshGrid()
            End If
        Finally
            lOtvoreny.VTransakcii = False
        End Try
    End Sub
End Class
