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

    ''' <summary>
    ''' The attachments of a record as the grid opens them (its Príloha cell: GridListDokument over the record's
    ''' Prilohy, file panel uPanelGridFile): a file dropped on the panel becomes an attachment holding the file's
    ''' bytes, name and size, saved with the record when the window closes.
    ''' </summary>
    <Fact>
    Public Sub PrilohyZaznamu_PretiahnutySuborSaUlozi()
        Using p As New ShellProstredie()
            Dim subor = Path.Combine(p.Adresar, "zmluva.txt")
            File.WriteAllText(subor, "Zmluva o dielo č. 7")
            Dim oid As Guid
            ' Logged in and initialised as the start does (rights of the user included).
            p.PrihlasAInicializuj()
            ' The tables of the test's module classes (the conversion leaves out classes of Fw.Win assemblies).
            Using tvorba As New UnitOfWork(XpoDefault.GetDataLayer(p.AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema))
                tvorba.UpdateSchema(GetType(tTestSpis), GetType(tTestPriloha))
            End Using
            Dim zdroj As New UnitOfWorkSun(p.AppData)
            Dim spis As New tTestSpis(zdroj) With {.Nazov = "Zmluva"}
            zdroj.CommitChanges()
            oid = spis.Oid
            Using f As New GridListDokument(p.AppWin, Point.Empty) With {.AktualnyRiadok = spis, .MozemComitovat = True}
                Using KedSaOtvori(Of GridListDokument)(
                    Sub(o)
                        Try
                            Dim panel = Prvok(Of uPanelGridFile)(o, "PanelGridPrilohy")
                            panel.pp.DragDropPriloha(Nothing, {subor})
                            Assert.Equal(1, panel.GridView.RowCount)
                        Finally
                            o.Close()
                        End Try
                    End Sub)
                    f.ShowDialog()
                End Using
            End Using
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim priloha = uow.GetObjectByKey(Of tTestSpis)(oid).Prilohy.Cast(Of tTestPriloha)().Single()
                Assert.Equal("zmluva.txt", priloha.NazovSuboru)
                Assert.Equal("txt", priloha.Pripona)
                Assert.Equal("Zmluva o dielo č. 7", Text.Encoding.UTF8.GetString(priloha.Data))
                Assert.Equal(New FileInfo(subor).Length, priloha.Velkost)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' The pictures window of a record as a module opens it (EditObrazky with the module's picture helper, shown
    ''' as a dialog, its panel given the folder by InitAsPanelObrazkov): the viewer lists the record's pictures from
    ''' the pictures folder (files "PREFIX_*", "_" of the record's name standing as "-"), not those of other records;
    ''' closing the window lets the panel go.
    ''' </summary>
    <Fact>
    Public Sub ObrazkyZaznamu_OknoUkazeObrazkyZaznamu()
        Using p As New ShellProstredie()
            p.PrihlasAInicializuj()
            Dim obrazky = Path.Combine(p.Adresar, "obrazky")
            Dim adresar = Path.Combine(obrazky, "Karty")
            Directory.CreateDirectory(adresar)
            Using b As New Bitmap(8, 8)
                b.Save(Path.Combine(adresar, "K-1_predok.png"), Imaging.ImageFormat.Png)
                b.Save(Path.Combine(adresar, "K-1_zadok.png"), Imaging.ImageFormat.Png)
                b.Save(Path.Combine(adresar, "K-2_predok.png"), Imaging.ImageFormat.Png)
            End Using
            Dim zaznam As New tTestSpis(New UnitOfWorkSun(p.AppData)) With {.Nazov = "K_1"}
            Dim pomocnik As New TestObrazkovyHelper(p.AppWin, zaznam)
            Dim nazvy As String() = Nothing
            Using f As New EditObrazky(p.AppWin, pomocnik)
                pomocnik.InitAsPanelObrazkov("Karty", "Karta", True, obrazky, "", -1)
                Using KedSaOtvori(Of EditObrazky)(
                    Sub(o)
                        Try
                            Dim prehliadac = VsetkyPrvky(o).OfType(Of UpanelObrazky)().First()
                            nazvy = prehliadac.FileListN.Cast(Of ExplorerFile)().Select(Function(x) x.Text).ToArray()
                        Finally
                            o.Close()
                        End Try
                    End Sub)
                    f.ShowDialog()
                End Using
            End Using
            Assert.Equal({"K-1_predok.png", "K-1_zadok.png"}, nazvy)
            Assert.Null(pomocnik.PanelObrazkov)
        End Using
    End Sub

    Private Shared Function VsetkyPrvky(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(d) {d}.Concat(VsetkyPrvky(d)))
    End Function
End Class

''' <summary>A module's picture helper (as ObrazkovyHelperKarty): the pictures of the edited record, by its name.</summary>
Public Class TestObrazkovyHelper
    Inherits FwObrazkovyHelper
    Public Sub New(aplikaciaWin As AplikaciaWin, zaznam As tTestSpis)
        MyBase.New(aplikaciaWin, Nothing, zaznam, True, GetType(tTestSpis))
    End Sub
    Public Overrides Sub ZobrazObrazkyVOkne()
        MyBase.ZobrazObrazkyVOkne()
        If PanelObrazkov IsNot Nothing Then PanelObrazkov.ZobrazObrazkyVOkne(DirectCast(XpObjectEdit, tTestSpis).Nazov, "", "", XpObjectEdit)
    End Sub
End Class

''' <summary>A record with attachments, as a module's documents have them (test data class).</summary>
<Persistent("tTestSpis")>
Public Class tTestSpis
    Inherits XPObjectObneDor
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
    Private _nazov As String
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property
    <Association("TestSpis-Prilohy", GetType(tTestPriloha))>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property
End Class

''' <summary>An attachment of tTestSpis (test data class).</summary>
<Persistent("tTestPriloha")>
Public Class tTestPriloha
    Inherits tPrilohaNpBase
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Private _spis As tTestSpis
    <Association("TestSpis-Prilohy")>
    Public Property Spis As tTestSpis
        Get
            Return _spis
        End Get
        Set(value As tTestSpis)
            SetPropertyValue("Spis", _spis, value)
        End Set
    End Property
End Class
