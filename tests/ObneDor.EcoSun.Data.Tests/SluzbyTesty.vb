' Calls the program's outside-service code the way its screens and background jobs do, against
' local servers that SluzbyProstredie starts and reaches through its loopback proxy. Each test
' opens its own SluzbyProstredie and loads the local server with what it should answer, such as
' rates, companies, API keys, access-point clients or SMTP credentials. It then runs the program's
' calls and checks two things: what the program returned or stored, and the requests the local
' server recorded. Database results are read back through a new UnitOfWorkEcoSun, so the checks
' see committed rows and not objects cached by the writing unit of work.
Imports WebServers.StandIn
Imports ObneDor.EcoSun.Data.ReadKLFromFrankfurter

''' <summary>
''' 041's outside services called as their callers call them, each against its stand-in server on this machine.
''' </summary>
Public Class SluzbyTesty

    ''' <summary>
    ''' 014 frmMDIEcoSunMain starts the rate download in the background (NacitajKurzListokNaPozadi: NacitavanieKLAutomatom,
    ''' ReadKLFromECB.NacitajKLPostarte): with an empty table the last 90 days' file is read into tKurzovyListok, a day
    ''' without rates is filled from the day before it (NebolKurz), and every day gets EUR at 1.
    ''' </summary>
    <Fact>
    Public Sub KurzovyListokZEcbNaPozadi()
        ' The local rate server answers the program's download; nothing is in tKurzovyListok yet.
        Using p As New SluzbyProstredie()
            ' Rates are published for one, two and four days back, but none for three days back.
            ' That gap is what the filling from the day before must cover.
            Dim d1 = Today.AddDays(-1), d2 = Today.AddDays(-2), d4 = Today.AddDays(-4)
            p.Ecb.Publish(d1, "USD", 1.0823D) : p.Ecb.Publish(d1, "CZK", 25.12D)
            p.Ecb.Publish(d2, "USD", 1.0791D) : p.Ecb.Publish(d2, "CZK", 25.08D)
            p.Ecb.Publish(d4, "USD", 1.0702D) : p.Ecb.Publish(d4, "CZK", 25.3D)
            ' This rate lies outside the 90 days the program downloads, and the last assert
            ' expects no row for it.
            p.Ecb.Publish(Today.AddDays(-200), "USD", 1.2D)

            ' The download runs in the background and returns before rows are written, hence the
            ' polling below.
            p.App.SpolocneAppDataEcoSun.NacitajKurzListokNaPozadi()

            ' Each lookup opens a new unit of work, so rows written by the background work since
            ' the last poll are visible. It returns Nothing while the row is absent.
            Dim kurz = Function(d As Date, mena As String)
                           Using uow As New UnitOfWorkEcoSun(p.App)
                               Return uow.FindObject(Of tKurzovyListok)(CriteriaOperator.Parse("Datum = ? And Mena.KodMeny = ?", d, mena))
                           End Using
                       End Function
            ' Polls every 200 ms for at most 30 seconds until the oldest published day's CZK row
            ' exists. After that the asserts run whether or not the row arrived.
            Dim koniec = Now.AddSeconds(30)
            While kurz(d4, "CZK") Is Nothing AndAlso Now < koniec
                Threading.Thread.Sleep(200)
            End While

            ' A single request for the 90-day file.
            Assert.EndsWith("/stats/eurofxref/eurofxref-hist-90d.xml", Assert.Single(p.Ecb.Requests).Path)
            Assert.Equal(1.0823D, kurz(d1, "USD").Stred)
            Assert.Equal(25.08D, kurz(d2, "CZK").Stred)
            Assert.Equal(1D, kurz(d1, "EUR").Stred)
            ' Three days back had no published rate, so its USD row must carry day four's 1.0702
            ' and be marked NebolKurz. Yesterday's row holds a real rate and stays unmarked.
            Dim doplneny = kurz(d4.AddDays(1), "USD")
            Assert.Equal(1.0702D, doplneny.Stred)
            Assert.True(doplneny.NebolKurz)
            Assert.False(kurz(d1, "USD").NebolKurz)
            Assert.Null(kurz(Today.AddDays(-200), "USD"))
        End Using
    End Sub

    ''' <summary>
    ''' 041 EcoSunXmlExportImport converts a partner's document with the rate between two currencies from the source
    ''' currency's national bank for the day before the document (NacitajKurzMedziInymiMenami, Frankfurter).
    ''' </summary>
    <Fact>
    Public Sub KurzMedziMenamiZFrankfurter()
        Using p As New SluzbyProstredie()
            Dim datumDokladu = New Date(2026, 3, 10)
            ' Three rates for the same pair: the national bank's for 9 and 10 March, and the ECB's
            ' for 9 March. Only the national bank's 9 March value fits a 10 March document read
            ' for the day before.
            p.Frankfurter.Publish("CNB", New Date(2026, 3, 9), "EUR", 25D)
            p.Frankfurter.Publish("CNB", New Date(2026, 3, 10), "EUR", 24D)
            p.Frankfurter.Publish("ECB", New Date(2026, 3, 9), "CZK", 26D)

            ' The source currency is given in lower case, yet the asserted request path has CZK,
            ' so the call sends the code in upper case.
            Dim req As New clsFrankfurterKurzReq With {.MenaZdroj = "czk", .MenaCiel = "EUR", .DatumKurzu = datumDokladu, .PozriKurzPreDatumMinus1Den = True, .PodlaECB = False, .PodlaNarodnejBankyZdrojovejMeny = True}
            Dim rsp = p.App.SpolocneAppDataEcoSun.NacitajKurzMedziInymiMenami(req)

            Assert.True(rsp.Ok, rsp.Sprava)
            ' 1 EUR = 25 CZK on 9 March gives 1 / 25 = 0.04 EUR per CZK. The 10 March value would
            ' give about 0.0417, so 0.04 also proves the day chosen.
            Assert.Equal(0.04D, rsp.Kurz)
            Assert.Equal("/v2/rate/CZK/EUR?date=2026-03-09&providers=CNB", Assert.Single(p.Frankfurter.Requests).Path)

            ' No PLN rate is published, so the call fails. The failure comes back in the response,
            ' as Ok False and a fixed Kurz, and not as an exception.
            Dim chyba = p.App.SpolocneAppDataEcoSun.NacitajKurzMedziInymiMenami(New clsFrankfurterKurzReq With {.MenaZdroj = "PLN", .MenaCiel = "EUR", .DatumKurzu = datumDokladu})
            Assert.False(chyba.Ok)
            Assert.Equal(-12345D, chyba.Kurz)
        End Using
    End Sub

    ''' <summary>
    ''' A company looked up by its IČO in the register (014 SlovenskoDigitalForm: GetCompanyDetails, then
    ''' ZapisOvereneUdaje's SkusNaplnitOrganizaciu writes it into the card), then 002 EditVE's VAT payer check of an
    ''' issued document (FinstatSdKontrola.GetKontrola(ADE).KontrolaICDPH) against the register's IČ DPH.
    ''' </summary>
    <Fact>
    Public Sub FirmaZRegistraAKontrolaIcDph()
        Using p As New SluzbyProstredie()
            ' The second company is registered without an IČ DPH; it serves the VAT check below.
            p.Register.Register("35757442", "Stavby Horal s.r.o.", "SK2020202020", "Hlavná", "12", "04001", "Košice")
            p.Register.Register("47111222", "Stavby Dolina s.r.o.", Nothing, "Dlhá", "3", "81101", "Bratislava")

            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim sd As New SlovenskoDigital(p.App)
                ' Spaces in the IČO are accepted: the lookup finds the company, and the card later
                ' holds the eight digits without spaces.
                Dim najdena = sd.GetCompanyDetails("35 757 442")
                Assert.Equal(String.Empty, najdena.Item2)
                Dim org As New tOrganizacia(uow)
                ' Nothing means the card was filled without error; org is changed in place.
                Assert.Null(sd.SkusNaplnitOrganizaciu(org, najdena.Item1))
                Assert.Equal("35757442", org.ICO)
                Assert.Equal("Stavby Horal s.r.o.", org.Nazov)
                Assert.Equal("SK2020202020", org.ICDPH)
                Assert.Equal("Košice", org.FakturacnaAdresa.Mesto)
                ' An unknown IČO gives no exception, only the register's message in Item2.
                Assert.Equal("V registri sa nenašiel subjekt s týmto IČO.", sd.GetCompanyDetails("12345678").Item2)

                Dim kontrola = FinstatSdKontrola.GetKontrola(p.App)
                Dim doklad As New tDokladVE(uow) With {.Organizacia = org, .ICDPH = "SK2020202020"}
                ' Same card, two IČ DPH values on the document: the registered one passes, and a
                ' change in the last digit fails.
                Assert.Equal(eFinstatKontrolaVysledok.OK, kontrola.KontrolaICDPH(doklad))
                doklad.ICDPH = "SK2020202021"
                Assert.Equal(eFinstatKontrolaVysledok.ChybaICDPH, kontrola.KontrolaICDPH(doklad))
                Dim neplatca As New tOrganizacia(uow) With {.ICO = "47111222", .Nazov = "Stavby Dolina s.r.o."}
                ' The register knows no IČ DPH for this company, so any IČ DPH on the document is
                ' an error.
                Assert.Equal(eFinstatKontrolaVysledok.ChybaICDPH, kontrola.KontrolaICDPH(New tDokladVE(uow) With {.Organizacia = neplatca, .ICDPH = "SK4711122200"}))
                ' The register calls carry a private_access_token query parameter; the last
                ' recorded request shows it.
                Assert.Contains("private_access_token=", p.Register.Requests.Last().Path)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' 002 EditDoklad's save of a new issued invoice (Drarolin): UnitOfWorkEcoSun.PotvrdVystavenieDokladovFinstat asks the
    ''' FinStat register (tDoklad.VratUpozornenieFinstatOdberatela, Finstat with the licence's own API keys) about the
    ''' customer; a debtor's warning goes to the confirmation, and a refusal cancels the save.
    ''' </summary>
    <Fact>
    Public Sub OdberatelOverenyVoFinstate()
        Using p As New SluzbyProstredie()
            ' The key pair the server accepts is the same pair set in the licence below; the
            ' company is marked as having a debt.
            p.Finstat.AddKey("KLUC-1", "TAJNY-1")
            p.Finstat.Register("35757442", "Stavby Horal s.r.o.", "SK2020202020", "Hlavná", "12", "04001", "Košice", hasDebt:=True)
            p.App.SpolocneAppData.Drarolin = True
            p.App.Licencie.Finstat = True
            p.App.Licencie.FinstatApiKluc = "KLUC-1"
            p.App.Licencie.FinstatPrivatnyKluc = "TAJNY-1"

            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim org As New tOrganizacia(uow) With {.ICO = "35757442", .Nazov = "Stavby Horal s.r.o."}
                Dim doklad As New tDokladVE(uow) With {.Organizacia = org, .FA = True}
                Dim spravy As New List(Of String)
                ' The confirmation records the warning and answers False, as a user refusing
                ' would. So PotvrdVystavenieDokladovFinstat answers False, which cancels the save.
                uow.PotvrdenieFinstat = Function(sprava)
                                            spravy.Add(sprava)
                                            Return False
                                        End Function
                uow.ZrusPotvrdeniaFinstat()
                Assert.False(uow.PotvrdVystavenieDokladovFinstat(Nothing, False))
                Assert.Equal("Odberateľ: Stavby Horal s.r.o., IČO: 35757442" & vbCrLf & vbCrLf & "Finstat pri tomto odberateľovi eviduje aktuálny dlh alebo pohľadávku.", Assert.Single(spravy))
                ' One request, with the customer's IČO in its body.
                Assert.Contains("ico=35757442", Assert.Single(p.Finstat.Requests).BodyText)

                ' A private key the server does not know. Init still succeeds, but the server's
                ' refusal ("Invalid verification hash") comes back as the lookup's message.
                p.App.Licencie.FinstatPrivatnyKluc = "INY"
                uow.ZrusPotvrdeniaFinstat()
                org.ICO = "35757443"
                Dim odpoved = New Finstat(p.App)
                Assert.True(odpoved.Init())
                Assert.Contains("Invalid verification hash", odpoved.GetCompanyDetails("35757443").Item2)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' 002 EfakturyOdoslanieWin.Generovat for an issued invoice: Peppol BIS 3 conversion (KonvertujDoklad after the
    ''' editor's Sumcen), the XML file, the validation, then OdosielanieFaktury through the access point client
    ''' (EfakturyBaseWin.InicializujApiClient with the demo address and the demo client of the parameters: token,
    ''' PosliXMLFakturu, EfakturaOdoslaniePravidla.Vyhodnot) and EfakturyStavOdoslaniaWin's state read
    ''' (GetStavOdoslanehoDokumentuAsync). A second invoice, whose customer has no street, is refused by the validation.
    ''' The structure layer (UBL XSD and Schematron) is switched off: its embedded resources are not in the source.
    ''' </summary>
    <Fact>
    Public Sub EfakturaOdoslanaAStavNacitany()
        Using p As New SluzbyProstredie()
            ' The client id and secret known to the server match the demo settings. The registered
            ' participant is the one the customer's VAT number leads to, as the status check at
            ' the end shows.
            p.Sapi.AddClient("ecosun-demo", "demo-tajomstvo")
            p.Sapi.AddParticipant("0245:2020202020")
            p.App.Nastavenia.GlobalOasis.eFakturaDemo = True
            p.App.Nastavenia.GlobalOasis.eFakturaDemoClientID = "ecosun-demo"
            p.App.Nastavenia.GlobalOasis.eFakturaDemoClientSecret = "demo-tajomstvo"

            Using uow As New UnitOfWorkEcoSun(p.App)
                ' Only the code lists a valid invoice needs: country, own address and DIČ,
                ' currency, document type, a 23 % rate, the VAT supply code and a unit.
                Dim sk As New tStat(uow) With {.Skratka2 = "SK"}
                Dim ja = uow.GetObjectByKey(Of tOrganizacia)(p.App.Nastavenia.Global.VlastnaOrganizacia.Oid)
                ja.FakturacnaAdresa = New tAdresa(uow) With {.Ulica = "Hlavná 1", .Mesto = "Košice", .PSC = "04001", .Stat = sk}
                ja.DIC = "2020000001"
                Dim eur As New tMena(uow) With {.KodMeny = "EUR"}
                Dim typ As New tDokladTyp(uow) With {.Kod = "FV", .Nazov = "Faktúry vydané", .TypPohybu = New tTypPohybu(uow) With {.Kod = 200, .Nazov = "Výdaj externý"}}
                Dim sadzba As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná}
                Dim plnenie As New tDphPlnenie(uow) With {.Kod = "VT00", .Nazov = "Dodanie v tuzemsku", .PV = eDphPV.Daň_na_výstupe}
                Dim hodina As New tMJ(uow) With {.Kod = "hod", .Nazov = "hodina"}
                uow.CommitChanges()
                p.App.Nastavenia.Global.DomacaMena = p.App.Nastavenia.Global.Session.GetObjectByKey(Of tMena)(eur.Oid)
                ' Builds an issued invoice for the given customer with one priced item.
                ' Sumcen(True) computes the totals before the invoice is converted.
                Dim faktura = Function(cislo As Long, odberatel As tOrganizacia)
                                  Dim fa As New tDokladVE(uow) With {.Typ = typ, .FA = True, .DatumV = Today, .DatumDanPln = Today, .Organizacia = odberatel,
                                      .FakturacnaAdresa = odberatel.FakturacnaAdresa, .ICDPH = odberatel.ICDPH, .VS = cislo.ToString()}
                                  fa.CisloFa = cislo
                                  fa.VlastnyBU = New tBankovyUcet(uow) With {.IBAN = "SK3112000000198742637541", .Swift = "TATRSKBX"}
                                  fa.Polozky.Add(New tPolFS(uow) With {.Nazov = "Murárske práce", .Vydaj = 2D, .CenaBezDph = 100D, .DphSadzba = sadzba, .DphPlnenie = plnenie, .MJ = hodina})
                                  fa.Sumcen(True)
                                  Return fa
                              End Function
                Dim odb As New tOrganizacia(uow) With {.Nazov = "Stavby Horal s.r.o.", .ICO = "35757442", .DIC = "2020202020", .ICDPH = "SK2020202020",
                    .FakturacnaAdresa = New tAdresa(uow) With {.Ulica = "Dlhá 3", .Mesto = "Bratislava", .PSC = "81101", .Stat = sk}}
                ' This customer's address has no street, so the validation must refuse its invoice
                ' with the BT50 message.
                Dim bezUlice As New tOrganizacia(uow) With {.Nazov = "Dolina s.r.o.", .ICO = "47111222", .DIC = "2023456789",
                    .FakturacnaAdresa = New tAdresa(uow) With {.Mesto = "Nitra", .PSC = "94901", .Stat = sk}}
                Dim dobra = faktura(2026000017, odb)
                Dim zla = faktura(2026000018, bezUlice)

                Dim pp As New Peppol(New Peppol.PeppolParams With {.ADE = p.App, .ValidatePeppolStructure = False}, New Peppol.PeppolParamsExportVolitelnePolia())
                Dim zlaFa = pp.KonvertujDoklad(zla)
                Dim zamietnuta = pp.Validacia(zlaFa, zla)
                Assert.False(zamietnuta.PlatnyDokument)
                Assert.Contains("Údaj Adresa kupujúceho riadok 1 (BT50) musí byť vyplnený", zamietnuta.ChybaValidacia)

                Dim peppolFa = pp.KonvertujDoklad(dobra)
                Dim xmlPath = Path.Combine(p.Zaklad.Adresar, dobra.CisloFa.ToString() & ".xml")
                ' The XML file written here is later compared, text for text, with the payload the
                ' access point received.
                pp.Serializuj(peppolFa, xmlPath)
                Dim validacia = pp.Validacia(peppolFa, dobra)
                Assert.True(validacia.PlatnyDokument, validacia.ChybaValidacia)

                Dim nast = p.App.Nastavenia.GlobalOasis
                ' The fixed demo address is reached through the loopback proxy that
                ' SluzbyProstredie puts in place.
                Dim api As New SAPILHosting(New LHostingEndpointsConfig("https://test-sapisk.datahosting.sk/sapi/"), New Credential(nast.eFakturaDemoClientID, nast.eFakturaDemoClientSecret), p.App)
                Dim posielajuca = peppolFa.P030_BG04_AccountingSupplierParty.Party.EndpointID.P040_BT34_EndpointID
                Dim schema = peppolFa.P030_BG04_AccountingSupplierParty.Party.EndpointID.P041_BT34_schemeID
                Dim prijimajuca = peppolFa.P054_BG07_AccountingCustomerParty.Party.EndpointID.P063_BT49_schemeID & ":" & peppolFa.P054_BG07_AccountingCustomerParty.Party.EndpointID.P062_BT49_EndpointID
                ' Task.Run with GetResult runs the async call on the thread pool and blocks the
                ' test until it finishes.
                Dim token = Task.Run(Function() api.NacitanieValidAccessTokenAsync(posielajuca)).GetAwaiter.GetResult
                Assert.True(token.IsSuccess, token.ErrorMessage)
                ' The sender is given as scheme:endpoint and the receiver is taken from the
                ' customer's endpoint in the converted invoice.
                Dim odoslanie = Task.Run(Function() api.PosliXMLFakturu(token.Value, xmlPath, schema & ":" & posielajuca, prijimajuca, peppolFa.P001_BT1_ID, Guid.NewGuid.ToString("D"), Now, False)).GetAwaiter.GetResult
                ' Vyhodnot turns the send result into an outcome; it must be PrijatyPostarom.
                Assert.Equal(eEfakturaVysledokPokusu.PrijatyPostarom, EfakturaOdoslaniePravidla.Vyhodnot(odoslanie))
                Dim odoslany = p.Sapi.Documents(odoslanie.Value.ProviderDocumentId)
                Assert.Equal(File.ReadAllText(xmlPath), CStr(odoslany("payload")))

                ' The state is read with a new token, for the participant ParticipantPreSapi
                ' derives from the sender.
                Dim provider = EfakturaStavSpracovania.ParticipantPreSapi(schema & ":" & posielajuca)
                Dim access = Task.Run(Function() api.NacitanieValidAccessTokenAsync(provider)).GetAwaiter.GetResult
                Dim stav = Task.Run(Function() api.GetStavOdoslanehoDokumentuAsync(access.Value, provider, odoslanie.Value.ProviderDocumentId)).GetAwaiter.GetResult
                Assert.True(stav.IsSuccess, stav.ErrorMessage)
                ' The returned state names the invoice number and the receiver participant, and
                ' its status has the expected display name.
                Assert.Equal("2026000017", stav.Value.DocumentId)
                Assert.Equal("0245:2020202020", stav.Value.ReceiverParticipantId)
                Assert.Equal("Odovzdaná prístupovému bodu (AP)", EfakturaStavSpracovania.NazovStavu(stav.Value.Status))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' 014 uPanelGridMailingZoznam.SendMailingMailings for an HTML mailing, address by address: the template
    ''' (MailyMerge.JedenHTML), MailyEcoSun.PosliMailingVratVysledok with the user's mail settings (MailyEcoSun.Start:
    ''' SMTP server, port, login) to the SMTP stand-in, and the result written on the address (ZapisVysledokMailingu:
    ''' Odoslané/OK or Chyba with the reason; the sending date).
    ''' </summary>
    <Fact>
    Public Sub MailingOdoslanyAZapisanyPreAdresata()
        ' The SMTP server accepts only this user and password pair, so a mail reaches it only if
        ' the settings below are used.
        Using p As New SluzbyProstredie(), smtp As New SmtpServer(Function(u, h) u = "mailing@firma.sk" AndAlso h = "heslo-smtp")
            ' The common mail settings (SpolocneMailNastavenie, on by default).
            Dim nast = p.App.Nastavenia.Uzivatel
            nast.MailySmtpServerSys = "127.0.0.1"
            nast.MailySmtpPortSys = smtp.Port
            nast.MailySmtpUzivatelSys = "mailing@firma.sk"
            nast.MailySmtpHesloSys = "heslo-smtp"
            nast.MailySmtpOdosielatelMenoSys = "Vlastná firma"
            nast.MailySmtpOdosielatelAdresaSys = "mailing@firma.sk"
            ' Start reads the settings just written, so it must come after them.
            Assert.True(MailyEcoSun.Start(p.App))
            Dim sablona = Path.Combine(p.Zaklad.Adresar, "ponuka.html")
            File.WriteAllText(sablona, "<html><body><p>Zimná ponuka: murárske práce so zľavou 10 %.</p></body></html>")

            Dim adresy As New List(Of Guid)
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim mailing As New tMailing(uow) With {.Popis = "Zimná ponuka", .Predmet = "Zimná ponuka 2026", .TypSablony = eTypSablonyMailingu.HTML, .Sablona = sablona}
                ' The middle entry is not a mail address, so it must end as Chyba while the others
                ' are still sent.
                For Each adresa In {"jana.horvathova@horal.sk", "nie-je-adresa", "peter.novak@dolina.sk"}
                    Dim zaznam As New tMailZoznam(uow) With {.Stav = EnumStavMailingu.Pripravené, .MailKontakt = New tKomunikacneCislo(uow) With {.Cislo = adresa}}
                    mailing.ZoznamMailov.Add(zaznam)
                    adresy.Add(zaznam.Oid)
                Next
                uow.CommitChanges()
            End Using

            For Each id In adresy
                ' Each address uses its own unit of work and commit, so a failed address does not
                ' undo the results of the others.
                Using uow As New UnitOfWorkEcoSun(p.App)
                    Dim adresa = uow.GetObjectByKey(Of tMailZoznam)(id)
                    ' A collection holding just this row, so the merge fills the template from
                    ' this single address.
                    Dim kolekcia As New XPCollectionSun(adresa.Session, GetType(tMailZoznam), False)
                    kolekcia.Add(adresa)
                    Dim telo = MailyMerge.JedenHTML(adresa.oAplikaciaData, kolekcia, adresa.Mailing.Sablona)
                    ' The mailing's attachments are saved to temporary files and their paths are
                    ' passed on; this mailing has none.
                    Dim prilohy = adresa.Mailing.Prilohy.Cast(Of tPriloha)().Select(Function(pr) pr.UlozSuborDoTemp).ToArray
                    Dim vysledok = MailyEcoSun.PosliMailingVratVysledok(True, adresa.MailKontakt.Cislo, String.Empty, String.Empty, adresa.Mailing.Predmet, telo, eMailyFormatTela.Html, Nothing, prilohy)
                    If vysledok.Uspech Then
                        adresa.Stav = EnumStavMailingu.Odoslané
                        adresa.PopisStavu = "OK"
                    Else
                        adresa.Stav = EnumStavMailingu.Chyba
                        ' The error text is cut to the PopisStavu column's maximum size so that it
                        ' fits the stored field.
                        adresa.PopisStavu = Strings.Left(vysledok.Sprava, adresa.oAplikaciaData.GetMaxPropertySize(GetType(tMailZoznam), "PopisStavu", False))
                    End If
                    adresa.DatumOdoslania = Now
                    adresa.Save()
                    uow.CommitChanges()
                End Using
            Next

            ' Only the two valid addresses reached the server, in the order they were sent.
            Assert.Equal({"jana.horvathova@horal.sk", "peter.novak@dolina.sk"}, smtp.Messages.Select(Function(m) m.Recipients.Single()).ToArray())
            Assert.All(smtp.Messages, Sub(m)
                                          Assert.Equal("mailing@firma.sk", m.User)
                                          Assert.Equal("mailing@firma.sk", m.MailFrom)
                                          Assert.Contains("text/html", m.Data)
                                      End Sub)
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim stavy = adresy.Select(Function(id) uow.GetObjectByKey(Of tMailZoznam)(id)).ToList()
                ' States follow the order of adresy: sent, error, sent. The error text mentions
                ' the bad address, and every row got a sending date.
                Assert.Equal({EnumStavMailingu.Odoslané, EnumStavMailingu.Chyba, EnumStavMailingu.Odoslané}, stavy.Select(Function(a) a.Stav).ToArray())
                Assert.Equal("OK", stavy(0).PopisStavu)
                Assert.Contains("e-mail address", stavy(1).PopisStavu)
                Assert.All(stavy, Sub(a) Assert.NotEqual(Date.MinValue, a.DatumOdoslania))
            End Using
        End Using
    End Sub
End Class
