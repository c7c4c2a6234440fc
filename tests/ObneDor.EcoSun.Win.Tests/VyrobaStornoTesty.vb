' Creates the shared production data with Priprav, turns on the Zalsania set-up, makes an order of
' 4, transfers its material with Generuj and undoes it with BarButtonItemOdradit. It then checks
' from a fresh unit of work that the documents are gone and the stock is back. VyrobaKorekciaTesty
' and VyrobaOdradenieHVTesty call Priprav, Zoznam and Generuj in the same order: Priprav inside
' the Spusti callback, then Zoznam to open the list, then Generuj on its panel. Udaje carries only
' Guid keys, so each caller reopens the objects in its own unit of work.
Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' Undoing production's material transfer (002 uPanelGridVyrobnyPrikaz "Odradiť", Vyroba.ZrusitVydajMaterialu), after the
''' transfer made as VyrobaMaterialTesty makes it (its correction run: VyrobaKorekciaTesty). The list shows it in the set-ups
''' that use it (Zalsania, Rallevik).
''' </summary>
Public Class VyrobaStornoTesty

    ''' <summary>
    ''' Zalsania's set-up. The sheet (20 on stock) transferred for an order of 4 (8 pieces into "Výroba"), then "Odradiť",
    ''' confirmed: the transfer and its receipt are gone, the order is no longer placed, the sheet's card holds 20 again
    ''' and its card on "Výroba" 0.
    ''' </summary>
    <Fact>
    Public Sub VyrobnyPrikaz_OdraditPrevodMaterialu()
        ' d is filled inside the callback and read by the assertions after Spusti returns.
        Dim d As Udaje = Nothing
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        d = Priprav(s)
                        ' Zalsania is set after Priprav and before the list opens.
                        s.AppData.SpolocneAppData.Zalsania = True
                        Dim grid As Form = Nothing
                        Dim panel = Zoznam(s, okno, grid)
                        Using ZachytPravidla(pravidla)
                            ' An order of 4 gives the 4 × 2 = 8 sheets that Generuj transfers into
                            ' Výroba.
                            VyrobaTesty.NovyPrikaz(panel, d.TypVP, d.Sklad, d.Karta, 4D)
                            Generuj(panel)
                            ' The undo's outcome is judged afterwards, through the message in
                            ' s.Hlasky and the database.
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
                ' Both the 253-00 transfer and its 153-00 counterpart must be gone.
                Assert.Empty(New XPQuery(Of tDokladFS)(uow).Where(Function(x) x.Typ.Kod = "253-00" OrElse x.Typ.Kod = "153-00").ToList())
                ' The 20 received, minus the 8 transferred, plus the 8 returned by the undo, give
                ' 20.
                Assert.Equal(20D, uow.GetObjectByKey(Of tKartaSkladova)(d.Material).Stav)
                ' Sum is used rather than Single. If no card is left on Výroba, the sum over none
                ' is 0 and still passes, where Single would throw.
                Assert.Equal(0D, New XPQuery(Of tKartaSkladova)(uow).Where(Function(k) k.Sklad.Nazov = "Výroba").Sum(Function(k) k.Stav))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Only keys are held, and the fields are plain and writable: VyrobaOdradenieHVTesty replaces
    ''' TypVP with the key of 702-00 after Priprav.
    ''' </summary>
    Friend Class Udaje
        Public Sklad, Karta, Material, TypVP As Guid
    End Class

    ''' <summary>VyrobaMaterialTesty's data: the product with 2 pieces of sheet per piece into "Výroba", 20 sheets received.</summary>
    Friend Shared Function Priprav(s As EcoSunStart) As Udaje
        Dim d As New Udaje
        ' The first unit of work commits the master data and the rewritten 700-00 type before any
        ' key is handed out.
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
            ' This lookup runs in the settings' own session, after the commit, so that session can
            ' find the organization.
            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
            d.Sklad = sklad.Oid : d.Karta = karta.Oid : d.Material = plech.Oid : d.TypVP = vp.Oid
        End Using
        ' The receipt needs its own unit of work, which finds the warehouse and the sheet by the
        ' keys committed above.
        Using uow As New UnitOfWorkEcoSun(s.AppData)
            Dim prijem As New tDokladPI(uow) With {.Typ = New XPQuery(Of tDokladTyp)(uow).First(Function(x) x.Kod = "150-00"), .Sklad = uow.GetObjectByKey(Of tSklad)(d.Sklad), .Datum = Today}
            Dim pol As New tPolFS(uow) With {.SkladKarta = uow.GetObjectByKey(Of tKartaSkladova)(d.Material), .Prijem = 20D}
            pol.SetDokladFenrevel(prijem)
            uow.CommitChanges()
        End Using
        ' Both settings change the running AppData after the data is committed, so every caller
        ' starts from the same state.
        VyrobaTesty.ZapniVyrobu(s)
        s.AppData.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu = False
        Return d
    End Function

    ''' <summary>"Výrobné príkazy" opened from the menu; its list panel.</summary>
    Friend Shared Function Zoznam(s As EcoSunStart, okno As frmMDIEcoSunMain, ByRef grid As Form) As uPanelGridVyrobnyPrikaz
        ' The menu item is identified only by its Name, as in VyrobaMaterialTesty.
        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarOASISVP"}, Nothing))
        ' grid is ByRef so the caller can close the list later, before Spusti returns.
        grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridVyrobnyPrikaz)().FirstOrDefault(Function(f) f.Visible))
        Assert.True(grid IsNot Nothing, "Výrobné príkazy opened no list")
        ' First throws if the list holds no uPanelGridVyrobnyPrikaz.
        Return CrmOknaTesty.Vsetky(grid).OfType(Of uPanelGridVyrobnyPrikaz)().First()
    End Function

    ''' <summary>On the order: "Generovať prevod materiálu do výroby", "Naplniť množstvo", "Generovať".</summary>
    Friend Shared Sub Generuj(panel As uPanelGridVyrobnyPrikaz)
        ' The refresh makes an order created since the list's last load visible to the panel.
        panel.RefreshGrid()
        Dim zoznam As Boolean = False
        ' The outer handler closes the list of generated documents, which appears only after the
        ' dialog inside has generated.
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
        ' The flag shows that the list of generated documents opened, so at least one transfer was
        ' made.
        Assert.True(zoznam, "no transfer was generated")
    End Sub
End Class
