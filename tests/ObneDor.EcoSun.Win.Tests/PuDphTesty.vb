' Builds an issued invoice through the real invoice windows, creates a VAT return for the
' invoice's month, runs the VAT calculation, and exports both the return and the control statement
' to XML files that are read back. Seed data is committed in one unit of work and handed to the
' windows as Oids, which each window resolves in its own EditUnitOfWork. Results land in the outer
' locals, and every assertion runs after Spusti returns. An early Return from the callback after a
' failure leaves those assertions to report it.
Option Strict Off

Imports System.Xml.Linq
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 VAT windows (issue 22): the VAT return and the control statement computed from an issued invoice.</summary>
Public Class PuDphTesty

    ''' <summary>
    ''' An issued invoice (EditVE from "FA vystavené", as FakturaVystavenaTesty) to a partner, its VAT ID typed in: 2 pieces at
    ''' 10.00, 23 %. "Daňové priznania DPH" clicked in MenuPU (GridDphVykaz); Nový opens EditDphVykaz: the definition of
    ''' the return and of the control statement, the year and the month of the invoice are picked and saved. "Nápočet DPH"
    ''' fills its rows (003 base 20.00, 004 VAT 4.60) and the control statement (A.1 row: the partner's VAT ID, 20.00,
    ''' 4.60); "Kontrolné výkazy DPH" lists it. Both are exported as the print tree's "Daňové priznanie XML" and
    ''' "Kontrolný výkaz XML" export them (ExportToXmlDPH_DP, ExportToXmlDPH_KV) and the files are read back. The empty
    ''' forms the exports fill (012 Default/Exporty: DPHDanPriznanie2025.xml, DPHKontrolnyVykaz2025.xml) ship with 012.
    ''' </summary>
    <Fact>
    Public Sub VykazDph_ZFaktury_RiadkyAKontrolnyVykaz_DoXml()
        ' The invoice handler runs inside a window callback, so an exception there is stored here.
        ' After the application closes it is rethrown wrapped.
        Dim chyba As Exception = Nothing
        ' Messages caught by ZachytPravidla while the return is saved. A non-empty list ends the
        ' scenario early and fails Assert.Empty.
        Dim pravidla As New List(Of String)
        Dim riadky As New Dictionary(Of String, Decimal)
        Dim kvA1 As New List(Of String)
        Dim dpXml, kvXml As XDocument
        Dim datum As Date
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim orgOid, typOid, skladOid, kartaOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532", .DIC = "2020111222", .ICDPH = "SK2020111222"}
                            firma.FakturacnaAdresa = New tAdresa(uow) With {.Ulica = "Námestie SNP 12", .Mesto = "Zvolen", .PSC = "960 01"}
                            firma.HlavnyUcet = New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Stavebniny Zvolen"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011", .ICDPH = "SK2020333444"}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            ' The only VAT rate, with a validity range wide enough that any
                            ' invoice date falls inside it. The catalog prices 10.00 net and 12.30
                            ' gross follow from it.
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}, .CenaBezDph1 = 10D, .CenaDph1 = 12.3D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg"}
                            uow.CommitChanges()
                            ' The own organization is re-fetched by key in the Global session,
                            ' because the object created above belongs to uow, which is disposed
                            ' at End Using.
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            orgOid = org.Oid : skladOid = sklad.Oid : kartaOid = karta.Oid
                            ' The document type is not created: it is looked up by its code among
                            ' the rows that already exist.
                            typOid = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00").Oid
                        End Using
                        ' The module flags are switched on first. Then the permission catalogue is
                        ' created, each user's permissions are initialized and committed, and the
                        ' current user's permissions are reloaded, in that order, before the
                        ' invoice menu item is clicked.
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
                        If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyVydajOdbytFaktury") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        ' The invoice, entered as FakturaVystavenaTesty enters it.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyVydajOdbytFaktury"}, Nothing))
                        ' Waits for GridVEFA, then takes the first uPanelGridVe among all of its
                        ' nested controls.
                        Dim panelFA = CrmOknaTesty.Vsetky(CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVEFA)().FirstOrDefault())).OfType(Of uPanelGridVe)().First()
                        Dim hotovo As Boolean = False
                        Using KedSaOtvori(Of EditVE)(
                            Sub(f)
                                Try
                                    ' Every lookup value is resolved through f.EditUnitOfWork, so
                                    ' the objects belong to the form's own session.
                                    CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", f.EditUnitOfWork.GetObjectByKey(Of tDokladTyp)(typOid))
                                    Dim lookup As Object = f.Controls.Find("BSearchLookUpEditOrganizacia", True).First()
                                    ' The organization lookup is reached late-bound through
                                    ' Object, which Option Strict Off allows.
                                    lookup.EditValueObject = f.EditUnitOfWork.GetObjectByKey(Of tOrganizacia)(orgOid)
                                    ' The partner's VAT ID on the invoice (picking the partner leaves it empty here: see the README).
                                    If String.IsNullOrEmpty(f.EditDokladVE.ICDPH) Then CrmOknaTesty.Zadaj(f, "BLookUpEditICDPH", "SK2020333444")
                                    Dim polozky = CrmOknaTesty.Vsetky(f).OfType(Of uPanelGridPol)().First()
                                    Using KedSaOtvori(Of EditPolVE)(
                                        Sub(p)
                                            Dim sklady = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(p, "BLookUpEditXpcSklad").Properties.DataSource, IEnumerable)
                                            ' The warehouse is taken from the lookup's own
                                            ' DataSource by Oid, so the value assigned is an
                                            ' instance the lookup lists.
                                            CrmOknaTesty.Zadaj(p, "BLookUpEditXpcSklad", sklady.Cast(Of tSklad)().First(Function(x) x.Oid = skladOid))
                                            CrmOknaTesty.Zadaj(p, "BSearchLookUpEditKarta", kartaOid)
                                            ' 2 pieces at 10.00 give a base of 20.00, and at 23 %
                                            ' the VAT is 20.00 × 0.23 = 4.60. These are the
                                            ' figures later expected on rows 003 and 004 and in
                                            ' A.1.
                                            CrmOknaTesty.Zadaj(p, "BCalcEditKusy", 2D)
                                            CrmOknaTesty.Zadaj(p, "BCalcEditCena", 10D)
                                            p.BarButtonItemUlozZavri.PerformClick()
                                        End Sub)
                                        polozky.BarButtonItemNovy.PerformClick()
                                        ' Waits until no visible line window remains and the line
                                        ' grid has at least one row, so the line is stored before
                                        ' the invoice is saved.
                                        CrmOknaTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditPolVE)().Any(Function(x) x.Visible) AndAlso polozky.GridView.RowCount > 0, "hotovo", Nothing))
                                    End Using
                                    f.BarButtonItemUlozZavri.PerformClick()
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    hotovo = True
                                End Try
                            End Sub)
                            panelFA.BarButtonItemNovy.PerformClick()
                            ' Continues only after the handler has finished and no invoice window
                            ' is still visible.
                            CrmOknaTesty.Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of EditVE)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        If chyba IsNot Nothing Then Return
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' Single requires exactly one invoice. Its date decides the year and
                            ' month of the return and of the XML period checks.
                            datum = New XPCollection(Of tDokladVE)(uow).Single().Datum
                        End Using
                        ' The VAT return of the invoice's month, entered in its window.
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUDPHVykazDPH") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        menu.BarManager.Items("BarPUDPHVykazDPH").PerformClick()
                        Dim grid As Form = PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of ObneDor.SelneRix.Win.Pu.GridDphVykaz)().FirstOrDefault())
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridVykaz", True).First(), uPanelGridDphVykaz)
                        hotovo = False
                        Using KedSaOtvori(Of EditDphVykaz)(
                            Sub(f)
                                ' The definitions are found by their Kod strings in the form's
                                ' unit of work and entered as Oids.
                                PuDennikTesty.Zadaj(f, "BLookUpEditDefinicia", f.EditUnitOfWork.FindObject(Of tDphDefiniciaVykaz)(CriteriaOperator.Parse("Kod = '2025/07 v4'")).Oid)
                                PuDennikTesty.Zadaj(f, "BLookUpEditXpcKontrolnyVykaz", f.EditUnitOfWork.FindObject(Of tKontrolnyDefiniciaVykaz)(CriteriaOperator.Parse("Kod = '2023/07v3'")).Oid)
                                PuDennikTesty.Zadaj(f, "BCalcEditRok", datum.Year)
                                PuDennikTesty.Zadaj(f, "BCalcEditMesKvart", datum.Month)
                                ' The wait ends when a rule message arrives or the form closes.
                                Using ZachytPravidla(pravidla)
                                    f.BarButtonItemUlozZavri.PerformClick()
                                    PuDennikTesty.Cakaj(Function() If(pravidla.Count > 0 OrElse Not f.Visible, "x", Nothing))
                                End Using
                                ' In a single-line If, both statements after Then run only when
                                ' the form is still visible, that is, when the save did not close
                                ' it.
                                If f.Visible Then f.SkonciBezZmien = True : f.Close()
                                hotovo = True
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            PuDennikTesty.Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of EditDphVykaz)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        If pravidla.Count > 0 Then Return
                        ' After the refresh the new return is taken to be row 0, the only return
                        ' in the grid.
                        panel.RefreshGrid()
                        panel.GridView.FocusedRowHandle = 0
                        panel.BarManagerGrid.Items("BarButtonNapocetDPH").PerformClick()
                        ' The lambda returns Nothing while PrebiehaNapocetKV is True, so Cakaj
                        ' keeps waiting until the calculation finishes.
                        PuDennikTesty.Cakaj(Function() If(ObneDor.EcoSun.Data.Konstanty.PrebiehaNapocetKV, Nothing, "hotovo"))
                        Dim vykaz = panel.Vykaz
                        ' Sums are keyed by the definition's row number. A repeated number would
                        ' keep the last sum.
                        For Each r As tDphVykazRiadok In vykaz.Riadky
                            riadky(r.Definicia.Riadok) = r.Suma
                        Next
                        ' The return's export as the print tree runs it.
                        Dim exportDP As New ExportToXmlDPH_DP(s.AppData)
                        ' The export reads the return from the panel set as its source. The
                        ' written file's name then comes from DajCielovySuborNazovXML and is
                        ' loaded.
                        exportDP.SetSourceObject(panel)
                        exportDP.RozhodniAkyXml(eTlacakTreeItemPuVystupy.dph_PokladnicnyDoklad, False)
                        dpXml = XDocument.Load(exportDP.DajCielovySuborNazovXML())
                        ' The control statement in its window, exported.
                        menu.BarManager.Items("BarPUDPHKontrolnyVyka").PerformClick()
                        Dim gridKV As Form = PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridKontrolnyVykaz)().FirstOrDefault())
                        Dim panelKV = CrmOknaTesty.Vsetky(gridKV).OfType(Of uPanelGridKontrolnyVykaz)().First()
                        panelKV.GridView.FocusedRowHandle = 0
                        ' The control statement filled by the calculation is read from focused row
                        ' 0.
                        Dim kv = DirectCast(panelKV.FocusedObject, tKontrolnyVykaz)
                        For Each r As tKontrolnyVykazRiadok In kv.Riadky
                            For Each x As tDphKvXml In r.RiadkyXml
                                ' Only XML rows with a non-zero base are recorded, formatted with
                                ' InvariantCulture so the decimal separator is a dot on any
                                ' machine. For example: "A.1 SK2020333444 20.00 4.60".
                                If x.ZakladVykaz <> 0 Then kvA1.Add(String.Format(Globalization.CultureInfo.InvariantCulture, "{0} {1} {2:0.00} {3:0.00}", r.Definicia.Riadok, x.ICDPH, x.ZakladVykaz, x.DphVykaz))
                            Next
                        Next
                        Dim exportKV As New ExportToXmlDPH_KV(s.AppData)
                        exportKV.SetSourceObject(panelKV)
                        exportKV.RozhodniAkyXml(eTlacakTreeItemPuVystupy.dph_KontrolnyVykaz, False)
                        kvXml = XDocument.Load(exportKV.DajCielovySuborNazovXML())
                    End Sub)
            End Using
            ' The rethrow happens inside the outer Using, so s is still disposed, and the inner
            ' exception keeps the handler's original error.
            If chyba IsNot Nothing Then Throw New Exception("the invoice form failed", chyba)
            Assert.Empty(pravidla)
            Assert.Equal(20D, riadky("003"))
            Assert.Equal(4.6D, riadky("004"))
            Dim telo = dpXml.Descendants("telo").Single()
            Assert.Equal({"20.00", "4.60"}, {telo.Element("r03").Value, telo.Element("r04").Value})
            Dim obd = dpXml.Descendants("zdanObd").Single()
            ' Month and year are compared as plain ToString, so July is expected as "7", not "07".
            Assert.Equal({datum.Month.ToString(), datum.Year.ToString()}, {obd.Element("mesiac").Value, obd.Element("rok").Value})
            Assert.Equal({"A.1 SK2020333444 20.00 4.60"}, kvA1)
            ' Matching by LocalName ignores any namespace on the elements. The A1 attributes Odb,
            ' Z, D and S are expected to hold the VAT ID, base, VAT and rate.
            Dim a1 = kvXml.Descendants().Single(Function(e) e.Name.LocalName = "A1")
            Assert.Equal({"SK2020333444", "20.00", "4.60", "23"}, {a1.@Odb, a1.@Z, a1.@D, a1.@S})
            ' Rok and Mesiac are taken in document order, so the year must come before the month.
            Assert.Equal({datum.Year.ToString(), datum.Month.ToString()}, kvXml.Descendants().Where(Function(e) e.Name.LocalName = "Rok" OrElse e.Name.LocalName = "Mesiac").Select(Function(e) e.Value))
        End Using
    End Sub
End Class
