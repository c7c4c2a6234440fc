Imports System.Diagnostics

''' <summary>
''' System / Backup of the database (FormZalohovanie over SunZaloha) on a server's environment: MariaDB and
''' PostgreSQL, each server started by the test on this machine. The SQLite backup is FilesTesty's.
''' </summary>
Public Class ZalohyServerTesty

    ''' <summary>
    ''' MariaDB: the dump tool beside the program (mysqldump.exe) writes the database to a .sql file that the
    ''' backup packs into the zip in the chosen folder.
    ''' </summary>
    <Fact(Skip:="Open: SunZaloha.Spust_Z reaches mysqldump only through a Windows batch file: it writes Zaloha.bat (chcp 1250, ""mysqldump.exe"" ... >file, del HELP.txt) and starts it with Process.Start (shell execute). Mono 6.8 starts only files with the execute bit (Win32Exception ""Access denied"" for the new Zaloha.bat, seen here) and its open-handler fallback looks xdg-open up but returns that error without starting it (seen in gdb); no cmd.exe reads the batch either. Up to that call the backup runs on the MariaDB environment (tool found beside the program, Backup enabled, command line built)")>
    Public Sub ZalohaZHlavnehoOkna_MariaDb_DumpVZipe()
        Using server = ServerDatabazy.MariaDb(), p As New ShellProstredie()
            ' The environment's account has a password: mysqldump gets it after -p (an empty one would make it ask).
            Spusti("mariadb", $"--no-defaults -h 127.0.0.1 -P {server.Port} -u root -e ""CREATE USER 'zaloha'@'%' IDENTIFIED BY 'heslo'; GRANT ALL ON *.* TO 'zaloha'@'%'""")
            ' The dump tool beside the program, as the installation ships it.
            Dim nastroj = Path.Combine(Path.GetDirectoryName(GetType(SunZaloha).Assembly.Location), "mysqldump.exe")
            Spusti("ln", $"-sf /usr/bin/mysqldump ""{nastroj}""")
            Dim ciel = Path.Combine(p.Adresar, "zalohy")
            Directory.CreateDirectory(ciel)
            Dim vysledok As String = Nothing
            Try
                p.Spusti(Sub(okno)
                             p.PrepniNaServer(server, eXPOProviders.MySQL, "zaloha", "heslo")
                             p.ObsluzFormu(Of FormZalohovanie)(
                                 Sub() ShellProstredie.KlikniMenu(okno, "BarButtonItemZalohaDatabazy"),
                                 Sub(f)
                                     Try
                                         Dim adresar = Prvok(Of DevExpress.XtraEditors.ButtonEdit)(f, "BButtonEditAdresarEcoSunVFP")
                                         adresar.Focus()
                                         adresar.EditValue = ciel
                                         Prvok(Of Button)(f, "btnZalohovat").Focus()
                                         Prvok(Of Button)(f, "btnZalohovat").PerformClick()
                                         ShellProstredie.Pockaj(Function() f.VysledokZalohovaniaJeTu <> "", 120)
                                         vysledok = f.VysledokZalohovaniaJeTu
                                     Finally
                                         Info.Cakaj(False, "")
                                         f.Close()
                                     End Try
                                 End Sub)
                         End Sub)
            Finally
                File.Delete(nastroj)
            End Try
            Assert.StartsWith(Path.GetFullPath(ciel), Path.GetFullPath(vysledok))
            Dim rozbalene = Path.Combine(p.Adresar, "rozbalene")
            DevExpress.Compression.ZipArchive.Read(vysledok).Extract(rozbalene)
            Dim dump = File.ReadAllText(Directory.GetFiles(rozbalene, "*.sql", SearchOption.AllDirectories).Single())
            Assert.Contains("CREATE TABLE `tUzivatelBase`", dump)
            Assert.Contains("INSERT INTO `tUzivatelBase`", dump)
        End Using
    End Sub

    ''' <summary>
    ''' MariaDB: Backup is offered only while the dump tool lies beside the program (mysqldump.exe); without it
    ''' the button is off and the reason names the missing tool.
    ''' </summary>
    <Fact>
    Public Sub ZalohaZHlavnehoOkna_MariaDb_LenSNastrojomVedlaProgramu()
        Using server = ServerDatabazy.MariaDb(), p As New ShellProstredie()
            Dim nastroj = Path.Combine(Path.GetDirectoryName(GetType(SunZaloha).Assembly.Location), "mysqldump.exe")
            Dim bezNastroja As Boolean = True, sNastrojom As Boolean = False, info As String = Nothing
            p.Spusti(Sub(okno)
                         p.PrepniNaServer(server, eXPOProviders.MySQL, "root", "")
                         p.ObsluzFormu(Of FormZalohovanie)(Sub() ShellProstredie.KlikniMenu(okno, "BarButtonItemZalohaDatabazy"),
                                                           Sub(f)
                                                               bezNastroja = Prvok(Of Button)(f, "btnZalohovat").Enabled
                                                               info = Prvok(Of Control)(f, "BLabelInfo").Text
                                                               f.Close()
                                                           End Sub)
                         Spusti("ln", $"-sf /usr/bin/mysqldump ""{nastroj}""")
                         Try
                             p.ObsluzFormu(Of FormZalohovanie)(Sub() ShellProstredie.KlikniMenu(okno, "BarButtonItemZalohaDatabazy"),
                                                               Sub(f)
                                                                   sNastrojom = Prvok(Of Button)(f, "btnZalohovat").Enabled
                                                                   f.Close()
                                                               End Sub)
                         Finally
                             File.Delete(nastroj)
                         End Try
                     End Sub)
            Assert.False(bezNastroja)
            Assert.Contains(nastroj, info)
            Assert.True(sNastrojom)
        End Using
    End Sub

    ''' <summary>
    ''' PostgreSQL: the backup names the database and offers the tables to leave out, but has no tool for this
    ''' engine: Backup stays disabled with the reason, and closing keeps the settings row in the database.
    ''' </summary>
    <Fact>
    Public Sub ZalohaZHlavnehoOkna_PostgreSql_NepodporovanaZalohaJeVypnuta()
        Using server = ServerDatabazy.PostgreSql(), p As New ShellProstredie()
            Dim info As String = Nothing, databaza As String = Nothing
            Dim zalohovat As Boolean = True, vynechatTabulky As Boolean = False
            p.Spusti(Sub(okno)
                         p.PrepniNaServer(server, eXPOProviders.PostgreSQL, "postgres", "")
                         p.ObsluzFormu(Of FormZalohovanie)(
                             Sub() ShellProstredie.KlikniMenu(okno, "BarButtonItemZalohaDatabazy"),
                             Sub(f)
                                 info = Prvok(Of Control)(f, "BLabelInfo").Text
                                 databaza = Prvok(Of Control)(f, "BLabel2").Text
                                 zalohovat = Prvok(Of Button)(f, "btnZalohovat").Enabled
                                 vynechatTabulky = Prvok(Of Control)(f, "BCheckEdit1").Enabled AndAlso Prvok(Of Control)(f, "BCheckEdit2").Enabled
                                 Prvok(Of Button)(f, "btnKoniec").PerformClick()
                             End Sub)
                         Using uow As New UnitOfWorkSun(p.AppData)
                             Assert.Equal(1, New XPCollection(Of tZalohovanie)(uow).Count)
                         End Using
                     End Sub)
            Assert.False(zalohovat)
            Assert.Contains("Nepodporovaný typ databázy", info)
            Assert.StartsWith("firma (", databaza)
            Assert.Contains("PostgreSQL/Firma", databaza)
            Assert.True(vynechatTabulky)
        End Using
    End Sub

    Private Shared Sub Spusti(program As String, argumenty As String)
        Using proces = Process.Start(New ProcessStartInfo(program, argumenty) With {.UseShellExecute = False})
            proces.WaitForExit()
            Assert.Equal(0, proces.ExitCode)
        End Using
    End Sub
End Class
