''' <summary>
''' Runs the data framework end to end on a fresh data environment (Prostredie), on SQLite by
''' default and on MySQL or PostgreSQL servers from ServerDatabazy where a test asks for them. Most
''' tests write through one UnitOfWorkSun, commit, and read back through a new one, so each check
''' sees what reached the database rather than objects cached in the first session. The tests cover
''' user storage, password encryption, criteria, group rights, validation, synchronous and batch
''' audit logging, copies, record locks, global settings, FTP transfer, error reports to the
''' monitor, soft and hard deletion, and export to a server.
''' </summary>
Public Class FwDataTesty

    <Fact>
    Public Sub DatoveProstredieUlozANacitajPouzivatela()
        Using p As New Prostredie()
            Using uow As New UnitOfWorkSun(p.App)
                Dim u As New tUzivatel(uow) With {.LoginMeno = "jano", .Heslo = "tajne"}
                uow.CommitChanges()
            End Using
            Using uow As New UnitOfWorkSun(p.App)
                ' A separate unit of work loads the user from the database. The password therefore
                ' has to survive storage, where it is kept as bytes (see the next test).
                Dim u = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "jano"))
                Assert.NotNull(u)
                Assert.Equal("tajne", u.Heslo)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub HesloJeVDatabazeSifrovane()
        Using p As New Prostredie()
            Using uow As New UnitOfWorkSun(p.App)
                Dim u As New tUzivatel(uow) With {.LoginMeno = "fero", .Heslo = "tajne"}
                uow.CommitChanges()
                ' The raw query bypasses the object layer. tUzivatel rows live in the
                ' tUzivatelBase table, and the column holds a byte array that Encryption.Decrypt
                ' turns back into the password, while its UTF-8 text does not contain it.
                Dim ulozene = TryCast(uow.ExecuteScalar("SELECT Heslo FROM tUzivatelBase WHERE LoginMeno = 'fero'"), Byte())
                Assert.NotNull(ulozene)
                Assert.Equal("tajne", New Encryption().Decrypt(ulozene))
                Assert.DoesNotContain("tajne", Text.Encoding.UTF8.GetString(ulozene))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub KriteriaVyberuVXPCollectionSun()
        Using p As New Prostredie()
            Using uow As New UnitOfWorkSun(p.App)
                For Each meno In {"anna", "adam", "boris"}
                    Dim u As New tUzivatel(uow) With {.LoginMeno = meno}
                Next
                uow.CommitChanges()
            End Using
            Using uow As New UnitOfWorkSun(p.App)
                ' StartsWith with "a" keeps anna and adam and drops boris. The ascending sort then
                ' puts adam first, so the expected order is part of the check.
                Dim vyber As New XPCollectionSun(uow, GetType(tUzivatel), CriteriaOperator.Parse("StartsWith(LoginMeno, ?)", "a"), New SortProperty("LoginMeno", SortingDirection.Ascending))
                Assert.Equal({"adam", "anna"}, vyber.Cast(Of tUzivatel).Select(Function(u) u.LoginMeno).ToArray())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PravaPouzivatelaPodlaSkupiny()
        Using p As New Prostredie()
            ' The catalogue of basic rights is filled before any group gets rights, so the names
            ' EditovatDatoveProstredie and SpravaTabuliek exist when they are looked up.
            Opravnenie.VytvorCiselnikZakladnychOpravneni(p.App)
            Using uow As New UnitOfWorkSun(p.App)
                Dim skupina As New tUzivatelSkupina(uow) With {.LoginMeno = "Uctovnici", .TypUzivatel = eTypUzivatel.UzivatelSkupinaUroven0}
                ' As the group's edit form does for a new group.
                Opravnenie.InicializujOpravneniaSolo(skupina, uow)
                Dim u As New tUzivatel(uow) With {.LoginMeno = "eva", .Skupina = skupina}
                uow.CommitChanges()
                ' The group allows managing data environments; the user defers to the group.
                Opravnenie.NajdiOpravnenie(skupina, "EditovatDatoveProstredie").Pristup = ePristup.Povolené
                ' The changed right is committed separately, after the group, the user and the
                ' initial rights were saved by the first commit.
                uow.CommitChanges()
            End Using
            Using uow As New UnitOfWorkSun(p.App)
                Dim u = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "eva"))
                ' Users and groups share one table; each collection holds only its own class.
                Assert.Equal("Uctovnici", Assert.Single(New XPCollection(Of tUzivatelSkupina)(uow)).LoginMeno)
                Assert.Equal("eva", Assert.Single(New XPCollection(Of tUzivatel)(uow)).LoginMeno)
                Assert.IsType(Of tUzivatelSkupina)(u.Skupina)
                Dim pravo = Opravnenie.NajdiOpravnenie(u, "EditovatDatoveProstredie")
                ' Pristup keeps the stored value Skupina, while AktualnyPristup gives the resolved
                ' one: Povolené, taken from the group here, and Zakázané for SpravaTabuliek, which
                ' nobody allowed.
                Assert.Equal(ePristup.Skupina, pravo.Pristup)
                Assert.Equal(ePristup.Povolené, pravo.AktualnyPristup)
                Assert.Equal(ePristup.Zakázané, Opravnenie.NajdiOpravnenie(u, "SpravaTabuliek").AktualnyPristup)
            End Using
        End Using
    End Sub

    <Theory>
    <InlineData(eXPOProviders.MySQL)>
    <InlineData(eXPOProviders.PostgreSQL)>
    Public Sub DatoveProstredieNaServeri(provider As eXPOProviders)
        ' The MySQL case runs on MariaDB. The server is disposed in the outer Using, so the
        ' environment built on it is closed first.
        Using server = If(provider = eXPOProviders.MySQL, ServerDatabazy.MariaDb(), ServerDatabazy.PostgreSql())
            Using p As New Prostredie(provider, server)
                Using uow As New UnitOfWorkSun(p.App)
                    Dim u As New tUzivatel(uow) With {.LoginMeno = "jano", .Heslo = "tajne"}
                    uow.CommitChanges()
                End Using
                Using uow As New UnitOfWorkSun(p.App)
                    Dim u = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "jano"))
                    Assert.Equal("tajne", u.Heslo)
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ValidaciaOdmietneDuplicitnyLogin()
        Using p As New Prostredie()
            ' Prihlas saves and logs in the user jozo, so that login already exists in the
            ' database before the unit of work opens.
            p.Prihlas("jozo")
            Using uow As New UnitOfWorkSun(p.App)
                Dim iny As New tUzivatel(uow) With {.LoginMeno = "fero"}
                ' An unsaved user with a new login passes. A second unsaved one reusing jozo makes
                ' Validacia false and leaves a message in ZoznamValidacnychSprav, so uncommitted
                ' objects are checked against saved ones.
                Assert.True(uow.Validacia(eUowValidacia.Všetko))
                Dim duplicitny As New tUzivatel(uow) With {.LoginMeno = "jozo"}
                Assert.False(uow.Validacia(eUowValidacia.Všetko))
                Assert.Contains(uow.ZoznamValidacnychSprav, Function(s) s.Contains("prihlasovacím menom už existuje"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ZmenaZaznamuIdeDoAuditLogu()
        Using p As New Prostredie()
            ' Every audit record must store this login in Uzivatel.
            Dim ja = p.Prihlas("admin")
            Dim oid As Guid
            Using uow As New UnitOfWorkSun(p.App)
                Dim k As New tKategoriaPrilohy(uow) With {.Nazov = "Zmluvy"}
                uow.CommitChanges()
                oid = k.Oid
                k.Nazov = "Faktúry"
                ' Two commits, the creation and then the rename, can each write records for the
                ' Oid. The check needs just one whose changed-fields text holds the new name.
                uow.CommitChanges()
            End Using
            Using uow As New UnitOfWorkSun(p.App)
                Dim zaznamy = New XPCollection(Of tAuditLog)(uow, CriteriaOperator.Parse("ObjektOid = ?", oid)).ToList()
                Assert.NotEmpty(zaznamy)
                Assert.All(zaznamy, Sub(z) Assert.Equal("admin", z.Uzivatel))
                Assert.Contains(zaznamy, Function(z) z.ZmenenePolia IsNot Nothing AndAlso z.ZmenenePolia.Contains("Faktúry"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub KopiaZaznamuSAgregovanymiPolozkami()
        Using p As New Prostredie()
            p.Prihlas("admin")
            Using uow As New UnitOfWorkSun(p.App)
                Dim k As New tKategoriaPrilohy(uow) With {.Nazov = "Zmluvy"}
                k.PodKategoria.Add(New tpodKategoriaPrilohy(uow) With {.Nazov = "Nájomné"})
                k.PodKategoria.Add(New tpodKategoriaPrilohy(uow) With {.Nazov = "Dodávateľské"})
                uow.CommitChanges()
                ' Kopia returns a new object in the same unit of work, with its own Oid and the
                ' JeKopia flag. After the commit, two categories exist, each with both subcategory
                ' names, so aggregated items are copied with it.
                Dim kopia = DirectCast(k.Kopia(), tKategoriaPrilohy)
                Assert.True(kopia.JeKopia)
                Assert.NotEqual(k.Oid, kopia.Oid)
                uow.CommitChanges()
            End Using
            Using uow As New UnitOfWorkSun(p.App)
                Dim kategorie = New XPCollection(Of tKategoriaPrilohy)(uow).ToList()
                Assert.Equal(2, kategorie.Count)
                ' Sorting the names makes the comparison independent of the order the items load
                ' in.
                Assert.All(kategorie, Sub(k) Assert.Equal({"Dodávateľské", "Nájomné"}, k.PodKategoria.Cast(Of tpodKategoriaPrilohy).Select(Function(x) x.Nazov).OrderBy(Function(x) x).ToArray()))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ZamokZaznamuBezZivehoVlastnikaSaUvolni()
        Using p As New Prostredie()
            Dim ja = p.Prihlas("admin")
            ' The lock is keyed by type and Oid; here the logged-in user's own record is locked.
            ZamokData.Zamkni(GetType(tUzivatel), ja.Oid, p.App)
            ' JeZamknutyMnou sees the fresh lock. JeZamknuty then removes it, as the empty tZamok
            ' collection afterwards shows.
            Assert.True(ZamokData.JeZamknutyMnou(ja, p.App))
            ' No heartbeat of the owner (the program was not started): the lock counts as stale and is removed.
            Assert.False(ZamokData.JeZamknuty(ja, p.App))
            Using uow As New UnitOfWorkSun(p.App)
                Assert.Empty(New XPCollection(Of tZamok)(uow))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub GlobalneNastaveniaSaUloziaAInyPocitacIchNacita()
        Using p As New Prostredie()
            p.Prihlas("admin")
            p.App.NastaveniaFw.Global.ZamykanieZaznamov = True
            ' Ulozit writes the global settings to the database, which the second application
            ' reads below.
            p.App.NastaveniaFw.Ulozit()
            ' Another workstation opens the same data environment.
            Dim ina As New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData())
            ' The second AplikaciaData shares ROT and opens the same connection string with
            ' SchemaAlreadyExists, so it creates no tables. ResetNastaveni makes it load the
            ' settings again from that database.
            ina.ROT = p.App.ROT
            ina.NastavDefaultDataLayerSun(ConnectionSun.DajConnectionString(p.Zaznam), AutoCreateOption.SchemaAlreadyExists)
            ina.NastaveniaFw.ResetNastaveni()
            Assert.True(ina.NastaveniaFw.Global.ZamykanieZaznamov)
            ' The loaded flag is also carried over into SpolocneAppData.
            Assert.True(ina.SpolocneAppData.ZamykanieZaznamov)
        End Using
    End Sub

    <Theory>
    <InlineData(PrenosFTP.eTypPripojenia.NET)>
    <InlineData(PrenosFTP.eTypPripojenia.WinSCP)>
    Public Sub PrenosSuborovNaFtpServer(typ As PrenosFTP.eTypPripojenia)
        ' The FTP server serves the folder ftp inside the environment's directory, on a port of
        ' its own, with one account. Both connection types must pass the same steps.
        Using p As New Prostredie(), server As New FtpServerStandIn.FtpServer(Path.Combine(p.Adresar, "ftp"), "partner", "heslo")
            Dim subor = Path.Combine(p.Adresar, "faktura.xml")
            File.WriteAllText(subor, "<faktura cislo=""1""/>")
            ' The connection as it is kept in the data environment.
            Dim pripojenie As tPripojenieFTP
            Using uow As New UnitOfWorkSun(p.App)
                ' Adresar is empty, so files go to the server root, which is where the upload is
                ' looked for below.
                pripojenie = New tPripojenieFTP(uow) With {.Nazov = "Partner", .Typ = typ, .Server = "127.0.0.1", .Port = server.Port, .Uzivatel = "partner", .Heslo = "heslo", .Pasivne = True, .Adresar = ""}
                uow.CommitChanges()
            End Using
            ' PrenosFTP is built from the saved connection. Each operation returns success and
            ' puts any message in chyba, which becomes the assert's failure text.
            Dim prenos As New PrenosFTP(pripojenie)
            Dim chyba As String = String.Empty
            Assert.True(prenos.UploadFile(chyba, subor), chyba)
            Assert.Equal("<faktura cislo=""1""/>", File.ReadAllText(Path.Combine(server.Root, "faktura.xml")))
            ' EndsWith lets a listed entry count even if a path comes before the name.
            Assert.Contains(prenos.GetListOfFiles(chyba, True), Function(n) n.EndsWith("faktura.xml"))
            ' The local side is a folder (ending in a separator); the file keeps its name.
            Dim spat = Path.Combine(p.Adresar, "spat") & Path.DirectorySeparatorChar
            Directory.CreateDirectory(spat)
            Assert.True(prenos.DownloadFile(spat, "faktura.xml", chyba), chyba)
            Assert.Equal("<faktura cislo=""1""/>", File.ReadAllText(Path.Combine(spat, "faktura.xml")))
            Assert.True(prenos.DeleteFile("faktura.xml", chyba), chyba)
            ' The file must be gone from the server's folder, not just from the listing.
            Assert.False(File.Exists(Path.Combine(server.Root, "faktura.xml")))
        End Using
    End Sub

    <Fact>
    Public Sub DavkovyAuditLogZapisujeZapisovacNaServeri()
        ' On PostgreSQL the unit of work keeps the Davkovy mode, and its audit records go through
        ' App.AuditLogZapisovac instead of being written in the commit.
        Using server = ServerDatabazy.PostgreSql(), p As New Prostredie(eXPOProviders.PostgreSQL, server)
            p.Prihlas("admin")
            Dim oid As Guid
            Using uow As New UnitOfWorkSun(p.App) With {.RezimAuditLogu = eRezimAuditLogu.Davkovy}
                Assert.Equal(eRezimAuditLogu.Davkovy, p.App.RezimAuditLogu(uow))
                Dim k As New tKategoriaPrilohy(uow) With {.Nazov = "Zmluvy"}
                uow.CommitChanges()
                oid = k.Oid
                k.Nazov = "Faktúry"
                uow.CommitChanges()
            End Using
            ' Flush writes out the queued records and must report success before the read-back can
            ' expect them in tAuditLog.
            Assert.True(p.App.AuditLogZapisovac.Flush())
            Using uow As New UnitOfWorkSun(p.App)
                Assert.Contains(New XPCollection(Of tAuditLog)(uow, CriteriaOperator.Parse("ObjektOid = ?", oid)), Function(z) z.ZmenenePolia IsNot Nothing AndAlso z.ZmenenePolia.Contains("Faktúry"))
            End Using
            ' The writer is detached from the application before the environment and the server
            ' close.
            p.App.NastavAuditLogZapisovac(Nothing)
        End Using
        ' On SQLite a batch request is written synchronously.
        Using p As New Prostredie()
            Using uow As New UnitOfWorkSun(p.App) With {.RezimAuditLogu = eRezimAuditLogu.Davkovy}
                Assert.Equal(eRezimAuditLogu.Synchronny, p.App.RezimAuditLogu(uow))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub KonverziaNovejDatabazy()
        Using p As New Prostredie()
            p.Prihlas("admin")
            ' Konverzie runs every step on the new database and is disposed once Konvertuj
            ' returns.
            Using k As New Konverzie(p.App, EcoSpustit.Vsetko)
                k.Konvertuj()
            End Using
            Using uow As New UnitOfWorkSun(p.App)
                ' The catalogue of rights is filled and the data carry the version the program needs.
                Assert.NotNull(Opravnenie.DajTypOpravnenia(uow, "EditovatDatoveProstredie"))
                ' Single throws unless exactly one global settings row exists. Its VerziaDat must
                ' equal the version the application requires, and its conversion date must be
                ' today.
                Dim nastavenia = New XPCollection(Of tNastaveniaGlobal)(uow).Single()
                Assert.Equal(p.App.SpolocneAppData.PotrebnaVerziaDat, nastavenia.VerziaDat)
                Assert.Equal(Today, nastavenia.DatumPosledKonverzie.Date)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub WebovaDatovaVrstvaCitaDataProstredia()
        Using p As New Prostredie()
            p.Prihlas("jano")
            ' The web part opens the same database through its own data layer.
            Dim web As New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData()) With {.ROT = p.App.ROT}
            ' The web data layer is built from the desktop application's connect string, so the
            ' user saved by Prihlas is found through it.
            web.NastavDefaultDataLayerSun(WebXpoHelper.VratNovyDataLayer(web, p.App.SpolocneAppData.ConnectStringSun))
            Using uow As New UnitOfWorkSun(web) With {.RezimAuditLogu = eRezimAuditLogu.Davkovy}
                Assert.NotNull(uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "jano")))
                ' A web application always writes its audit log synchronously.
                Assert.Equal(eRezimAuditLogu.Synchronny, web.RezimAuditLogu(uow))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MonitorPrijmeHlasenieChybyALicenciuOdmietne()
        Using p As New Prostredie()
            ' As the error window does: the worker stays alive until the report is sent.
            Dim moni As New MonitorBackgroundWorker(p.App)
            ' The report is sent in the background, so the test polls the monitor's reports for up
            ' to ten seconds.
            moni.ZapisChybu("1.0", "Chyba 12", "NullReferenceException", eAplikaciaTyp.Data)
            Dim koniec = Now.AddSeconds(10)
            While p.Monitor.Hlasenia.Count = 0 AndAlso Now < koniec
                Threading.Thread.Sleep(100)
            End While
            Dim hlasenie = Assert.Single(p.Monitor.Hlasenia)
            Assert.Equal("ZapisChybu", hlasenie.Operacia)
            ' The error text arrives as parameter Chyba1, and the application type as its integer
            ' value written as text.
            Assert.Equal("Chyba 12", hlasenie.Parametre("Chyba1"))
            Assert.Equal(CInt(eAplikaciaTyp.Data).ToString(), hlasenie.Parametre("AplikaciaTyp"))
            ' A licence is never granted by the stand-in.
            Using klient As New EswWebService.EswMonitor() With {.Url = p.App.SpolocneAppData.EswWebServiceUrl}
                ' ThrowsAny accepts SoapException or any subclass, and the message must contain
                ' the refusal wording.
                Dim odmietnutie = Assert.ThrowsAny(Of Web.Services.Protocols.SoapException)(Function() klient.ZistiRegistraciu("12345678"))
                Assert.Contains("zamietnut", odmietnutie.Message)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ZmazanyZaznamOstaneDoTvrdehoVymazu()
        Using p As New Prostredie()
            p.Prihlas("admin")
            Using uow As New UnitOfWorkSun(p.App)
                Dim k As New tKategoriaPrilohy(uow) With {.Nazov = "Zmluvy"}
                k.PodKategoria.Add(New tpodKategoriaPrilohy(uow) With {.Nazov = "Nájomné"})
                uow.CommitChanges()
                k.Delete()
                uow.CommitChanges()
            End Using
            Using uow As New UnitOfWorkSun(p.App)
                ' Deleted with its aggregated subcategory, but kept (marked by GCRecord) until purged.
                Assert.Empty(New XPCollection(Of tKategoriaPrilohy)(uow))
                Assert.Empty(New XPCollection(Of tpodKategoriaPrilohy)(uow))
                ' The raw count bypasses the filter the collections apply, so exactly one
                ' soft-deleted category row is still there.
                Assert.Equal(1L, Convert.ToInt64(uow.ExecuteScalar("SELECT count(*) FROM tKategoriaPrilohy WHERE GCRecord IS NOT NULL")))
            End Using
            ' TvrdePurgeDelete removes the marked rows for good, in the category table and the
            ' subcategory table alike.
            p.App.SpolocneAppData.TvrdePurgeDelete()
            Using uow As New UnitOfWorkSun(p.App)
                Assert.Equal(0L, Convert.ToInt64(uow.ExecuteScalar("SELECT count(*) FROM tKategoriaPrilohy")))
                Assert.Equal(0L, Convert.ToInt64(uow.ExecuteScalar("SELECT count(*) FROM tpodKategoriaPrilohy")))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ExportDatovehoProstrediaNaServer()
        ' The PostgreSQL server is only the target; the source is the environment's local
        ' database.
        Using p As New Prostredie(), server = ServerDatabazy.PostgreSql()
            p.Prihlas("admin")
            Using uow As New UnitOfWorkSun(p.App)
                Dim k As New tKategoriaPrilohy(uow) With {.Nazov = "Zmluvy"}
                k.PodKategoria.Add(New tpodKategoriaPrilohy(uow) With {.Nazov = "Nájomné"})
                uow.CommitChanges()
            End Using
            ' The target environment as the user picks it in the export window.
            Dim ciel As New tDatoveProstredie(p.UowDP) With {.Nazov = "Server", .XpoProvider = eXPOProviders.PostgreSQL, .Server = "127.0.0.1", .Databaza = "export",
                .DbUzivatel = "postgres", .DbHeslo = "", .DalsieNastavenie = $"port={server.Port}"}
            ' DatabaseAndSchema lets the provider create the export database and its tables.
            Dim store = XpoDefault.GetConnectionProvider(ConnectionSun.DajConnectionString(ciel), AutoCreateOption.DatabaseAndSchema)
            ' As the export window sets it up.
            Dim export As New Export(GetType(UnitOfWorkSun), store, p.App, Path.Combine(p.Adresar, "export.log"), False) With {.VybraneDatoveProstredie = ciel, .swImp = New Stopwatch()}
            export.Exportuj()
            Dim cielova As New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData()) With {.ROT = p.App.ROT}
            ' The target is opened with SchemaAlreadyExists, so the read-back relies on the tables
            ' the export created.
            cielova.NastavDefaultDataLayerSun(ConnectionSun.DajConnectionString(ciel), AutoCreateOption.SchemaAlreadyExists)
            Using uow As New UnitOfWorkSun(cielova)
                Dim k = Assert.Single(New XPCollection(Of tKategoriaPrilohy)(uow))
                Assert.Equal("Zmluvy", k.Nazov)
                Assert.Equal("Nájomné", Assert.Single(k.PodKategoria.Cast(Of tpodKategoriaPrilohy)).Nazov)
                ' Users are exported as well, so the admin saved by Prihlas is found in the
                ' target.
                Assert.NotNull(uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "admin")))
            End Using
        End Using
    End Sub

End Class
