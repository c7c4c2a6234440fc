Option Strict Off

''' <summary>
''' More of the main window's background jobs (issue 21, 014 EcoSunTimers.StartAll): the PrinoRel signing job
''' (TBGWPodpisovaniePrinoRel, every 15 s, only with the program's services as 039 modMain hands them). The e-invoice
''' demo registration (TBGWEfakturaDemoRegistracia, the maker's own bot behind the marker file
''' eFakturaDemoRegistraciaBot.dat) checks its fixed configuration, whose Edge profile folder is a Windows path, and
''' calls services whose addresses are written in the code: it has no test. TBGWImportVentus is started by nothing.
''' </summary>
Public Class UlohyNaPozadi3Testy

    ''' <summary>
    ''' An issued invoice's PDF was sent to PrinoRel for signing (041 PrinoRelPodpisovaniePDF.Upload) and the customer
    ''' signed it there. The user's settings as he sets them: PrinoRel address (the stand-in), name, password, template,
    ''' automatic download on. The main window's timers start (StartTimers). Read back: the invoice has the signed PDF as
    ''' its attachment "Podpísaný dokument", and the service counts it as fetched.
    ''' </summary>
    <Fact>
    Public Sub PrinoRel_PodpisanyDokladStiahnutyAkoPriloha()
        Dim prinoRel As New WebServers.StandIn.PrinoRelServer("ecosun", "heslo-prinorel")
        Using s As New EcoSunStart(New Global.ObneDor.EcoSun.Win.Fenrevel.EcoSunServices), proxy As New WebServers.StandIn.LoopbackProxy(prinoRel)
            Dim faOid As Guid
            Dim stav As String = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim u = s.AppData.Nastavenia.Uzivatel
                        u.PrinoRelUrl = proxy.Address.ToString()
                        u.PrinoRelMeno = "ecosun"
                        u.PrinoRelHeslo = "heslo-prinorel"
                        u.PrinoRelSablonaId = 7
                        u.PrinoRelAutomat = True
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        Dim pdf = Path.Combine(s.Adresar, "FA-2026-0042.pdf")
                        File.WriteAllText(pdf, "%PDF-1.4 faktúra 2026/0042")
                        Dim chyba As String = Nothing
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o."}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            Dim fa As New tDokladVE(uow) With {.Typ = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00"), .FA = True, .DatumV = Today, .DatumDanPln = Today, .Organizacia = New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o."}}
                            uow.CommitChanges()
                            faOid = fa.Oid
                            Dim id = New PrinoRelPodpisovaniePDF(s.AppData, u.PrinoRelUrl, u.PrinoRelMeno, u.PrinoRelHeslo, u.PrinoRelSablonaId).Upload(pdf, fa, chyba)
                            Assert.Equal("", chyba)
                            prinoRel.Podpis(id, "Ján Hron")
                        End Using
                        s.AppData.SpolocneAppData.NoTimers = False
                        okno.StartTimers()
                        CrmOknaTesty.Cakaj(Function() If(prinoRel.Documents.All(Function(d) d.Fetched), "hotove", Nothing))
                        Dim casovace = s.AppWin.ManageTimersEcoSun
                        CrmOknaTesty.Cakaj(Function() If(casovace.PrinoRelPodpisovanie.TwBGWBackgroundWorker.IsBusy, Nothing, "hotove"))
                        casovace.SuspendAll()
                        stav = casovace.PrinoRelPodpisovanie.OutputString
                    End Sub)
            End Using
            Assert.DoesNotContain("Chyba", If(stav, ""))
            Dim doc = prinoRel.Documents.Single()
            Assert.Equal(("VE|" & faOid.ToString(), 7L), (doc.InternalId, doc.TemplateId))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim priloha = uow.GetObjectByKey(Of tDokladVE)(faOid).Prilohy.Cast(Of tPrilohaRocna)().Single()
                Assert.Equal(("FA-2026-0042.pdf", "Podpísaný dokument"), (priloha.NazovSuboru, priloha.Popis))
                Assert.Contains("% signed by Ján Hron", Text.Encoding.UTF8.GetString(priloha.Data))
            End Using
        End Using
    End Sub
End Class
