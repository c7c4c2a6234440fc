' Runs an end-to-end UI test that turns a received order into an issued invoice. It seeds the
' database in a unit of work, switches the Fenrevel module on and rebuilds permissions, then opens
' the issued-invoice grid and starts a new invoice in EditVE, where the order is picked in
' GridVyberObjadnavok. Each nested form is driven by a handler registered with KedSaOtvori before
' the click that opens it. Failures inside these handlers are stored rather than thrown, and are
' rethrown after the application has closed. Option Strict Off allows the late-bound member access
' on Object variables used for the lookup and the layout groups.
Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>A received order turned into an issued invoice (issue 23): 002's EditVE takes the order's lines.</summary>
Public Class ObjednavkaTesty

    ''' <summary>
    ''' A received order (OBJ došlé, tDokladODPFV) of the partner holds one line of a stock card: 5 pieces at 10.00.
    ''' "FA vystavené", Nový: the invoice type and the partner; the Objednávky tab, its button "Objednávky" opens the
    ''' picker of received orders (GridVyberObjadnavok, "Výber z prijatých objednávok"); the order is focused and
    ''' "Vybrať označené" pressed, the question "Preniesť položky z objednávky do dokladu?" answered Yes. Uložiť a
    ''' zavrieť. The invoice's line carries the order's card, quantity and price and points at the order's line, and the
    ''' order is linked to the invoice (from both sides).
    ''' </summary>
    <Fact>
    Public Sub ObjednavkaDosla_DoFakturyVystavenej_PrenesiePolozkuAVybavi()
        ' Holds the first exception caught in any form handler, so the running application can
        ' still close normally. It is rethrown once the application has ended.
        Dim chyba As Exception = Nothing
        ' Receives the caption of each order picker that opens. The test later requires exactly
        ' one caption, and it must start with the picker's title.
        Dim otvorene As New List(Of String)
        Dim pravidla As New List(Of String)
        ' Keys of the seeded card, order and order line, copied out of the seeding unit of work so
        ' the final checks can load the same objects in a fresh one.
        Dim kartaOid, objOid, polObjOid As Guid
        Using s As New EcoSunStart()
            ' Both disposables stay active for the whole run: the start dialog is cancelled as
            ' soon as it appears, and ZachytPravidla records into pravidla.
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        ' EditVE works in its own unit of work, so the partner and the invoice
                        ' type are passed into it as keys and loaded there.
                        Dim orgOid, typOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Stavebniny Zvolen s.r.o.", .ICO = "31333532"}
                            ' Committed first so that the settings' own session can load the
                            ' organisation by its key.
                            uow.CommitChanges()
                            ' The own organisation, as the first set-up enters it (a new document reads its VAT number).
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Stavby Hron s.r.o.", .ICO = "36000011"}
                            ' Reuses a valid document type whose movement kind has code 202 if one
                            ' exists. Otherwise it creates one bound to that movement kind.
                            Dim typ = New XPQuery(Of tDokladTyp)(uow).FirstOrDefault(Function(t) t.TypPohybu.Kod = 202 AndAlso Not t.Neplatny)
                            If typ Is Nothing Then
                                typ = New tDokladTyp(uow) With {.Kod = "FV", .Nazov = "Faktúra vystavená", .TypPohybu = New XPQuery(Of tTypPohybu)(uow).FirstOrDefault(Function(t) t.Kod = 202)}
                            End If
                            ' The own bank account an issued invoice must carry (ValidaciaVlastnyBU): the firm's main account.
                            Dim ucet As New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Stavebniny Zvolen"}
                            ' The one account serves both as the firm's main account and as the
                            ' invoice type's own account.
                            firma.HlavnyUcet = ucet
                            typ.VlastnyBU = ucet
                            ' Follows the same reuse-or-create rule for the received-order type,
                            ' chosen by the OD_PFV movement kind.
                            Dim typObj = New XPQuery(Of tDokladTyp)(uow).FirstOrDefault(Function(t) t.TypPohybu.Tpoh = eTpoh.OD_PFV AndAlso Not t.Neplatny)
                            If typObj Is Nothing Then
                                typObj = New tDokladTyp(uow) With {.Kod = "OD", .Nazov = "Objednávka došlá", .TypPohybu = New XPQuery(Of tTypPohybu)(uow).FirstOrDefault(Function(t) t.Tpoh = eTpoh.OD_PFV)}
                            End If
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            ' The validity range is wide so that today's date falls inside it
                            ' whenever the test runs.
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "CEM-25", .Nazov = "Cement 25 kg", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}, .CenaBezDph1 = 10D, .CenaDph1 = 12.3D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "CEM-25", .Nazov = "Cement 25 kg"}
                            ' The customer's order as the order form stores it: its type, partner, date and one line of the card.
                            Dim obj As New tDokladODPFV(uow) With {.OBJ = True, .Typ = typObj, .Organizacia = org, .Datum = Date.Today}
                            ' The order's only line, tied to the order, the card and the catalogue
                            ' item.
                            Dim polObj As New tPolOPF(uow) With {.DokladOPF = obj, .SkladKarta = karta, .Katalog = katalog}
                            ' These two values, 5 pieces at 10.00, are what the invoice line must
                            ' carry after the transfer.
                            polObj.Vydaj = 5D
                            polObj.CenaBezDph = 10D
                            ' A single commit stores the firm's account, the types, the stock
                            ' data, the order and its line together.
                            uow.CommitChanges()
                            ' Only keys leave this block, because the objects belong to a unit of
                            ' work that is disposed at End Using.
                            kartaOid = karta.Oid
                            orgOid = org.Oid
                            typOid = typ.Oid
                            objOid = obj.Oid
                            polObjOid = polObj.Oid
                        End Using
                        ' The module flags are set in both the shared app data and the global
                        ' settings. After that come, in order, the permission catalogue, each
                        ' user's permissions and a reload for the current user, all before any
                        ' invoice window opens.
                        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
                        s.AppData.Nastavenia.Global.FenrevelModulySklad = True
                        s.AppData.Nastavenia.Global.FenrevelModulyFaktury = True
                        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                        Using uow As New UnitOfWorkSun(s.AppData)
                            ' ToList takes a snapshot of the users, so the collection is not being
                            ' enumerated while permissions are written through the same unit of
                            ' work.
                            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                Opravnenie.InicializujOpravneniaSolo(u, uow)
                            Next
                            uow.CommitChanges()
                        End Using
                        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                        ' Registers the Fenrevel MDI windows only when bMDIMain does not already
                        ' know the invoice entry.
                        If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyVydajOdbytFaktury") Then
                            MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        End If
                        ' Builds the click arguments from a bare bar item that carries only the
                        ' entry's Name, in place of clicking a real menu item.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVstupyDokladyVydajOdbytFaktury"}, Nothing))
                        ' CrmOknaTesty.Cakaj keeps trying until the function returns something
                        ' other than Nothing. Here it waits for the issued-invoice grid to be
                        ' open.
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVEFA)().FirstOrDefault())
                        Assert.NotNull(grid)
                        ' The panel of the grid owns the Nový button, which opens EditVE.
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVe)().First()
                        Using KedSaOtvori(Of EditVE)(
                            Sub(f)
                                ' Any failure in the editor goes into chyba. Finally then closes a
                                ' form left open, so no modal window stalls the run.
                                Try
                                    CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", f.EditUnitOfWork.GetObjectByKey(Of tDokladTyp)(typOid))
                                    ' The partner lookup is found by its name and set through the
                                    ' late-bound EditValueObject.
                                    Dim lookup As Object = f.Controls.Find("BSearchLookUpEditOrganizacia", True).First()
                                    lookup.EditValueObject = f.EditUnitOfWork.GetObjectByKey(Of tOrganizacia)(orgOid)
                                    ' The picker's handler sets this flag in its Finally block, so
                                    ' it also becomes true when the picker fails. It shows only
                                    ' that the picker opened.
                                    Dim vyberHotovy As Boolean = False
                                    Using KedSaOtvori(Of GridVyberObjadnavok)(
                                        Sub(v)
                                            Try
                                                otvorene.Add(v.Text)
                                                ' Waits until the picker's UPanelGridVE panel lists
                                                ' at least one row, meaning the seeded order has
                                                ' loaded.
                                                Dim objednavky = CrmOknaTesty.Cakaj(Function() CrmOknaTesty.Vsetky(v).OfType(Of uPanelGrid)().FirstOrDefault(Function(p) p.Name = "UPanelGridVE" AndAlso p.GridView.RowCount > 0))
                                                Assert.True(objednavky IsNot Nothing, "the picker lists no order")
                                                ' The seeded order is the only row, so row 0 is both
                                                ' focused and ticked.
                                                objednavky.GridView.FocusedRowHandle = 0
                                                ' The user ticks the order's check box (the picker is a check-box multi-select).
                                                objednavky.GridView.SelectRow(0)
                                                ' Clicks Vybrať označené, which takes the ticked
                                                ' order over into the invoice.
                                                objednavky.BarButtonItemVyber1.PerformClick()
                                            Catch ex As Exception
                                                chyba = ex
                                                ' On failure the picker is closed explicitly, so the
                                                ' editor regains control.
                                                v.Close()
                                            Finally
                                                vyberHotovy = True
                                            End Try
                                        End Sub)
                                        ' The button sits on the first page of the header ("Faktúra vystavená"); the form opens on another.
                                        Dim tlacidlo = Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "BSimpleButtonObjednavky")
                                        ' Walks late-bound from the button's layout parent to the
                                        ' root's items to find the tabbed group. It then selects
                                        ' the page that holds the button.
                                        Dim hlavicka As Object = CType(CType(tlacidlo.Parent, Object).Root.Items, IEnumerable).Cast(Of Object)().First(Function(x) x.Name = "TabbedControlGroup1")
                                        hlavicka.SelectedTabPage = CType(hlavicka.TabPages, IEnumerable).Cast(Of Object)().First(Function(x) x.Name = "LayoutControlGroupOdberatel")
                                        ' Clicks only after the page switch has made the button
                                        ' visible.
                                        CrmOknaTesty.Cakaj(Function() If(tlacidlo.Visible, "ukazane", Nothing))
                                        tlacidlo.PerformClick()
                                        ' The flag is checked after PerformClick has returned, and
                                        ' it is true only if the picker's handler ran.
                                        Assert.True(vyberHotovy, "the order picker did not open")
                                    End Using
                                    ' Saves and closes only when the picker reported no error.
                                    If chyba Is Nothing Then f.BarButtonItemUlozZavri.PerformClick()
                                Catch ex As Exception
                                    chyba = ex
                                Finally
                                    ' Any path that left the editor open closes it here, with
                                    ' SkonciBezZmien set before Close.
                                    If Not f.IsDisposed AndAlso f.Visible Then
                                        f.SkonciBezZmien = True
                                        f.Close()
                                    End If
                                End Try
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            ' Waits until no visible EditVE remains, before the application shuts
                            ' down.
                            CrmOknaTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditVE)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            ' Surfaces a failure from any handler here, outside the running application, with the
            ' original as inner exception.
            If chyba IsNot Nothing Then Throw New Exception("the order into the invoice failed", chyba)
            Assert.StartsWith("Výber z prijatých objednávok", Assert.Single(otvorene))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' SingleOrDefault throws if more than one issued invoice exists, and NotNull
                ' rejects none, so exactly one must exist.
                Dim faktura = New XPCollection(Of tDokladVE)(uow).SingleOrDefault()
                Assert.NotNull(faktura)
                Dim riadok = New XPQuery(Of tPolFS)(uow).Single(Function(p) p.DokladVE.Oid = faktura.Oid)
                Dim obj = uow.GetObjectByKey(Of tDokladODPFV)(objOid)
                Assert.Equal(kartaOid, riadok.SkladKarta.Oid)
                Assert.Equal(5D, riadok.Vydaj)
                Assert.Equal(10D, riadok.CenaBezDph)
                ' The invoice line must refer back to the order line by its key.
                Assert.Equal(polObjOid, riadok.PolozkaOPF)
                ' The link is checked from both sides: the invoice lists one order, and the order
                ' lists exactly this invoice.
                Assert.Equal(1, faktura.Objednavky.Count)
                Assert.Equal(faktura.Oid, Assert.Single(obj.DokladyFS.Cast(Of tDokladOPF2FS)()).DokladFS.Oid)
                ' The order line is delivered by the invoice's 5 pieces, and the order is closed ("V").
                Assert.Equal(5D, uow.GetObjectByKey(Of tPolOPF)(polObjOid).Dodane)
                Assert.Equal("V", obj.Vybavena)
            End Using
        End Using
    End Sub
End Class
