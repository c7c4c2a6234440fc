Option Strict Off

Imports System.Xml.Linq
Imports Microsoft.Win32
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The ISDOC invoice format (issue 24, imports and exports): an issued invoice exported from its list (002 uPanelGridVe,
''' Exporty > IsDOC: ExportToXmlIsDOC), and that file imported as a received invoice from the trade module's menu
''' (014 MenuOasis, Iné importy > ISDOC: the bridge's option 23 "IsdocFD", 002 ImportIneXml_IsdocFD).
''' </summary>
Public Class ImportExportTesty

    ''' <summary>
    ''' An issued invoice of the year's series (200-00) to Stavby Hron s.r.o.: 2 pieces of the card CEM-25 at 10.00, 23 %
    ''' VAT (base 20.00, VAT 4.60, 24.60). In "FA vystavené" the invoice's row is focused and Exporty > IsDOC pressed; the
    ''' record choice takes the current record, the folder dialog offers the folder used last time (the registry) and OK
    ''' writes INVOIC_(number).isdoc there. The file read back holds the invoice number, the customer's name and ID, one
    ''' line (2 pieces, 20.00 without VAT, 24.60 with it, the card's number) and the totals. Then the file is put into a
    ''' folder and MenuOasis's ISDOC import is opened: the folder, the warehouse and the received-invoice type (100-00)
    ''' given, Import stores a received invoice whose variable symbol is the invoice number, whose supplier is the
    ''' issuing company (found by its ID), with one line on the same card (2 pieces received, 20.00) and the same totals.
    ''' </summary>
    <Fact>
    Public Sub Isdoc_FakturaVystavenaExport_ImportAkoDosla()
        Dim chyba As Exception = Nothing
        Dim pravidla As New List(Of String)
        Dim faOid, kartaOid As Guid
        Dim cisloFa As Long
        Dim subor As String = Nothing
        Dim importOtvoreny As Boolean = False
        Using s As New EcoSunStart()
            Dim exportDir = Path.Combine(s.Adresar, "export")
            Dim importDir = Path.Combine(s.Adresar, "import")
            Directory.CreateDirectory(exportDir)
            Directory.CreateDirectory(importDir)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' The own company with its main account (as FakturaVystavenaTesty enters it), the customer, the card sold.
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            Dim banka As New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}
                            firma.HlavnyUcet = New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = banka, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Stavebniny Zvolen"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                            Dim typ = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00")
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .KatalogoveCislo = "CEM-25", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = mj, .CenaBezDph1 = 10D, .CenaDph1 = 12.3D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            ' The invoice with its line, totalled as its editor totals it (Sumcen).
                            Dim fa As New tDokladVE(uow) With {.Typ = typ, .FA = True, .DatumV = Today, .DatumDanPln = Today, .Organizacia = org}
                            fa.Polozky.Add(New tPolFS(uow) With {.SkladKarta = karta, .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = mj, .Vydaj = 2D, .CenaBezDph = 10D})
                            fa.Sumcen(True)
                            uow.CommitChanges()
                            faOid = fa.Oid
                            kartaOid = karta.Oid
                            cisloFa = fa.CisloFa
                        End Using
                        ' The trade module with its invoices, and its rights (as FenrevelOknaTesty gives them).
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
                        Assert.NotNull(grid)
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVe)().First()
                        Dim riadok = CrmOknaTesty.Cakaj(Function() Enumerable.Range(0, panel.GridView.RowCount).Cast(Of Object)().FirstOrDefault(Function(r) TryCast(panel.GridView.GetRow(CInt(r)), tDokladVE)?.Oid = faOid))
                        Assert.NotNull(riadok)
                        panel.GridView.FocusedRowHandle = CInt(riadok)
                        Registry.SetValue(ObneDor.Fw.Data.Konstanty.GetRegKeyObneDor(s.AppData), "DirVeOrionFaktury", exportDir)
                        Using vyber = KedSaOtvori(Of FormVyberZGridu)(
                                Sub(v)
                                    v.BLookUpEditTypVyberu.EditValue = eTypVyberu.Aktualny_Zaznam
                                    Prvok(Of Button)(v, "btnOK").PerformClick()
                                End Sub), adresar = KedSaPytaAdresar()
                            panel.BarManagerGrid.Items.First(Function(i) i.Name = "BarButtonItemExportXmlIsDOC").PerformClick()
                        End Using
                        subor = Path.Combine(exportDir, "INVOIC_" & cisloFa & ".isdoc")

                        ' The import from the trade module's menu, of the file put into its folder.
                        File.Copy(subor, Path.Combine(importDir, Path.GetFileName(subor)))
                        If TypeOf okno.MenuMain IsNot MenuOasis Then
                            okno.BarManagerMdi.Items.First(Function(i) i.Name = "BarHLAVNE_OASIS").PerformClick()
                        End If
                        Using KedSaOtvori(Of ImportIneXml_IsdocFD)(
                            Sub(f)
                                importOtvoreny = True
                                Try
                                    Prvok(Of Control)(f, "BButtonEditAdresar").Text = importDir
                                    Dim sklady = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpEditSklad").Properties.DataSource, IEnumerable)
                                    CrmOknaTesty.Zadaj(f, "BLookUpEditSklad", sklady.Cast(Of tSklad)().First(Function(x) x.Cislo = "1"))
                                    Dim typy = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpEditTypDokladu").Properties.DataSource, IEnumerable)
                                    ' The type picked from the lookup's list, as the user picks it.
                                    Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpEditTypDokladu").ItemIndex = typy.Cast(Of tDokladTyp)().ToList().FindIndex(Function(x) x.Kod = "100-00")
                                    Prvok(Of Button)(f, "BSimpleButtonImport").PerformClick()
                                Catch ex As System.ComponentModel.Win32Exception When ex.StackTrace.Contains("System.Diagnostics.Process.Start")
                                    ' The import's last step opens its protocol in the file's program (Process.Start with
                                    ' UseShellExecute), which Mono refuses for a file ("Access denied"; see PrilohyTesty):
                                    ' the protocol is read below instead.
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                                End Try
                            End Sub)
                            okno.MenuMain.BarManager.Items.First(Function(i) i.Name = "BarButtonItemIneImportyISDOC").PerformClick()
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the ISDOC import failed", chyba)
            Assert.Empty(pravidla)
            Assert.Contains(s.Hlasky, Function(h) h.Contains("Súbory (1) boli uložené do adresára " & exportDir))

            ' The exported file read back.
            Assert.True(File.Exists(subor), "no " & subor)
            Dim ns As XNamespace = "http://isdoc.cz/namespace/invoice"
            Dim doc = XDocument.Load(subor)
            Dim inv = doc.Root
            Assert.Equal(cisloFa.ToString(), inv.Element(ns + "ID").Value)
            Assert.Equal(Today.ToString("yyyy-MM-dd"), inv.Element(ns + "IssueDate").Value)
            Dim dodavatel = inv.Element(ns + "AccountingSupplierParty").Element(ns + "Party")
            Assert.Equal("31333532", dodavatel.Element(ns + "PartyIdentification").Element(ns + "ID").Value)
            Dim odberatel = inv.Element(ns + "AccountingCustomerParty").Element(ns + "Party")
            Assert.Equal("36000011", odberatel.Element(ns + "PartyIdentification").Element(ns + "ID").Value)
            Assert.Equal("Stavby Hron s.r.o.", odberatel.Element(ns + "PartyName").Element(ns + "Name").Value)
            Dim riadky = inv.Element(ns + "InvoiceLines").Elements(ns + "InvoiceLine").ToList()
            Assert.Single(riadky)
            Assert.Equal("2.000", riadky(0).Element(ns + "InvoicedQuantity").Value)
            Assert.Equal("20.0000", riadky(0).Element(ns + "LineExtensionAmount").Value)
            Assert.Equal("24.6000", riadky(0).Element(ns + "LineExtensionAmountTaxInclusive").Value)
            Assert.Equal("23", riadky(0).Element(ns + "ClassifiedTaxCategory").Element(ns + "Percent").Value)
            Assert.Equal("CEM-25", riadky(0).Element(ns + "Item").Element(ns + "SellersItemIdentification").Element(ns + "ID").Value)
            Dim sucty = inv.Element(ns + "LegalMonetaryTotal")
            Assert.Equal({"20.00", "24.60", "24.60"}, {sucty.Element(ns + "TaxExclusiveAmount").Value, sucty.Element(ns + "TaxInclusiveAmount").Value, sucty.Element(ns + "PayableAmount").Value})
            Assert.Equal("4.60", inv.Element(ns + "TaxTotal").Element(ns + "TaxAmount").Value)

            ' The received invoice the import stored.
            Assert.True(importOtvoreny, "the ISDOC import did not open from the menu")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim dosla = New XPQuery(Of tDokladPE)(uow).SingleOrDefault(Function(d) d.VS = cisloFa.ToString())
                Assert.NotNull(dosla)
                Assert.True(dosla.FA)
                Assert.Equal("100-00", dosla.Typ.Kod)
                Assert.Equal("Stavebniny Zvolen s.r.o.", dosla.Organizacia.Nazov)
                Dim polozka = New XPQuery(Of tPolFS)(uow).Single(Function(p) p.DokladFS.Oid = dosla.Oid)
                Assert.Equal(kartaOid, polozka.SkladKarta.Oid)
                Assert.Equal(2D, polozka.Prijem)
                Assert.Equal(20D, polozka.SpoluBezDPH)
                Assert.Equal({20D, 4.6D, 24.6D}, {dosla.Zaklad, dosla.Dph, dosla.Celkom})
            End Using
            ' The import's protocol, written beside the file.
            Dim protokol = Directory.GetFiles(importDir, "ISDOC_protokol_*.txt").Single()
            Dim text = File.ReadAllText(protokol)
            Assert.Contains("Faktúra zapísaná: VS " & cisloFa & " / ", text)
            Assert.Contains(" - Stavebniny Zvolen s.r.o. - " & 24.6D.ToString("#0.0000") & " EUR", text)
            ' The imported file was taken out of the folder.
            Assert.False(File.Exists(Path.Combine(importDir, Path.GetFileName(subor))))
        End Using
    End Sub

    ''' <summary>The next folder dialog (the framework's FolderBrowserDialog) is answered with OK on the folder it offers.</summary>
    Friend Shared Function KedSaPytaAdresar() As Timer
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
