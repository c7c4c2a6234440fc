' Drives a Dravaren e-shop connection end to end through the UI. A local shop server behind
' LoopbackProxy holds one order, and the test seeds the own company, a warehouse, a VAT rate, a
' catalogue item, a stock card and the OD document type. It then switches on the trade module's
' web-shop option and rights, creates the shop in EditWebObchod and runs Spustiť on it. Failures
' inside form callbacks are kept in chyba and rethrown only after the application has closed, and
' message boxes are answered by a lambda that records their texts in hlasky. Afterwards the test
' checks the shop's request log, the stored received order with its line, and the shop event.
Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports WebServers.StandIn

''' <summary>An e-shop's orders fetched (issue 24): 002's "Napojenie na webové obchody", a Dravaren shop (021 WebObchodDravaren).</summary>
Public Class EshopObjednavkyTesty

    ''' <summary>
    ''' A customer ordered 3 pieces of CEM-25 at 12.30 with VAT in the shop (the stand-in on 127.0.0.1). Číselníky >
    ''' "Napojenie na webové obchody", Nový: type Dravaren, processing Objednávky, code, name, folder, the shop's order
    ''' link, the order document type and the warehouse; Uložiť a zavrieť. The shop focused, "Spustiť": the order is
    ''' fetched (dev=0, limit 10) and stored as a received order of the new partner with the card's line; the shop's
    ''' event tells of it; the stand-in gives it no more.
    ''' </summary>
    <Fact>
    Public Sub Dravaren_Spustit_StiahneObjednavkuAUlozi()
        ' Set by any form callback that throws, because the code that raises the form's event does
        ' not pass the exception on; it is rethrown after the application has closed.
        Dim chyba As Exception = Nothing
        Dim hlasky As New List(Of String)
        Dim eshop As New DravarenServer()
        ' One order, 2024001, with one line of 3 × CEM-25 at 12.30 with 23 % VAT; the stock card
        ' seeded below carries the same code, and the stored line is checked against it at the
        ' end.
        eshop.Prijmi(New DravarenServer.Objednavka With {.Cislo = "2024001", .Firma = "Drevo Novák s.r.o.", .Meno = "Ján Novák", .Ulica = "Lesná 5", .Mesto = "Brezno", .Psc = "97701", .Email = "jan@novak.sk",
                     .Polozky = New List(Of DravarenServer.Polozka) From {New DravarenServer.Polozka With {.Kod = "CEM-25", .Nazov = "Cement 25 kg", .Mnozstvo = 3D, .CenaDph = 12.3D, .SadzbaDph = 23D}}})
        ' The proxy is disposed before the start, and both only after the asserts, which still
        ' read s.AppData.
        Using s As New EcoSunStart(), server As New LoopbackProxy(eshop)
            ' The shop's communication folder, placed inside the application's own folder.
            Dim komunikacia = IO.Path.Combine(s.Adresar, "eshop")
            ' While this block lasts, the start dialog is cancelled as soon as it opens.
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' The own company, as the first set-up enters it (a new document reads its VAT number).
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            uow.CommitChanges()
                            ' Fetched again through the global settings' session, so the setting
                            ' holds an object of that session and not of the unit of work being
                            ' disposed.
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg"}
                            ' The OD type is created only when the database lacks it, so a
                            ' database that already has it gets no duplicate; the shop set-up
                            ' below picks it by this code.
                            If Not New XPQuery(Of tDokladTyp)(uow).Any(Function(t) t.Kod = "OD") Then
                                ' Its movement type is the first one of kind OD_PFV, or Nothing if
                                ' there is none.
                                Dim typObj As New tDokladTyp(uow) With {.Kod = "OD", .Nazov = "Objednávka došlá", .TypPohybu = New XPQuery(Of tTypPohybu)(uow).FirstOrDefault(Function(t) t.Tpoh = eTpoh.OD_PFV)}
                            End If
                            uow.CommitChanges()
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulyWebObchod = True
                        ' The rights list is built after the module flags are set, granted to
                        ' every user and committed, and only then reloaded for the current user.
                        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                        Using uow As New UnitOfWorkSun(s.AppData)
                            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                Opravnenie.InicializujOpravneniaSolo(u, uow)
                            Next
                            uow.CommitChanges()
                        End Using
                        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                        ' The module's windows are registered only once, keyed by the same menu
                        ' item name that is clicked next.
                        If Not bMDIMain.Okna.ContainsKey("BarOASISCiselnikyWebObchod") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        ' ClickSpustForm is given a new bar item that carries only the menu item's
                        ' name, as a menu click would pass it.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISCiselnikyWebObchod"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridWebObchod)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridWebObchod)().First()
                        Using KedSaOtvori(Of EditWebObchod)(
                            Sub(f)
                                Try
                                    CrmOknaTesty.Zadaj(f, "BImageComboBoxEditTyp", tWebObchod.eTyp.Dravaren)
                                    CrmOknaTesty.Zadaj(f, "BImageComboBoxEditDruh", tWebObchod.eTypSpracovania.Objednavky)
                                    CrmOknaTesty.Zadaj(f, "BTextEditKod", "DRAV")
                                    CrmOknaTesty.Zadaj(f, "BTextEditNazov", "Dravaren e-shop")
                                    CrmOknaTesty.Zadaj(f, "BButtonEditKartyExpAdresar", komunikacia)
                                    ' The order link points at the local shop server's port; the
                                    ' test later expects this path to arrive with dev=0 and
                                    ' limit=10 appended.
                                    CrmOknaTesty.Zadaj(f, "BTextEditObjednavkyLinkNaStiahnutieXML", $"http://127.0.0.1:{server.Port}/api/orders?token=abc")
                                    ' Ten orders per request, which shows up as limit=10 in the
                                    ' expected request path.
                                    CrmOknaTesty.Zadaj(f, "BCalcEditPocetObjednavokNaJedenRequest", 10)
                                    CrmOknaTesty.Zadaj(f, "BLookUpEditObjImpTypDokladu", "OD")
                                    CrmOknaTesty.Zadaj(f, "BLookUpEditObjImpSklad", "1")
                                    f.BarButtonItemUlozZavri.PerformClick()
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    ' If saving failed, the form is still open; closing it without
                                    ' saving lets the wait after Nový end.
                                    If Not f.IsDisposed AndAlso f.Visible Then
                                        f.SkonciBezZmien = True
                                        f.Close()
                                    End If
                                End Try
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            ' Waits until no EditWebObchod is visible, that is, until the
                            ' handler's save or forced close is done.
                            CrmOknaTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditWebObchod)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' A failed set-up ends the callback here; the error is rethrown once the
                        ' application has closed.
                        If chyba IsNot Nothing Then Return
                        ' The saved shop shows up in the grid, and row 0 is focused because
                        ' Spustiť acts on the focused shop.
                        CrmOknaTesty.Cakaj(Function() If(panel.GridView.RowCount > 0, "riadok", Nothing))
                        panel.GridView.FocusedRowHandle = 0
                        ' The closing question "Otvoriť priečinok so súbormi?" answered No; each message kept.
                        DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                                           hlasky.Add(text)
                                                                           ' Only Yes/No questions get a choice: the one
                                                                           ' mentioning the folder gets No and any other gets
                                                                           ' Yes, while every other box gets OK.
                                                                           Return If(buttons <> MessageBoxButtons.YesNo, DialogResult.OK, If(text.Contains("priečinok"), DialogResult.No, DialogResult.Yes))
                                                                       End Function
                        ' Spustiť is found by name among the bar manager's items and clicked,
                        ' which starts the fetch.
                        panel.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(b) b.Name = "BarButtonItemSpustit").PerformClick()
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the shop's set-up failed", chyba)
            ' Exactly one request reached the shop, so the orders were fetched in one call.
            Dim dotaz = Assert.Single(eshop.Requests)
            Assert.Equal("/api/orders?token=abc&dev=0&limit=10", dotaz.Path)
            ' The shop's only order is marked as fetched.
            Assert.True(eshop.Objednavky.Single().Stiahnuta)
            Assert.Contains(hlasky, Function(h) h.Contains("spracovanie skončilo"))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' The received order is found by VS_OBJ, which carries the shop's order number
                ' 2024001.
                Dim obj = New XPQuery(Of tDokladODPFV)(uow).Single(Function(d) d.VS_OBJ = "2024001")
                Assert.Equal("Drevo Novák s.r.o.", obj.Organizacia.Nazov)
                Assert.Equal("OD", obj.Typ.Kod)
                Dim pol = New XPQuery(Of tPolOPF)(uow).Single(Function(p) p.DokladOPF.Oid = obj.Oid)
                Assert.Equal("CEM-25", pol.SkladKarta.Katalog.Cislo)
                ' Vydaj holds the 3 ordered pieces.
                Assert.Equal(3D, pol.Vydaj)
                Assert.Equal(12.3D, pol.CenaDph)
                ' The price without VAT is derived from the shop's 12.30 at 23 %: 12.30 / 1.23 =
                ' 10.00.
                Assert.Equal(10D, pol.CenaBezDph)
                ' Exactly one shop event must exist, of type Prebehlo and counting the one good
                ' order.
                Dim udalost = New XPQuery(Of tWebObchodUdalost)(uow).Single()
                Assert.Equal(tWebObchodUdalost.eTypUdalosti.Prebehlo, udalost.Typ)
                Assert.Equal(1, udalost.PocetDobrych)
            End Using
        End Using
    End Sub
End Class
