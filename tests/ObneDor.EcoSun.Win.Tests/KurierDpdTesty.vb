Option Strict Off

Imports System.Net
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports WebServers.StandIn

''' <summary>
''' A DPD shipment (issue 24, couriers): "FA vystavené" (002 uPanelGridVe), DPD > Generovanie sends the marked invoices
''' to DPD's shipment API (002 GenerovanieDPD), whose address is written in the code: the process's proxy setting points
''' it at the stand-in (stubs/WebServers DpdServer) on 127.0.0.1.
''' </summary>
Public Class KurierDpdTesty

    ''' <summary>
    ''' The DPD settings as their page (014 parOasisDPD) binds them: client key, e-mail, sender address id, DELIS id, bank
    ''' account id, labels printed automatically on the DPD printer. An issued invoice to Stavby Hron s.r.o., cash on
    ''' delivery, one parcel of 4.5 kg (as the DPD parcel-count dialog enters it), delivered to Námestie SNP 1520/12, 96001 Zvolen; its row focused, DPD > Generovanie and the
    ''' current record. The stand-in receives one shipment: reference and parcel reference = the invoice number, the
    ''' delivery address, COD 24.60 EUR to the bank account id with the invoice's variable symbol. The invoice keeps the
    ''' parcel number, the label's address and "sent to DPD"; the label (PDF) is fetched into the temporary folder.
    ''' </summary>
    <Fact>
    Public Sub Dpd_FakturaNaDobierku_ZasielkaAStitok()
        Dim dpd As New DpdServer()
        dpd.Register(New DpdServer.Account With {.ClientKey = "kluc-123", .Email = "expedicia@stavebniny.sk", .DelisId = "SKZV0042",
                     .SenderIds = New HashSet(Of String) From {"55501"}, .BankIds = New HashSet(Of Integer) From {7001}})
        Dim povodnyProxy = WebRequest.DefaultWebProxy
        Dim riadky As New List(Of String)
        Dim stitky As New Dictionary(Of String, String)
        Dim faOid As Guid, cisloFa As Long
        Using s As New EcoSunStart(), proxy As New LoopbackProxy(dpd)
            WebRequest.DefaultWebProxy = New WebProxy(proxy.Address)
            Try
                Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                    s.Spusti(
                        Sub(okno)
                            Using uow As New UnitOfWorkEcoSun(s.AppData)
                                Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                                Dim banka As New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}
                                firma.HlavnyUcet = New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = banka, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Stavebniny Zvolen"}
                                Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                                Dim typ = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00")
                                Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                                Dim adresa As New tAdresa(uow) With {.Organizacia = org, .Ulica = "Námestie SNP", .Supisne = "1520", .Orientacne = "12", .PSC = "96001", .Mesto = "Zvolen"}
                                uow.CommitChanges()
                                s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                                Dim fa As New tDokladVE(uow) With {.Typ = typ, .FA = True, .DatumV = Today, .DatumDanPln = Today, .Organizacia = org,
                                    .FakturacnaAdresa = adresa, .AdresaDorucenia = adresa, .FormaUhrady = eFormaUhrady.DOB, .PocetBalikov = 1, .HmotnostiBalikov = "4,5", .DatumBalikov = Today}
                                fa.Polozky.Add(New tPolFS(uow) With {.Nazov = "Cement 25 kg", .DphSadzba = dph, .Vydaj = 2D, .CenaBezDph = 10D})
                                fa.Sumcen(True)
                                uow.CommitChanges()
                                faOid = fa.Oid
                                cisloFa = fa.CisloFa
                            End Using
                            With s.AppData.Nastavenia.GlobalOasis
                                .DPDClientKey = "kluc-123"
                                .DPDClientEmail = "expedicia@stavebniny.sk"
                                .DPDAddressSenderId = "55501"
                                .DPDDelisId = "SKZV0042"
                                .DpdBankAccountsIds = "7001"
                                .GLSAutomatickyTlacitStitky = True
                            End With
                            s.AppData.Nastavenia.Pocitac.TlaciarenGLS = "DPD-Zebra"
                            s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                            s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True
                            OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                            Using uow As New UnitOfWorkSun(s.AppData)
                                For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                    Opravnenie.InicializujOpravneniaSolo(u, uow)
                                Next
                                uow.CommitChanges()
                            End Using
                            s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                            If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyVydajOdbytFaktury") Then
                                MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                            End If
                            okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyVydajOdbytFaktury"}, Nothing))
                            Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVEFA)().FirstOrDefault())
                            Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVe)().First()
                            Dim riadok = CrmOknaTesty.Cakaj(Function() Enumerable.Range(0, panel.GridView.RowCount).Cast(Of Object)().FirstOrDefault(Function(r) TryCast(panel.GridView.GetRow(CInt(r)), tDokladVE)?.Oid = faOid))
                            panel.GridView.FocusedRowHandle = CInt(riadok)
                            Using KedSaOtvori(Of FormVyberZGridu)(
                                    Sub(v)
                                        v.BLookUpEditTypVyberu.EditValue = eTypVyberu.Aktualny_Zaznam
                                        Prvok(Of Button)(v, "btnOK").PerformClick()
                                    End Sub)
                                panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemGenerovanieDPD").PerformClick()
                            End Using
                            For Each r As Object In CType(Info.OknoList.GridControl.DataSource, IEnumerable)
                                riadky.Add(r.Typ.ToString() & ": " & r.Text & " " & r.Poznamka)
                            Next
                            Info.OknoList.Close()
                            ' The label as the program fetched it (the temporary folder is emptied when the program ends).
                            For Each f In Directory.GetFiles(s.AppData.Cesty.Temp, "*.pdf")
                                stitky(Path.GetFileName(f)) = File.ReadAllText(f)
                            Next
                        End Sub)
                End Using
            Finally
                WebRequest.DefaultWebProxy = povodnyProxy
            End Try
            Assert.True(dpd.Accepted.Count = 1, String.Join(" | ", riadky))
            Dim z = dpd.Accepted(0)
            Assert.Equal(cisloFa.ToString(), CStr(z("reference")))
            Assert.Equal(cisloFa.ToString(), CStr(z("parcels")("parcel")(0)("reference1")))
            Assert.Equal("4.5", CStr(z("parcels")("parcel")(0)("weight")))
            Dim a = z("addressRecipient")
            Assert.Equal({"Stavby Hron s.r.o.", "Namestie SNP", "1520/12", "96001", "Zvolen", "703"},
                         {CStr(a("name")), CStr(a("street")), CStr(a("houseNumber")), CStr(a("zip")), CStr(a("city")), CStr(a("country"))})
            Dim cod = z("services")("cod")
            Assert.Equal({"24.60", "EUR", "7001"}, {CStr(cod("amount")), CStr(cod("currency")), CStr(cod("bankAccount")("id"))})
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim fa = uow.GetObjectByKey(Of tDokladVE)(faOid)
                Assert.Equal(fa.VS, CStr(cod("variableSymbol")))
                Assert.True(fa.DPDPoslane)
                Assert.Equal(CStr(z("parcels")("parcel")(0)("parcelNo")), fa.CisloBalika)
                Assert.StartsWith("https://capi.dpdportal.sk/label/" & fa.CisloBalika, fa.BalikStitokUrl)
                Assert.Equal({fa.CisloBalika & ".pdf"}, stitky.Keys)
                Assert.Contains("DPD " & fa.CisloBalika & " Stavby Hron", stitky.Values.First())
            End Using
        End Using
    End Sub
End Class
