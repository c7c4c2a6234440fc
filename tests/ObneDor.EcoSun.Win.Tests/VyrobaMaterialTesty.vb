' Builds a product with a one-line bill of materials, receives 20 sheets, opens the production
' order list, creates an order of 4 and runs the material transfer through its dialog. It then
' checks the order, the transfer document and the stock on both warehouses from a fresh unit of
' work. Data is made in units of work committed before the list opens, and only their Guid keys
' pass into later steps. Nested KedSaOtvori handlers answer the dialog and the list of generated
' documents that follows it. Whatever ZachytPravidla gathers into pravidla must stay empty.
Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' The material issue to production: the order list's "Generovať prevod materiálu do výroby" (002 uPanelGridVyrobnyPrikaz,
''' Vyroba.GenerovatVydajMaterialu with its dialog VyrobaGenerovatVydajMaterialu), reached as VyrobaTesty reaches the list.
''' </summary>
Public Class VyrobaMaterialTesty

    ''' <summary>
    ''' A product whose bill of materials takes 2 pieces of sheet metal per piece into the production warehouse "Výroba",
    ''' 20 pieces of the sheet on stock; the order type 700-00 with its material transfer type 253-00 (receipt without a
    ''' transfer not allowed). An order of 4 pieces; "Generovať prevod materiálu do výroby", "Naplniť množstvo", "Generovať":
    ''' one transfer of type 253-00 from the main warehouse to "Výroba" with the sheet's 8 pieces, the order placed, the
    ''' sheet's card holds 12 and its card on "Výroba" 8.
    ''' </summary>
    <Fact>
    Public Sub VyrobnyPrikaz_PrevodMaterialuDoVyroby()
        ' These are declared outside Spusti so the assertions after the run can reach the sheet's
        ' key.
        Dim materialOid, vpOid As Guid
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' Keys, not objects, carry data between units of work, because each XPO
                        ' object belongs to the session that loaded it.
                        Dim skladOid, kartaOid, typVP As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Kovovýroba Brezno s.r.o.", .ICO = "31333532"}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim vyroba As New tSklad(uow) With {.Cislo = "2", .Nazov = "Výroba"}
                            ' The rate's validity range covers Today, the date the receipt below
                            ' carries.
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "STOL-1", .Nazov = "Stolík kovový", .DphSadzba = dph, .MJ = mj}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "STOL-1", .Nazov = "Stolík kovový", .Typ = eTypKarty.Výrobok}
                            Dim katPlech As New tKatalog(uow) With {.Cislo = "PL-2", .Nazov = "Plech 2 mm", .DphSadzba = dph, .MJ = mj}
                            Dim plech As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katPlech, .Cislo = "PL-2", .Nazov = "Plech 2 mm", .Typ = eTypKarty.Materiál}
                            ' The bill of materials takes 2 sheets per product piece into Výroba,
                            ' so an order of 4 needs 4 × 2 = 8 sheets, the quantity asserted
                            ' below.
                            Dim norma As New tKomponentar(uow) With {.Vyrobok = karta, .Komponent = plech, .Mnozstvo = 2D, .VyrobnySklad = vyroba}
                            ' The order type's production parameters: the receipt of the product, the material's transfer.
                            Dim vp = New XPQuery(Of tDokladTyp)(uow).First(Function(d) d.Kod = "700-00")
                            ' The existing type 700-00 is changed in place rather than created;
                            ' First throws if the database lacks 700-00, 152-00 or 253-00.
                            vp.protiTypCP_Obj = New XPQuery(Of tDokladTyp)(uow).First(Function(d) d.Kod = "152-00")
                            vp.ProtiTypObjFa = New XPQuery(Of tDokladTyp)(uow).First(Function(d) d.Kod = "253-00")
                            uow.CommitChanges()
                            ' The organization is looked up in the settings' own session after the
                            ' commit, since that session can only find it once it is stored.
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            skladOid = sklad.Oid
                            kartaOid = karta.Oid
                            materialOid = plech.Oid
                            typVP = vp.Oid
                        End Using
                        ' A second unit of work receives the 20 sheets on the main warehouse with
                        ' a 150-00 receipt. It finds the warehouse and the card by key, which
                        ' needs the first unit of work committed.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim prijem As New tDokladPI(uow) With {.Typ = New XPQuery(Of tDokladTyp)(uow).First(Function(d) d.Kod = "150-00"), .Sklad = uow.GetObjectByKey(Of tSklad)(skladOid), .Datum = Today}
                            Dim pol As New tPolFS(uow) With {.SkladKarta = uow.GetObjectByKey(Of tKartaSkladova)(materialOid), .Prijem = 20D}
                            ' The line is tied to the receipt through SetDokladFenrevel rather
                            ' than through a property in the initializer.
                            pol.SetDokladFenrevel(prijem)
                            uow.CommitChanges()
                        End Using
                        VyrobaTesty.ZapniVyrobu(s)
                        s.AppData.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu = False
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVP"}, Nothing))
                        ' Only a visible list counts; the assert gives a readable message if Cakaj
                        ' finds none.
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVyrobnyPrikaz)().FirstOrDefault(Function(f) f.Visible))
                        Assert.True(grid IsNot Nothing, "Výrobné príkazy opened no list")
                        ' The first uPanelGridVyrobnyPrikaz among the grid's controls is the panel
                        ' acted on; First throws if there is none.
                        Dim panel = CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVyrobnyPrikaz)().First()
                        Using ZachytPravidla(pravidla)
                            ' The order is for 4 of the product on the main warehouse, of type
                            ' 700-00.
                            VyrobaTesty.NovyPrikaz(panel, typVP, skladOid, kartaOid, 4D)
                            ' RefreshGrid reloads the list so the order just created is in it
                            ' before the transfer is generated.
                            panel.RefreshGrid()
                            Dim zoznam As Boolean = False
                            ' This outer handler is for the list of generated documents, which
                            ' appears after the dialog's BSimpleButtonGenerovat, so its flag shows
                            ' that a document was made.
                            Using KedSaOtvori(Of VydajkyVyrobaPoGenerovani)(Sub(f)
                                                                                zoznam = True
                                                                                f.Close()
                                                                            End Sub)
                                ' BSimpleButtonNaplnitMnozstvo is clicked before
                                ' BSimpleButtonGenerovat, so the quantities are set when
                                ' generation runs.
                                Using KedSaOtvori(Of VyrobaGenerovatVydajMaterialu)(Sub(f)
                                                                                        Prvok(Of Button)(f, "BSimpleButtonNaplnitMnozstvo").PerformClick()
                                                                                        Prvok(Of Button)(f, "BSimpleButtonGenerovat").PerformClick()
                                                                                    End Sub)
                                    ' VyrobaTesty.Clen reaches the bar item by its member name;
                                    ' its click opens the dialog that the inner handler answers.
                                    DirectCast(VyrobaTesty.Clen(panel, "BarButtonItemGenerovat"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                                End Using
                            End Using
                            Assert.True(zoznam, "no transfer was generated")
                        End Using
                        ' The list is closed inside the callback, before Spusti returns.
                        grid.Close()
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' Single holds because this run created exactly one order.
                Dim prikaz = New XPQuery(Of tVyrobnyPrikaz)(uow).Single()
                Assert.True(prikaz.Zaradeny, "the order was not placed in production")
                ' Single also proves that exactly one issue document hangs on the order.
                Dim prevod = prikaz.Pohyby.OfType(Of tDokladVI)().Single()
                Assert.Equal("253-00", prevod.Typ.Kod)
                Assert.Equal("Výroba", prevod.Protisklad.Nazov)
                Dim riadok = prevod.Polozky.OfType(Of tPolFS)().Single()
                Assert.Equal(materialOid, riadok.SkladKarta.Oid)
                ' The line holds the 8 sheets worked out from the bill of materials.
                Assert.Equal(8D, riadok.Vydaj)
                ' 20 received minus 8 transferred leaves 12 on the main warehouse's card.
                Assert.Equal(12D, uow.GetObjectByKey(Of tKartaSkladova)(materialOid).Stav)
                ' The transfer's counterpart, a receipt 153-00, holds the 8 pieces on the production warehouse's card.
                Assert.Equal(8D, New XPQuery(Of tKartaSkladova)(uow).Single(Function(k) k.Sklad.Nazov = "Výroba").Stav)
            End Using
        End Using
    End Sub
End Class
