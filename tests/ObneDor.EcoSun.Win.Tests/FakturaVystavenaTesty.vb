Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>An issued invoice (issue 23): 002's EditVE opened from "FA vystavené" of the trade module's menu.</summary>
Public Class FakturaVystavenaTesty

    ''' <summary>
    ''' With the trade module and its rights on, "FA vystavené" opens GridVEFA; Nový opens EditVE, whose Shown handler
    ''' titles it with the invoice number editor of its first page. The user picks the invoice type: the document is an
    ''' invoice. Its items stay locked while no partner is given (the form's own check, NastavGridPoloziek) and open once
    ''' the partner is picked. On the items tab Nový opens EditPolVE: the warehouse and the stock card are picked, 2 pieces
    ''' at 10.00 are saved (the name and price the form fills from the card are still open: see the README). Uložiť a zavrieť stores the invoice with its partner and
    ''' its line (read back from the database) and its totals: base 20.00, VAT 23 % 4.60, 24.60 with VAT. It takes the
    ''' first number of the year's invoice series, and a second invoice saved after it the next one.
    ''' </summary>
    <Fact>
    Public Sub FakturaVystavena_PolozkyAzPoZadaniPartnera_UlozisaSPartnerom()
        Dim otvorene As New List(Of String)
        Dim pravidla As New List(Of String)
        Dim chyba As Exception = Nothing
        Dim polozkyBezPartnera As Boolean = True, polozkySPartnerom As Boolean = False
        Dim cisloFA As Object = Nothing
        Dim jeFaktura As Boolean = False
        Dim skladOid, kartaOid As Guid
        Using s As New EcoSunStart()
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Dim orgOid As Guid, typOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            ' An invoice names the own bank account (tDokladValidator.ValidaciaVlastnyBU): the own organisation's main one.
                            Dim banka As New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}
                            firma.HlavnyUcet = New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = banka, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Stavebniny Zvolen"}
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                            ' The issued-invoice type 200-00 "Výdaj externý", which the year's set-up (041
                            ' VytvorTypDokladu) joins to the series "Výdaj externý FA". (202-00, the SHOP sale on a
                            ' receipt, has no invoice series: its number is the fiscal receipt's, and
                            ' NajdiMaxCisloDokladu gives it 0.)
                            Dim typ = New XPQuery(Of tDokladTyp)(uow).First(Function(t) t.Kod = "200-00")
                            ' The stock card sold: its catalogue item with the 23 % VAT rate, the unit and the selling price.
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}, .CenaBezDph1 = 10D, .CenaDph1 = 12.3D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg"}
                            uow.CommitChanges()
                            skladOid = sklad.Oid
                            kartaOid = karta.Oid
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            orgOid = org.Oid
                            typOid = typ.Oid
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
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyVydajOdbytFaktury"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVEFA)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVe)().First()
                        Using KedSaOtvori(Of EditVE)(
                            Sub(f)
                                otvorene.Add(f.GetType.Name)
                                Try
                                    cisloFA = Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BTextEditCisloFA").EditValue
                                    CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", f.EditUnitOfWork.GetObjectByKey(Of tDokladTyp)(typOid))
                                    jeFaktura = f.EditDokladVE.FA
                                    Dim polozky = CrmOknaTesty.Vsetky(f).OfType(Of uPanelGridPol)().First()
                                    polozkyBezPartnera = polozky.GridControl.Enabled
                                    Dim lookup As Object = f.Controls.Find("BSearchLookUpEditOrganizacia", True).First()
                                    lookup.EditValueObject = f.EditUnitOfWork.GetObjectByKey(Of tOrganizacia)(orgOid)
                                    polozkySPartnerom = polozky.GridControl.Enabled AndAlso f.EditDokladVE.Organizacia?.Oid = orgOid
                                    Dim polozkaHotova As Boolean = False
                                    Using KedSaOtvori(Of EditPolVE)(
                                        Sub(p)
                                            Try
                                                Dim sklady = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(p, "BLookUpEditXpcSklad").Properties.DataSource, IEnumerable)
                                                CrmOknaTesty.Zadaj(p, "BLookUpEditXpcSklad", sklady.Cast(Of tSklad)().First(Function(x) x.Oid = skladOid))
                                                CrmOknaTesty.Zadaj(p, "BSearchLookUpEditKarta", kartaOid)
                                                CrmOknaTesty.Zadaj(p, "BCalcEditKusy", 2D)
                                                CrmOknaTesty.Zadaj(p, "BCalcEditCena", 10D)
                                                p.BarButtonItemUlozZavri.PerformClick()
                                            Catch ex As Exception
                                                chyba = ex
                                                p.Close()
                                            Finally
                                                polozkaHotova = True
                                            End Try
                                        End Sub)
                                        polozky.BarButtonItemNovy.PerformClick()
                                        CrmOknaTesty.Cakaj(Function() If(polozkaHotova AndAlso Not Application.OpenForms.OfType(Of EditPolVE)().Any(Function(x) x.Visible), "hotovo", Nothing))
                                    End Using
                                    If chyba IsNot Nothing Then Return
                                    f.BarButtonItemUlozZavri.PerformClick()
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    If Not f.IsDisposed AndAlso f.Visible Then
                                        f.SkonciBezZmien = True
                                        f.Close()
                                    End If
                                End Try
                            End Sub)
                            Try
                                panel.BarButtonItemNovy.PerformClick()
                            Catch ex As Exception
                                chyba = ex
                            End Try
                            CrmOknaTesty.Cakaj(Function() If(otvorene.Count > 0 AndAlso Not Application.OpenForms.OfType(Of EditVE)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the invoice form failed", chyba)
            Assert.Equal({"EditVE"}, otvorene)
            Assert.NotNull(cisloFA)
            Assert.True(jeFaktura, "the new document is not an invoice")
            Assert.False(polozkyBezPartnera, "the items are open with no partner")
            Assert.True(polozkySPartnerom, "the items stay locked with the partner picked")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim faktura = New XPCollection(Of tDokladVE)(uow).SingleOrDefault()
                Assert.NotNull(faktura)
                Assert.True(faktura.FA)
                Assert.Equal("Stavby Hron s.r.o.", faktura.Organizacia.Nazov)
                Dim riadok = New XPQuery(Of tPolFS)(uow).Single(Function(p) p.DokladVE.Oid = faktura.Oid)
                Assert.Equal(kartaOid, riadok.SkladKarta.Oid)
                Assert.Equal(2D, riadok.Vydaj)
                Assert.Equal(20D, riadok.SpoluBezDPH)
                Assert.Equal({20D, 4.6D, 24.6D}, {faktura.ZakladZakladna, faktura.DphZakladna, faktura.CelkomZakladna})
                ' Its number is the first of the year's invoice series (yy000001).
                Assert.Equal("Výdaj externý FA", faktura.Typ.CiselnyRad2.Nazov)
                Dim prve As Long = 1000000L * (faktura.Datum.Year Mod 100) + 1
                Assert.Equal(prve, faktura.CisloFa)
                ' A second invoice of the type saved after it takes the next number.
                Dim druha As New tDokladVE(uow) With {.Organizacia = faktura.Organizacia, .FA = True}
                druha.Typ = faktura.Typ
                uow.CommitChanges()
                Assert.Equal(prve + 1, druha.CisloFa)
            End Using
        End Using
    End Sub
End Class
