Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>
''' Stock receipts and issues (002 GridPI/EditPI with EditPolPI, GridVI/EditVI with EditPolVI), reached through 002's
''' window bridge from the trade module's menu as a user enters them.
''' </summary>
Public Class SkladPohybyTesty

    ''' <summary>
    ''' "Interný príjem": Nový, the document type and the warehouse, on the items tab Nový: the card picked in the card
    ''' lookup, 10 pieces at 2.50; item and document saved. "Interný výdaj" the same with 3 pieces. The two lines are the
    ''' card's movements in the database, each with its document, and the card holds 7 pieces.
    ''' </summary>
    <Fact>
    Public Sub PrijemkaAVydajka_ZoSkladovejKarty_UlozisaSPolozkami()
        Dim kartaOid As Guid
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim skladOid, typPI, typVI As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Železiarstvo Zvolen s.r.o.", .ICO = "31333532"}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Hlavný sklad"}
                            Dim dph As New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "SKR-10", .Nazov = "Skrutka M10", .DphSadzba = dph, .MJ = mj}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "SKR-10", .Nazov = "Skrutka M10"}
                            typPI = Typ(uow, eTpoh.PI).Oid
                            typVI = Typ(uow, eTpoh.VI).Oid
                            uow.CommitChanges()
                            ' The own organisation, as the first set-up enters it.
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            skladOid = sklad.Oid
                            kartaOid = karta.Oid
                        End Using
                        ZapniSklad(s)
                        Using ZachytPravidla(pravidla)
                            Doklad(okno, "BarOASISVstupyDokladyPrijemPI", "UPanelGridPI", typPI, skladOid, kartaOid, 10D, 2.5D)
                            Doklad(okno, "BarOASISVstupyDokladyVydajVI", "UPanelGridVI", typVI, skladOid, kartaOid, 3D, Nothing)
                        End Using
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim pohyby = New XPQuery(Of tPolFS)(uow).Where(Function(p) p.SkladKarta.Oid = kartaOid).ToList()
                Assert.Equal(2, pohyby.Count)
                Assert.Contains(pohyby, Function(p) p.DokladPI IsNot Nothing AndAlso p.Prijem = 10D)
                Assert.Contains(pohyby, Function(p) p.DokladVI IsNot Nothing AndAlso p.Vydaj = 3D)
                Assert.Equal(7D, uow.GetObjectByKey(Of tKartaSkladova)(kartaOid).Stav)
            End Using
        End Using
    End Sub

    ''' <summary>The document type of the movement, as the year's set-up of a new database gives it (150-00, 250-00).</summary>
    Friend Shared Function Typ(uow As UnitOfWorkEcoSun, tpoh As eTpoh) As tDokladTyp
        Return New XPQuery(Of tDokladTyp)(uow).First(Function(d) d.TypPohybu.Tpoh = tpoh AndAlso Not d.Neplatny)
    End Function

    ''' <summary>The trade module with its stock agenda on and its rights given, as FenrevelOknaTesty does.</summary>
    Friend Shared Sub ZapniSklad(s As EcoSunStart)
        s.AppData.SpolocneAppData.Moduly.Fenrevel = True
        s.AppData.Nastavenia.Global.FenrevelModulySklad = True
        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
        Using uow As New UnitOfWorkSun(s.AppData)
            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                Opravnenie.InicializujOpravneniaSolo(u, uow)
            Next
            uow.CommitChanges()
        End Using
        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
        If Not bMDIMain.Okna.ContainsKey("BarOASISVstupyDokladyPrijemPI") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
    End Sub

    ''' <summary>
    ''' Opens the menu item's document list, Nový: type and warehouse; items tab, Nový: the card, the quantity (and the
    ''' price where the form offers it); Uložiť a zavrieť on the item and on the document.
    ''' </summary>
    Private Shared Sub Doklad(okno As frmMDIEcoSunMain, polozka As String, panelMeno As String, typ As Guid, sklad As Guid, karta As Guid, kusy As Decimal, cena As Decimal?)
        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = polozka}, Nothing))
        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) TypeOf f IsNot bMDIMain AndAlso f.Controls.Find(panelMeno, True).Any()))
        Assert.True(grid IsNot Nothing, polozka & " opened no list")
        Dim panel = DirectCast(grid.Controls.Find(panelMeno, True).First(), uPanelGrid)
        Dim chyba As Exception = Nothing
        Dim hotovo As Boolean = False
        Using KedSaOtvori(Of EditDokladInterny)(
            Sub(f)
                Try
                    ' The type lookup holds the type itself (its member "Typ!"), the warehouse lookup its key.
                    Dim typy = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpTypDokladu").Properties.DataSource, IEnumerable)
                    CrmOknaTesty.Zadaj(f, "BLookUpTypDokladu", typy.Cast(Of tDokladTyp)().First(Function(t) t.Oid = typ))
                    CrmOknaTesty.Zadaj(f, "BLookUpEditSklad", sklad)
                    Dim polozky = CrmOknaTesty.Cakaj(Function() CrmOknaTesty.Vsetky(f).OfType(Of uPanelGridPol)().FirstOrDefault())
                    Assert.True(polozky IsNot Nothing, "the items tab has no list")
                    Dim polozkaHotova As Boolean = False
                    Using KedSaOtvori(Of EditPol)(
                        Sub(p)
                            Try
                                ' The item's warehouse (it holds the warehouse itself), then the card of that warehouse (its key).
                                Dim sklady = DirectCast(Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(p, "BLookUpEditXpcSklad").Properties.DataSource, IEnumerable)
                                CrmOknaTesty.Zadaj(p, "BLookUpEditXpcSklad", sklady.Cast(Of tSklad)().First(Function(x) x.Oid = sklad))
                                CrmOknaTesty.Zadaj(p, "BSearchLookUpEditKarta", karta)
                                CrmOknaTesty.Zadaj(p, "BCalcEditKusy", kusy)
                                If cena.HasValue Then CrmOknaTesty.Zadaj(p, "BCalcEditPC", cena.Value)
                                p.BarButtonItemUlozZavri.PerformClick()
                            Catch ex As Exception
                                chyba = ex
                                p.Close()
                            Finally
                                polozkaHotova = True
                            End Try
                        End Sub)
                        polozky.BarButtonItemNovy.PerformClick()
                        ' The item form opens beside the document (not modal, as the user's settings have it).
                        CrmOknaTesty.Cakaj(Function() If(polozkaHotova AndAlso Not Application.OpenForms.OfType(Of EditPol)().Any(Function(x) x.Visible), "hotovo", Nothing))
                    End Using
                    If chyba Is Nothing Then f.BarButtonItemUlozZavri.PerformClick()
                Catch ex As Exception
                    chyba = ex
                Finally
                    If f.Visible Then f.Close()
                    hotovo = True
                End Try
            End Sub)
            panel.BarButtonItemNovy.PerformClick()
            CrmOknaTesty.Cakaj(Function() If(hotovo, "hotovo", Nothing))
        End Using
        If chyba IsNot Nothing Then Throw New Exception(polozka & " failed", chyba)
        Assert.True(hotovo, polozka & ": the document form did not open")
        grid.Close()
    End Sub
End Class
