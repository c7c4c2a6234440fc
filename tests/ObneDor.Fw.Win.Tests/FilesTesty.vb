''' <summary>Files (issue 5): backup of the environment from the main window, files of records, images, FTP transfer.</summary>
Public Class FilesTesty

    ''' <summary>
    ''' System / Backup of the database on a SQLite environment: the folder is typed in, Backup pressed; the
    ''' zip lands in that folder, holds a copy of the database with its users, and the settings row keeps the
    ''' folder and the path of the result.
    ''' </summary>
    <Fact>
    Public Sub ZalohaZHlavnehoOkna_SQLite_ZipVAdresari()
        Using p As New ShellProstredie()
            Dim ciel = Path.Combine(p.Adresar, "zalohy")
            Directory.CreateDirectory(ciel)
            p.ZberTriedDat()
            Dim vysledok As String = Nothing, log As String = Nothing
            p.Spusti(Sub(okno)
                         Dim sledovac As New Timer With {.Interval = 200}
                         Using KedSaOtvori(Of FormZalohovanie)(
                             Sub(f)
                                 Dim adresar = Prvok(Of DevExpress.XtraEditors.ButtonEdit)(f, "BButtonEditAdresarEcoSunVFP")
                                 adresar.Focus()
                                 adresar.EditValue = ciel
                                 Prvok(Of Button)(f, "btnZalohovat").Focus()
                                 Prvok(Of Button)(f, "btnZalohovat").PerformClick()
                                 ' Once the result is there, Koniec is pressed until the window closes (it refuses while its
                                 ' SQLite copy is still being finished); a minute at most.
                                 Dim koniec = Date.Now.AddMinutes(1)
                                 AddHandler sledovac.Tick,
                                     Sub()
                                         If String.IsNullOrEmpty(f.VysledokZalohovaniaJeTu) AndAlso Date.Now < koniec Then Return
                                         vysledok = f.VysledokZalohovaniaJeTu
                                         log = Prvok(Of Control)(f, "BMemoEdit1").Text & " | " & Prvok(Of Control)(f, "BLabelInfo").Text
                                         Prvok(Of Button)(f, "btnKoniec").PerformClick()
                                         If f.DialogResult <> DialogResult.None Then
                                             sledovac.Stop()
                                         ElseIf Date.Now > koniec.AddSeconds(30) Then
                                             sledovac.Stop()
                                             f.Dispose()
                                         End If
                                     End Sub
                                 sledovac.Start()
                             End Sub)
                             ShellProstredie.KlikniMenu(okno, "BarButtonItemZalohaDatabazy")
                         End Using
                         sledovac.Dispose()
                     End Sub)
            Assert.True(File.Exists(vysledok), log)
            Assert.StartsWith(Path.GetFullPath(ciel), Path.GetFullPath(vysledok))
            Dim rozbalene = Path.Combine(p.Adresar, "rozbalene")
            DevExpress.Compression.ZipArchive.Read(vysledok).Extract(rozbalene)
            Dim db = Directory.GetFiles(rozbalene, "*.db", SearchOption.AllDirectories).Single()
            Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & db)
                c.Open()
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "SELECT COUNT(*) FROM tUzivatelBase"
                    Assert.True(CLng(cmd.ExecuteScalar()) >= 1)
                End Using
            End Using
            ' The settings row was saved on closing: the folder and the last result.
            Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & p.AppData.AktualneDatoveProstredie.Databaza)
                c.Open()
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "SELECT DirZalohy, PoslednaZalohaCesta FROM tZalohovanie"
                    Using r = cmd.ExecuteReader()
                        Assert.True(r.Read())
                        Assert.Equal(ciel, r.GetString(0))
                        Assert.Equal(vysledok, r.GetString(1))
                    End Using
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The file transfer window as the UPS functions open it (a file and a kept FTP connection): a file that
    ''' does not exist is refused with the reason and the window stays; the generated file then goes up to the
    ''' partner's server (stand-in on this machine) and the window closes with OK.
    ''' </summary>
    <Fact>
    Public Sub PrenosSuboruNaFtp_ChybajuciSuborOdmietne_ExistujuciNahra()
        Using p As New ShellProstredie(), server As New FtpServerStandIn.FtpServer(Path.Combine(p.Adresar, "ftp"), "partner", "heslo")
            Dim subor = Path.Combine(p.Adresar, "ups.txt")
            File.WriteAllText(subor, "UPS;1;zásielka")
            Dim vysledok As DialogResult
            p.Spusti(Sub(okno)
                         Dim pripojenie As New tPripojenieFTP(New UnitOfWorkSun(p.AppData)) With {.Nazov = "UPS", .Typ = PrenosFTP.eTypPripojenia.NET, .Server = "127.0.0.1", .Port = server.Port, .Uzivatel = "partner", .Heslo = "heslo", .Pasivne = True, .Adresar = ""}
                         Using f As New SuborPrenosFTP(p.AppWin, okno, pripojenie, subor & ".chyba")
                             Using KedSaOtvori(Of SuborPrenosFTP)(
                                 Sub(okno2)
                                     Assert.Equal("FTP: UPS (127.0.0.1)", okno2.Text)
                                     Prvok(Of Button)(okno2, "BSimpleButtonOK").PerformClick()
                                     Assert.True(okno2.Visible)
                                     Prvok(Of DevExpress.XtraEditors.ButtonEdit)(okno2, "BButtonEditSubor").EditValue = subor
                                     Prvok(Of Button)(okno2, "BSimpleButtonOK").PerformClick()
                                 End Sub)
                                 vysledok = f.ShowDialog()
                             End Using
                         End Using
                     End Sub)
            Assert.Equal(DialogResult.OK, vysledok)
            Assert.Equal("UPS;1;zásielka", File.ReadAllText(Path.Combine(server.Root, "ups.txt")))
            Assert.Contains(p.Hlasky, Function(h) h.Contains("ups.txt.chyba"))
            Assert.Contains("FTP prenos bol úspešný.", p.Hlasky)
        End Using
    End Sub
End Class
