Option Strict Off

Imports System.Xml.Linq
Imports Microsoft.Win32
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The Pohoda family (issue 24, imports and exports): an issued invoice exported from its list (002 uPanelGridVe,
''' Exporty > "Export dát Pohoda - DL, VP": ExportToXmlPohodaDLvp, a stock receipt of the customer's Pohoda), and a
''' Pohoda data pack of a received invoice imported from the trade module's menu (014 MenuOasis, Iné importy > Pohoda:
''' the bridge's option 23 "PohodaFD", 002 ImportInePohoda opened with "PE").
''' </summary>
Public Class ImportExportPohodaTesty

    ''' <summary>
    ''' Export: an issued invoice (200-00) to Stavby Hron s.r.o. (ICO 36000011), 2 pieces of CEM-25 at 10.00, 23 % VAT.
    ''' In "FA vystavené" its row is focused and Exporty > Pohoda DL, VP pressed; the record choice takes the current
    ''' record and the folder dialog is confirmed. The data pack the export writes (named in its message) is read back:
    ''' the customer's ICO on the pack, one receipt with the invoice's number and text, the own company as partner, one
    ''' line (the card's name and code, 2 pieces, 10.000 a piece, the store) and the summary (20.000 without VAT).
    ''' Import: a data pack written as ImportInePohoda reads it (one receivedInvoice of Cementáreň Ladce a.s., ICO
    ''' 31411801, 2 pieces at 10 plus 23 % VAT, 24.6) is put into a folder; the import's folder, file, types (100-00 and
    ''' the reverse-charge type) and the fallback card are given and Import pressed. A received invoice is stored with
    ''' the number and variable symbol of the file, the supplier found by its ICO, one line of 2 pieces at 10.00 and the
    ''' totals 20.00 / 4.60 / 24.60; the file is moved into the folder's Zaloha.
    ''' </summary>
    <Fact>
    Public Sub Pohoda_FakturaVystavenaExport_ImportDoslej()
        Dim chyba As Exception = Nothing
        Dim pravidla As New List(Of String)
        Dim faOid As Guid
        Dim cisloFa As Long
        Dim protokol As String = Nothing
        Using s As New EcoSunStart()
            Dim exportDir = Path.Combine(s.Adresar, "export")
            Dim importDir = Path.Combine(s.Adresar, "import")
            Directory.CreateDirectory(exportDir)
            Directory.CreateDirectory(importDir)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Dim kartaOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532", .DIC = "2020123456", .ICDPH = "SK2020123456"}
                            Dim banka As New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}
                            firma.HlavnyUcet = New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = banka, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Stavebniny Zvolen"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                            Dim dodavatel As New tOrganizacia(uow) With {.Nazov = "Cementáreň Ladce a.s.", .ICO = "31411801"}
                            Dim typ = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00")
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = s.AppData.ZakladnaSadzbaDPH(), .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .KatalogoveCislo = "CEM-25", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = mj, .CenaBezDph1 = 10D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            Dim fa As New tDokladVE(uow) With {.Typ = typ, .FA = True, .DatumV = Today, .DatumDanPln = Today, .Organizacia = org}
                            fa.Polozky.Add(New tPolFS(uow) With {.SkladKarta = karta, .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = mj, .Vydaj = 2D, .CenaBezDph = 10D})
                            fa.Sumcen(True)
                            uow.CommitChanges()
                            faOid = fa.Oid
                            cisloFa = fa.CisloFa
                            kartaOid = karta.Oid
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulySklad = True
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

                        ' The export from the issued invoices' list.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyVydajOdbytFaktury"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVEFA)().FirstOrDefault())
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVe)().First()
                        Dim riadok = CrmOknaTesty.Cakaj(Function() Enumerable.Range(0, panel.GridView.RowCount).Cast(Of Object)().FirstOrDefault(Function(r) TryCast(panel.GridView.GetRow(CInt(r)), tDokladVE)?.Oid = faOid))
                        panel.GridView.FocusedRowHandle = CInt(riadok)
                        Registry.SetValue(ObneDor.Fw.Data.Konstanty.GetRegKeyObneDor(s.AppData), "DirVeCsv", exportDir)
                        Using vyber = KedSaOtvori(Of FormVyberZGridu)(
                                Sub(v)
                                    v.BLookUpEditTypVyberu.EditValue = eTypVyberu.Aktualny_Zaznam
                                    Prvok(Of Button)(v, "btnOK").PerformClick()
                                End Sub), adresar = KedSaPytaAdresar()
                            Try
                                panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemExportPohodaDLvp").PerformClick()
                            Catch ex As System.ComponentModel.Win32Exception When ex.StackTrace.Contains("System.Diagnostics.Process.Start")
                                ' After its message the export opens the file in the file's program (XMLHelper.otvorTargetXml,
                                ' Process.Start with UseShellExecute), which Mono refuses ("Access denied"; see PrilohyTesty).
                            End Try
                        End Using

                        ' The import from the trade module's menu, of a data pack put into its folder.
                        File.WriteAllText(Path.Combine(importDir, "pohoda.xml"), DataPackDoslej(Today))
                        If TypeOf okno.MenuMain IsNot MenuOasis Then
                            okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarHLAVNE_OASIS").PerformClick()
                        End If
                        Using KedSaOtvori(Of ImportInePohoda)(
                            Sub(f)
                                Try
                                    Prvok(Of Control)(f, "BButtonEditAdresar").Text = importDir
                                    Prvok(Of Control)(f, "BButtonEditSubor").Text = "pohoda.xml"
                                    For Each meno In {"BLookUpEditTypDokladu", "BLookUpEditTypDokladuPDP"}
                                        Dim typy = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, meno).Properties.DataSource, IEnumerable).Cast(Of tDokladTyp)()
                                        CrmOknaTesty.Zadaj(f, meno, If(typy.FirstOrDefault(Function(x) x.Kod = "100-00"), typy.First()))
                                    Next
                                    CrmOknaTesty.Zadaj(f, "BLookUpEditKarta", kartaOid)
                                    Using KedSaOtvori(Of frmDialogText)(
                                        Sub(d)
                                            protokol = d.Text & ": " & Prvok(Of Control)(d, "MemoEditText").Text
                                            d.Close()
                                        End Sub)
                                        Prvok(Of Button)(f, "BSimpleButtonImport").PerformClick()
                                    End Using
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                End Try
                            End Sub)
                            okno.MenuMain.BarManager.Items.First(Function(i) i.Name = "BarButtonItemIneImportyPohoda").PerformClick()
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the Pohoda import failed", chyba)
            Assert.Empty(pravidla)

            ' The exported data pack, named in the export's message (the user's folder, " (n)" after a name already there).
            Dim hlaska = s.Hlasky.Single(Function(h) h.Contains("FenrevelPohoda.xml"))
            Dim subor = Text.RegularExpressions.Regex.Match(hlaska, "/[^']*FenrevelPohoda\.xml( \(\d+\))?").Value
            Dim dat As XNamespace = "http://www.stormware.cz/schema/version_2/data.xsd"
            Dim pri As XNamespace = "http://www.stormware.cz/schema/version_2/prijemka.xsd"
            Dim tns As XNamespace = "http://www.stormware.cz/schema/version_2/type.xsd"
            Dim pack = XDocument.Load(subor).Root
            Assert.Equal(dat + "dataPack", pack.Name)
            Assert.Equal("36000011", pack.Attribute("ico").Value)
            Dim prijemka = pack.Element(dat + "dataPackItem").Element(pri + "prijemka")
            Dim hlavicka = prijemka.Element(pri + "prijemkaHeader")
            Assert.Equal("FA" & cisloFa, hlavicka.Element(pri + "text").Value)
            Assert.Equal(Today.ToString("yyyy-MM-dd"), hlavicka.Element(pri + "date").Value)
            Dim partner = hlavicka.Element(pri + "partnerIdentity").Element(tns + "address")
            Assert.Equal({"Stavebniny Zvolen s.r.o.", "31333532"}, {partner.Element(tns + "company").Value, partner.Element(tns + "ico").Value})
            Dim polozka = prijemka.Element(pri + "prijemkaDetail").Elements(pri + "prijemkaItem").Single()
            Assert.Equal({"Cement 25 kg", "2.000", "ks", "high", "CEM-25"}, {"text", "quantity", "unit", "rateVAT", "code"}.Select(Function(n) polozka.Element(pri + n).Value).ToArray())
            Assert.Equal("10.000", polozka.Element(pri + "homeCurrency").Element(tns + "unitPrice").Value)
            Assert.Equal({"1", "CEM-25"}, {polozka.Element(pri + "stockItem").Element(tns + "store").Element(tns + "ids").Value, polozka.Element(pri + "stockItem").Element(tns + "stockItem").Element(tns + "ids").Value})
            Assert.Equal("20.000", prijemka.Element(pri + "prijemkaSummary").Element(pri + "homeCurrency").Element(tns + "priceNone").Value)

            ' The received invoice the import stored.
            Assert.NotNull(protokol)
            Assert.Contains("Spracované súbory: 1", protokol)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim dosla = New XPQuery(Of tDokladPE)(uow).SingleOrDefault(Function(d) d.CisloFa = 2025000123L)
                Assert.NotNull(dosla)
                Assert.True(dosla.FA)
                Assert.Equal("2025000123", dosla.VS)
                Assert.Equal("100-00", dosla.Typ.Kod)
                Assert.Equal("Cementáreň Ladce a.s.", dosla.Organizacia.Nazov)
                Dim riadok = New XPQuery(Of tPolFS)(uow).Single(Function(p) p.DokladFS.Oid = dosla.Oid)
                Assert.Equal({2D, 10D, 20D}, {riadok.Prijem, riadok.CenaBezDph, riadok.SpoluBezDPH})
                Assert.Equal("CEM-25", riadok.SkladKarta.Cislo)
                Assert.Equal({20D, 4.6D, 24.6D}, {dosla.Zaklad, dosla.Dph, dosla.Celkom})
            End Using
            Assert.True(File.Exists(Path.Combine(importDir, "Zaloha", "pohoda.xml")))
        End Using
    End Sub

    ''' <summary>A Pohoda data pack with one received invoice, in the elements ImportInePohoda reads.</summary>
    Private Shared Function DataPackDoslej(datum As Date) As String
        Return "<?xml version=""1.0"" encoding=""UTF-8""?>
<dat:dataPack xmlns:dat=""http://www.stormware.cz/schema/version_2/data.xsd"" xmlns:inv=""http://www.stormware.cz/schema/version_2/invoice.xsd"" xmlns:typ=""http://www.stormware.cz/schema/version_2/type.xsd"" id=""1"" ico=""31333532"" application=""Pohoda"" version=""2.0"" note="""">
 <dat:dataPackItem id=""1"" version=""2.0"">
  <inv:invoice version=""2.0"">
   <inv:invoiceHeader>
    <inv:invoiceType>receivedInvoice</inv:invoiceType>
    <inv:number><typ:numberRequested>2025000123</typ:numberRequested></inv:number>
    <inv:symVar>2025000123</inv:symVar>
    <inv:date>" & datum.ToString("yyyy-MM-dd") & "</inv:date>
    <inv:dateDue>" & datum.AddDays(14).ToString("yyyy-MM-dd") & "</inv:dateDue>
    <inv:text>Cement</inv:text>
    <inv:partnerIdentity><typ:address><typ:company>Cementáreň Ladce a.s.</typ:company><typ:ico>31411801</typ:ico></typ:address></inv:partnerIdentity>
   </inv:invoiceHeader>
   <inv:invoiceDetail>
    <inv:invoiceItem>
     <inv:text>Cement 25 kg</inv:text><inv:quantity>2</inv:quantity><inv:unit>ks</inv:unit><inv:rateVAT>high</inv:rateVAT>
     <inv:homeCurrency><typ:unitPrice>10</typ:unitPrice><typ:price>20</typ:price><typ:priceVAT>4.6</typ:priceVAT><typ:priceSum>24.6</typ:priceSum></inv:homeCurrency>
    </inv:invoiceItem>
   </inv:invoiceDetail>
   <inv:invoiceSummary><inv:roundingDocument>none</inv:roundingDocument></inv:invoiceSummary>
  </inv:invoice>
 </dat:dataPackItem>
</dat:dataPack>"
    End Function

    ''' <summary>The next folder dialog (the framework's FolderBrowserDialog) is answered with OK on the folder it offers.</summary>
    Private Shared Function KedSaPytaAdresar() As Timer
        Dim sledovac As New Timer With {.Interval = 150}
        AddHandler sledovac.Tick,
            Sub()
                Dim d = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "DialogForm")
                If d Is Nothing Then Return
                sledovac.Stop()
                DirectCast(d.AcceptButton, Button).PerformClick()
            End Sub
        sledovac.Start()
        Return sledovac
    End Function
End Class
