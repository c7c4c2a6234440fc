Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' Undoing production's material transfer (002 uPanelGridVyrobnyPrikaz "Odradiť", Vyroba.ZrusitVydajMaterialu), after the
''' transfer made as VyrobaMaterialTesty makes it, and its correction run ("Ručné dovybavenie (korekcia)", 002 FormKorekciaVP,
''' uPanelGridVyrobnyPrikaz.Korekcia). The list shows these in the set-ups that use them (Zalsania, Rallevik).
''' </summary>
Public Class VyrobaStornoTesty

    ''' <summary>
    ''' Zalsania's set-up. The sheet (20 on stock) transferred for an order of 4 (8 pieces into "Výroba"), then "Odradiť",
    ''' confirmed: the transfer and its receipt are gone, the order is no longer placed, the sheet's card holds 20 again
    ''' and its card on "Výroba" 0.
    ''' </summary>
    <Fact>
    Public Sub VyrobnyPrikaz_OdraditPrevodMaterialu()
        Dim d As Udaje = Nothing
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        d = Priprav(s)
                        s.AppData.SpolocneAppData.Zalsania = True
                        Dim grid As Form = Nothing
                        Dim panel = Zoznam(s, okno, grid)
                        Using ZachytPravidla(pravidla)
                            VyrobaTesty.NovyPrikaz(panel, d.TypVP, d.Sklad, d.Karta, 4D)
                            Generuj(panel)
                            DirectCast(VyrobaTesty.Clen(panel, "BarButtonItemOdradit"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                        End Using
                        grid.Close()
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Assert.Contains("Doklady boli vymazané.", s.Hlasky)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prikaz = New XPQuery(Of tVyrobnyPrikaz)(uow).Single()
                Assert.False(prikaz.Zaradeny, "the order is still placed in production")
                Assert.Empty(New XPQuery(Of tDokladFS)(uow).Where(Function(x) x.Typ.Kod = "253-00" OrElse x.Typ.Kod = "153-00").ToList())
                Assert.Equal(20D, uow.GetObjectByKey(Of tKartaSkladova)(d.Material).Stav)
                Assert.Equal(0D, New XPQuery(Of tKartaSkladova)(uow).Where(Function(k) k.Sklad.Nazov = "Výroba").Sum(Function(k) k.Stav))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Rallevik's set-up (its dictionary members taken at the start), partial receipts allowed. The 8 sheets transferred for
    ''' an order of 4; "Príjem HV" receives 3 of the 4 (and takes their 6 sheets off "Výroba"); the list opened again,
    ''' "Ručné dovybavenie (korekcia)", Uložiť, the correction's transfer dialog, "Generovať": a 253-00 transfer of -2 sheets
    ''' (the 2 not used) goes back, the order is closed (V, the last piece as correction); the sheet's card holds 14, its card
    ''' on "Výroba" 0, the product's card 3.
    ''' </summary>
    <Fact>
    Public Sub VyrobnyPrikaz_KorekciaMaterialu()
        Dim d As Udaje = Nothing
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            s.AppData.SpolocneAppData.Rallevik = True
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        d = Priprav(s)
                        s.AppData.Nastavenia.GlobalOasis.VpPovolitCiastocneVybavenie = True
                        ' The order of 4 as the program makes one (002 Vyroba.GenerujVP): the order form's item list commits
                        ' the form's unit of work on each focus change in this set-up, which the form refuses.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim vp As New tVyrobnyPrikaz(uow) With {.Typ = uow.GetObjectByKey(Of tDokladTyp)(d.TypVP), .Sklad = uow.GetObjectByKey(Of tSklad)(d.Sklad), .Datum = Today}
                            Dim karta = uow.GetObjectByKey(Of tKartaSkladova)(d.Karta)
                            Dim pol As New tVyrobnyPrikazPol(uow) With {.VyrobnyPrikaz = vp, .SkladKarta = karta, .MJ = karta.Katalog.MJ, .Cislo = karta.Katalog.Cislo, .Nazov = karta.Katalog.Nazov, .Prijem = 4D}
                            uow.CommitChanges()
                        End Using
                        Dim grid As Form = Nothing
                        Dim panel = Zoznam(s, okno, grid)
                        Using ZachytPravidla(pravidla)
                            Generuj(panel)
                            Dim doklady As Integer = 0
                            Using KedSaOtvori(Of VydajkyVyrobaPoGenerovani)(Sub(f)
                                                                                doklady += 1
                                                                                f.Close()
                                                                            End Sub)
                                Using KedSaOtvori(Of VyrobaGenerovatPrijemHVCiastocne)(Sub(f)
                                                                                           DirectCast(DirectCast(VyrobaTesty.Clen(f, "PanelGridPolozky"), uPanelGrid).GridView.GetRow(0), tVyrobnyPrikazPol).MnozstvoCiastocne = 3D
                                                                                           Prvok(Of Button)(f, "BSimpleButtonGenerovat").PerformClick()
                                                                                       End Sub)
                                    DirectCast(VyrobaTesty.Clen(panel, "BarButtonItemGenPrijemHV"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                                End Using
                            End Using
                            Assert.Equal(1, doklady)
                            ' The list opened again reads the order with its receipt.
                            grid.Close()
                            panel = Zoznam(s, okno, grid)
                            Using KedSaOtvori(Of VydajkyVyrobaPoGenerovani)(Sub(f)
                                                                                doklady += 1
                                                                                f.Close()
                                                                            End Sub)
                                Using KedSaOtvori(Of VyrobaGenerovatVydajMaterialu)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonGenerovat").PerformClick())
                                    Using KedSaOtvori(Of FormKorekciaVP)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonSave").PerformClick())
                                        DirectCast(VyrobaTesty.Clen(panel, "BarButtonItemKorekciaVP"), DevExpress.XtraBars.BarButtonItem).PerformClick()
                                    End Using
                                End Using
                            End Using
                            Assert.True(doklady = 2, "no correction transfer: " & String.Join(" | ", s.Hlasky))
                        End Using
                        grid.Close()
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prikaz = New XPQuery(Of tVyrobnyPrikaz)(uow).Single()
                Assert.Equal("V", prikaz.Stav)
                Assert.Equal(1D, prikaz.PolozkyVP.OfType(Of tVyrobnyPrikazPol)().Single().Korekcia_mj)
                Dim vratka = prikaz.Pohyby.OfType(Of tDokladVI)().Single(Function(x) x.Polozky.OfType(Of tPolFS)().Single().Vydaj < 0)
                Assert.Equal(-2D, vratka.Polozky.OfType(Of tPolFS)().Single().Vydaj)
                Assert.Equal(14D, uow.GetObjectByKey(Of tKartaSkladova)(d.Material).Stav)
                Assert.Equal(0D, New XPQuery(Of tKartaSkladova)(uow).Single(Function(k) k.Sklad.Nazov = "Výroba").Stav)
                Assert.Equal(3D, uow.GetObjectByKey(Of tKartaSkladova)(d.Karta).Stav)
            End Using
        End Using
    End Sub

    Private Class Udaje
        Public Sklad, Karta, Material, TypVP As Guid
    End Class

    ''' <summary>VyrobaMaterialTesty's data: the product with 2 pieces of sheet per piece into "Výroba", 20 sheets received.</summary>
    Private Shared Function Priprav(s As EcoSunStart) As Udaje
        Dim d As New Udaje
        Using uow As New UnitOfWorkEcoSun(s.AppData)
            Dim firma As New tOrganizacia(uow) With {.Nazov = "Kovovýroba Brezno s.r.o.", .ICO = "31333532"}
            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
            Dim vyroba As New tSklad(uow) With {.Cislo = "2", .Nazov = "Výroba"}
            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
            Dim mj As New tMJ(uow) With {.Kod = "ks"}
            Dim katalog As New tKatalog(uow) With {.Cislo = "STOL-1", .Nazov = "Stolík kovový", .DphSadzba = dph, .MJ = mj}
            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "STOL-1", .Nazov = "Stolík kovový", .Typ = eTypKarty.Výrobok}
            Dim katPlech As New tKatalog(uow) With {.Cislo = "PL-2", .Nazov = "Plech 2 mm", .DphSadzba = dph, .MJ = mj}
            Dim plech As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katPlech, .Cislo = "PL-2", .Nazov = "Plech 2 mm", .Typ = eTypKarty.Materiál}
            Dim norma As New tKomponentar(uow) With {.Vyrobok = karta, .Komponent = plech, .Mnozstvo = 2D, .VyrobnySklad = vyroba}
            Dim vp = New XPQuery(Of tDokladTyp)(uow).First(Function(x) x.Kod = "700-00")
            vp.protiTypCP_Obj = New XPQuery(Of tDokladTyp)(uow).First(Function(x) x.Kod = "152-00")
            vp.ProtiTypObjFa = New XPQuery(Of tDokladTyp)(uow).First(Function(x) x.Kod = "253-00")
            uow.CommitChanges()
            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
            d.Sklad = sklad.Oid : d.Karta = karta.Oid : d.Material = plech.Oid : d.TypVP = vp.Oid
        End Using
        Using uow As New UnitOfWorkEcoSun(s.AppData)
            Dim prijem As New tDokladPI(uow) With {.Typ = New XPQuery(Of tDokladTyp)(uow).First(Function(x) x.Kod = "150-00"), .Sklad = uow.GetObjectByKey(Of tSklad)(d.Sklad), .Datum = Today}
            Dim pol As New tPolFS(uow) With {.SkladKarta = uow.GetObjectByKey(Of tKartaSkladova)(d.Material), .Prijem = 20D}
            pol.SetDokladFenrevel(prijem)
            uow.CommitChanges()
        End Using
        VyrobaTesty.ZapniVyrobu(s)
        s.AppData.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu = False
        Return d
    End Function

    ''' <summary>"Výrobné príkazy" opened from the menu; its list panel.</summary>
    Private Shared Function Zoznam(s As EcoSunStart, okno As frmMDIEcoSunMain, ByRef grid As Form) As uPanelGridVyrobnyPrikaz
        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVP"}, Nothing))
        grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVyrobnyPrikaz)().FirstOrDefault(Function(f) f.Visible))
        Assert.True(grid IsNot Nothing, "Výrobné príkazy opened no list")
        Return CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVyrobnyPrikaz)().First()
    End Function

    ''' <summary>On the order: "Generovať prevod materiálu do výroby", "Naplniť množstvo", "Generovať".</summary>
    Private Shared Sub Generuj(panel As uPanelGridVyrobnyPrikaz)
        panel.RefreshGrid()
        Dim zoznam As Boolean = False
        Using KedSaOtvori(Of VydajkyVyrobaPoGenerovani)(Sub(f)
                                                            zoznam = True
                                                            f.Close()
                                                        End Sub)
            Using KedSaOtvori(Of VyrobaGenerovatVydajMaterialu)(Sub(f)
                                                                    Prvok(Of Button)(f, "BSimpleButtonNaplnitMnozstvo").PerformClick()
                                                                    Prvok(Of Button)(f, "BSimpleButtonGenerovat").PerformClick()
                                                                End Sub)
                DirectCast(VyrobaTesty.Clen(panel, "BarButtonItemGenerovat"), DevExpress.XtraBars.BarButtonItem).PerformClick()
            End Using
        End Using
        Assert.True(zoznam, "no transfer was generated")
    End Sub
End Class
