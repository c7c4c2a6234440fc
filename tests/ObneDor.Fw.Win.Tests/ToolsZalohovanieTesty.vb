''' <summary>
''' Backup of a data environment (issue 5, files): SunZaloha as FormZalohovanie drives it, on a SQLite environment
''' after the program's start (its conversion creates the backup settings table). The backup from the main window
''' itself is FilesTesty.ZalohaZHlavnehoOkna_SQLite_ZipVAdresari.
''' </summary>
Public Class ToolsZalohovanieTesty

    ''' <summary>Without a backup folder that can be written, the SQLite backup stops with the reason instead of copying.</summary>
    <Fact>
    Public Sub SQLiteProstredie_BezPouzitelnehoAdresara_ZalohaSaZastavi()
        Using p As New ShellProstredie()
            p.ZberTriedDat()
            Dim subor = Path.Combine(p.Adresar, "subor")
            File.WriteAllText(subor, "nie priecinok")
            p.Spusti(Sub(okno)
                         Dim zaloha As New SunZaloha(p.AppWin)
                         zaloha.dtZalohovanie.DirZalohy = subor

                         Assert.Throws(Of IOException)(Sub() zaloha.SpustiZalohu(False))
                         Assert.False(zaloha.OkDirectory)
                         Assert.Empty(zaloha.VyslednyZalohovanyZipSubor)
                     End Sub)
        End Using
    End Sub
End Class
