''' <summary>Backup of a data environment (issue 5, files): SunZaloha as FormZalohovanie drives it, on a SQLite environment.</summary>
Public Class ToolsZalohovanieTesty

    ''' <summary>
    ''' The SQLite database is copied online into the backup folder and packed into a zip there;
    ''' the copy inside the zip is a database holding the environment's users.
    ''' </summary>
    <Fact(Skip:="Open: the backup settings table (tZalohovanie) is not created on the environment yet")>
    Public Sub SQLiteProstredie_ZalohaJeZipSKopiouDatabazy()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(sprava.AutoStart(True, "", "", False))
            Assert.True(sprava.NastavDefaultDataLayer(sprava))
            Dim ciel = Path.Combine(p.Adresar, "zalohy")
            Dim zaloha As New SunZaloha(p.AppWin)
            zaloha.dtZalohovanie.DirZalohy = ciel

            zaloha.SpustiZalohu(False)
            zaloha.ZozipujZalohu()

            Assert.True(File.Exists(zaloha.VyslednyZalohovanyZipSubor), zaloha.dovodChyby)
            Assert.StartsWith(Path.GetFullPath(ciel), Path.GetFullPath(zaloha.VyslednyZalohovanyZipSubor))
            Dim rozbalene = Path.Combine(p.Adresar, "rozbalene")
            DevExpress.Compression.ZipArchive.Read(zaloha.VyslednyZalohovanyZipSubor).Extract(rozbalene)
            Dim db = Directory.GetFiles(rozbalene, "*.db", SearchOption.AllDirectories).Single()
            Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & db)
                c.Open()
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "SELECT COUNT(*) FROM tUzivatelBase"
                    Assert.True(CLng(cmd.ExecuteScalar()) >= 1)
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>Without a backup folder that can be written, the SQLite backup stops with the reason instead of copying.</summary>
    <Fact(Skip:="Open: the backup settings table (tZalohovanie) is not created on the environment yet")>
    Public Sub SQLiteProstredie_BezPouzitelnehoAdresara_ZalohaSaZastavi()
        Using p As New ShellProstredie()
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.True(sprava.AutoStart(True, "", "", False))
            Assert.True(sprava.NastavDefaultDataLayer(sprava))
            Dim subor = Path.Combine(p.Adresar, "subor")
            File.WriteAllText(subor, "nie priecinok")
            Dim zaloha As New SunZaloha(p.AppWin)
            zaloha.dtZalohovanie.DirZalohy = subor

            Assert.Throws(Of IOException)(Sub() zaloha.SpustiZalohu(False))
            Assert.False(zaloha.OkDirectory)
        End Using
    End Sub
End Class
