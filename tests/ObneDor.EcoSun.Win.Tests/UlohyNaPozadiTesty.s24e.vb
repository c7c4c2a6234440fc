Option Strict Off

Imports System.Reflection
Imports DevExpress.Data.Filtering
Imports WebServers.StandIn

''' <summary>
''' The main window's background jobs (issue 21, 014 EcoSunTimers), each run once in the running program against its
''' stand-in: the DPD and Packeta parcel checks (TBGWKontrolaDoruceniaBalikaDPD/Packeta), the new tasks and messages
''' (TBGWNoveUlohySpravy) and the general notices (TBGWNotifikacia).
''' </summary>
Public Class UlohyNaPozadiTesty

    ''' <summary>
    ''' Two invoices were sent earlier, one by DPD (parcel 14120000001), one by Packeta (packet 4700000123); DPD has
    ''' since written the DPD parcel's scan "delivered" (13) into a status file on its SFTP server, Packeta reports its
    ''' packet as picked up (7). Another user gave the administrator a task and sent him a message; an e-shop import left
    ''' a general notice for him. The settings as the user sets them: the DPD status server (an FTP connection record:
    ''' 127.0.0.1, the stand-in's port, user, password) and the Packeta API password on the OASIS pages, DPD and Packeta
    ''' on, the administrator as the user the synchronisation runs for, the general notices every 30 s for him, CRM on.
    ''' The main window's timers start (StartTimers); the parcel checks are gated by the FENREVEL licence, which the demo
    ''' has not, so their hour-long timers are started by EcoSunTimers' own start methods, each first run at once. Read
    ''' back: both invoices hold "delivered" as their parcel status, the task and message show as "1 nová úloha" and an
    ''' alert with the message's text, the notice's text in a message box and the notice marked as seen.
    ''' </summary>
    <Fact>
    Public Sub Balik_Ulohy_Notifikacie_BeziaNaPozadi()
        Dim sftpKoren = Path.Combine(Path.GetTempPath(), "dpd-sftp-" & Guid.NewGuid().ToString("N"))
        Dim dpd As New DpdServer(), packeta As New PacketaServer()
        dpd.Scan("14120000001", 13, Now.AddMinutes(-5))
        dpd.WriteStatusFile(sftpKoren)
        packeta.Add(4700000123UL, New PacketaServer.Packet With {.ApiPassword = "packeta-api-heslo"})
        packeta.SetStatus(4700000123UL, 7, "delivered", "Packet was picked up by the customer at the branch.")
        Dim pravidla As New List(Of String)
        Dim dpdOid, packetaOid As Guid
        Dim ulohy As String = Nothing
        Dim upozornenia As New List(Of String)
        Using s As New EcoSunStart(), proxy As New LoopbackProxy(packeta), sftp As New SftpServer(sftpKoren, "dpd-stavy", "dpd-heslo")
            ' Mono's HttpClient (PacketaClient's) takes its proxy from the environment.
            Environment.SetEnvironmentVariable("https_proxy", proxy.Address.ToString())
            Try
                Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                    s.Spusti(
                        Sub(okno)
                            Using uow As New UnitOfWorkEcoSun(s.AppData)
                                Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                                Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                                uow.CommitChanges()
                                s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                                Dim typ = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00")
                                Dim faDpd As New tDokladVE(uow) With {.Typ = typ, .FA = True, .DatumV = Today, .DatumDanPln = Today, .Organizacia = org, .DPDPoslane = True, .CisloBalika = "14120000001"}
                                uow.CommitChanges()
                                Dim faPacketa As New tDokladVE(uow) With {.Typ = typ, .FA = True, .DatumV = Today, .DatumDanPln = Today, .Organizacia = org, .PacketaPoslane = True, .PacketId = 4700000123UL}
                                Dim ja = uow.GetObjectByKey(Of tUzivatel)(s.AppData.AktualnyUzivatel.Oid)
                                Dim jana As New tUzivatel(uow) With {.LoginMeno = "jkovacova", .Meno = "Jana", .Priezvisko = "Kováčová"}
                                Dim uloha As New tUloha(uow) With {.Zadanie = "Skontrolovať dodávku cementu", .Zadal = jana, .Zodpovedny = ja}
                                Dim ftp As New tPripojenieFTP(uow) With {.Nazov = "DPD stavy", .Server = "127.0.0.1", .Port = sftp.Port, .Uzivatel = "dpd-stavy", .Heslo = "dpd-heslo"}
                                uow.CommitChanges()
                                dpdOid = faDpd.Oid : packetaOid = faPacketa.Oid
                                With s.AppData.Nastavenia.GlobalOasis
                                    .DPDPripojenieFTP = .Session.GetObjectByKey(Of tPripojenieFTP)(ftp.Oid)
                                    .PacketaHeslo = "packeta-api-heslo"
                                    .SpustiSynchronizaciuPreUzivatela = .Session.GetObjectByKey(Of tUzivatel)(ja.Oid)
                                End With
                            End Using
                            ' An e-shop import's notice for the users the settings name (as 021 WebObchodTecDoc leaves it).
                            tUdalostZaznam.VytvorAUlozNotifikaciu(s.AppData, True, eUdalostZaznamuTyp.eshop_import_pri_importe_unknown, eUdalostZaznamu.eshop_chyby_pri_importe,
                                                                  GetType(tDokladVE).FullName, "Import objednávok z e-shopu: 2 objednávky bez zákazníka", s.AppData.AktualnyUzivatel.LoginMeno)
                            Dim g = s.AppData.Nastavenia.Global
                            g.FenrevelModulyDPD = True
                            g.FenrevelModulyPacketa = True
                            g.VseobecneNotifikacieIntervalSekundy = 30
                            g.PouzivateliaPreVseobecneNotifikacie = s.AppData.AktualnyUzivatel.LoginMeno
                            s.AppData.SpolocneAppData.Moduly.Crm = True
                            s.AppData.Nastavenia.Ulozit(s.AppData)
                            s.AppData.SpolocneAppData.NoTimers = False
                            okno.StartTimers()
                            Dim casovace = s.AppWin.ManageTimersEcoSun
                            If casovace.KontrolaDoruceniaBalikaDPD Is Nothing Then casovace.StartKontroluDoruceniaBalikaDPD()
                            If casovace.KontrolaDoruceniaBalikaPacketa Is Nothing Then casovace.StartKontroluDoruceniaBalikaPacketa()
                            ' A message that arrives while the program runs: the job's next run (30 s) shows it as an alert.
                            Using uow As New UnitOfWorkEcoSun(s.AppData)
                                Dim sprava As New tSprava(uow) With {.Datum = Now, .Odosielatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "jkovacova")),
                                    .Prijemca = uow.GetObjectByKey(Of tUzivatel)(s.AppData.AktualnyUzivatel.Oid), .Popis = "Zákazník čaká na dobropis"}
                                uow.CommitChanges()
                            End Using
                            Dim tlacidlo = okno.GetType().GetProperty("BarButtonItemUlohy", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(okno)
                            CrmOknaTesty.Cakaj(
                                Function()
                                    Using uow As New UnitOfWorkEcoSun(s.AppData)
                                        Dim hotove = uow.GetObjectByKey(Of tDokladVE)(dpdOid).DpdStavDoruceniaBalika = eDpdStavDoruceniaBalika.Delivered AndAlso
                                                     uow.GetObjectByKey(Of tDokladVE)(packetaOid).PacketaStavDoruceniaBalika = ePacketaStavDoruceniaBalika.Delivered AndAlso
                                                     Not String.IsNullOrEmpty(tlacidlo.Caption) AndAlso okno.AlertControl1.Shown.Count > 0 AndAlso s.Hlasky.Any(Function(h) h.Contains("Import objednávok"))
                                        Return If(hotove, "hotove", Nothing)
                                    End Using
                                End Function)
                            casovace.SuspendAll()
                            ulohy = tlacidlo.Caption
                            upozornenia.AddRange(okno.AlertControl1.Shown.Select(Function(a) a.Caption & ": " & a.Text))
                        End Sub)
                End Using
            Finally
                Environment.SetEnvironmentVariable("https_proxy", Nothing)
            End Try
            Assert.Empty(pravidla)
            Assert.Equal({"packetStatus 4700000123"}, packeta.Requests.Distinct())
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Assert.Equal(eDpdStavDoruceniaBalika.Delivered, uow.GetObjectByKey(Of tDokladVE)(dpdOid).DpdStavDoruceniaBalika)
                Assert.Equal(ePacketaStavDoruceniaBalika.Delivered, uow.GetObjectByKey(Of tDokladVE)(packetaOid).PacketaStavDoruceniaBalika)
                Assert.True(New XPCollection(Of tUdalostZaznam)(uow, CriteriaOperator.Parse("[JeNotifikacia] = True")).Cast(Of tUdalostZaznam)().Single().Zobrazene)
            End Using
            Assert.Equal("1 nová úloha", ulohy)
            Assert.Contains(upozornenia, Function(u) u.Contains("jkovacova") AndAlso u.Contains("Zákazník čaká na dobropis"))
            Assert.Contains(s.Hlasky, Function(h) h.Contains("Import objednávok z e-shopu: 2 objednávky bez zákazníka"))
        End Using
        Try
            Directory.Delete(sftpKoren, True)
        Catch
        End Try
    End Sub
End Class
