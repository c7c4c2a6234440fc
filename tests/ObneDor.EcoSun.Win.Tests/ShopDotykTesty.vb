Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>The point of sale's touch layout (002 EditShopPredajTouch) and the payment window without 5-cent rounding.</summary>
Public Class ShopDotykTesty

    ''' <summary>
    ''' A touch profile "Bar" with the group "Nápoje" and a tile for the card "Minerálka 1,5 l" (6,17). This computer's
    ''' register is the emulator (040) and its screen the touch one with that profile; the program runs without 5-cent
    ''' rounding (no5c.dat beside it). SHOP -> "Predaj cez pokladňu", Nový opens EditShopPredajTouch: the numpad's +
    ''' makes the entry 2 ks, the tile is tapped (the line is stored, the search field moves on to the next, empty line) and
    ''' the receipt closed (Uzatvoriť, the numpad's + key). The old payment window (ShopPredajKVydaniu) opens: a 20 € note is
    ''' tapped, Uhradiť (the shop shows no change window: VypnutZaplatitVydat). The receipt is stored closed with its line
    ''' MIN-15 of 2 ks, 12,34 in cash and no rounding line; the emulator prints the item and 12,34 unrounded (its own
    ''' cash rounding to 12,35).
    ''' </summary>
    <Fact>
    Public Sub DotykovyPredaj_DlazdicaANumpad_HotovostBezZaokruhlenia()
        Dim emulator = Path.Combine(Path.GetTempPath(), "emulator-" & Guid.NewGuid().ToString("N"))
        Dim kartaOid, profilOid As Guid
        Dim otvorene As Boolean = False, uhradene As Boolean = False
        Dim chyba As Exception = Nothing
        Dim pravidla As New List(Of String)
        ' The program reads no5c.dat beside it once per process; the file is not written into the shared bin folder
        ' (other test classes run from it at the same time), its reading is set as it leaves it.
        Dim fiscal = GetType(Global.ObneDor.EcoSun.Data.FiscalEcoSun)
        fiscal.GetField("_JeZaokruhlovanieNaPatCentov", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, False)
        fiscal.GetField("_JeZaokruhlovanieNaPatCentovNacitane", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, True)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Predajňa"}
                            Dim dph = New XPQuery(Of tDphSadzba)(uow).FirstOrDefault(Function(d) d.Percento = 23D)
                            If dph Is Nothing Then dph = New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}, .CenaBezDph1 = 5.02D, .CenaDph1 = 6.17D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .Stav00 = 10D}
                            Dim pocitac As New tPocitac(uow) With {.Nazov = Systemove.VratPocitacNazov(), .PocitacID = Systemove.VratPocitacID()}
                            Dim pokladna As New tFiskalPokladna(uow) With {.DKP = "E-812345678900001", .SN = "DEMO-001", .Popis = "Emulátor", .Typ = FiscalEcoSun.eTypFiscal.Emulator, .Pocitac = pocitac, .Aktivna = True}
                            Dim profil As New tDotykProfil(uow) With {.Nazov = "Bar"}
                            Dim skupina As New tDotykSkupina(uow) With {.Profil = profil, .Nazov = "Nápoje", .Pozicia = 1}
                            Dim dlazdica As New tDotyk(uow) With {.Skupina = skupina, .Nazov = "Minerálka", .Pozicia = 1}
                            uow.CommitChanges()
                            dlazdica.KartaOid = karta.Oid
                            uow.CommitChanges()
                            kartaOid = karta.Oid
                            profilOid = profil.Oid
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Shop = True
                        With s.AppData.Nastavenia.PocitacShop
                            .FiscalTyp = FiscalEcoSun.eTypFiscal.Emulator
                            .EmulatorCesta = emulator
                            .EmulatorRezim = FiscalEcoSun.eEmulatorRezim.SK
                            .ObrazovkaTyp = FiscalEcoSun.eTypObrazovky.Dotykova
                            .DotykProfil = .Session.GetObjectByKey(Of tDotykProfil)(profilOid)
                        End With
                        s.AppData.Nastavenia.GlobalShop.VypnutZaplatitVydat = True
                        If Not bMDIMain.Okna.ContainsKey("BarShopPredajPokladna") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarShopPredajPokladna"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridShopPredaj)().FirstOrDefault())
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridShopPredaj", True).First(), uPanelGridShopPredaj)
                        Using KedSaOtvori(Of ShopPredajHeslo)(Sub(f)
                                                                   pravidla.Add("ShopPredajHeslo: " & f.Text)
                                                                   Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdZrusit").PerformClick()
                                                               End Sub)
                        Using KedSaOtvori(Of ShopPredajKVydaniu)(
                            Sub(f)
                                uhradene = True
                                Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdEuro20").PerformClick()
                                Application.DoEvents()
                                Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonUhradit").PerformClick()
                            End Sub)
                            Using KedSaOtvori(Of EditShopPredajTouch)(
                                Sub(f)
                                    otvorene = True
                                    Try
                                        f.Activate()
                                        Application.DoEvents()
                                        ' The numpad's + adds a piece to the entry while the search field is active.
                                        Prvok(Of Control)(f, "bButtonEditVyhladat").Focus()
                                        Application.DoEvents()
                                        Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdNumPlus").PerformClick()
                                        Application.DoEvents()
                                        ' The tile is tapped where the group's tiles show it (the first tile, top left): the
                                        ' line is stored at once.
                                        Dim plocha = Prvok(Of Control)(f, "GridControlDotyk").Controls.OfType(Of Panel)().First()
                                        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(plocha, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 20, 20, 0)})
                                        Application.DoEvents()
                                        ' "Uzatvoriť" of the touch layout sends the numpad's + key to the search field (SendKeys, which
                                        ' does not reach the form under Xvfb: the key is then given as the form's key handling gets it).
                                        Prvok(Of Control)(f, "bButtonEditVyhladat").Focus()
                                        Application.DoEvents()
                                        Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "BSimpleButtonNotSelectableUzatvorit").PerformClick()
                                        Application.DoEvents()
                                        If Not uhradene Then GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {New Message(), Keys.Add})
                                        Application.DoEvents()
                                        ' The + close starts the next receipt with an empty entry line: it is dropped (Zrušiť) before the
                                        ' window is left, as a cashier does (a receipt with lines is left only with the manager's password).
                                        Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonPolozkaZrusit").PerformClick()
                                        Application.DoEvents()
                                    Catch ex As Exception
                                        chyba = ex
                                    Finally
                                        If Not f.IsDisposed Then f.Close()
                                    End Try
                                End Sub)
                                ' A plain MessageBox (the emulator's refusals) is read into pravidla and closed, so the run never hangs.
                                Dim okienka As New Timer With {.Interval = 300}
                                AddHandler okienka.Tick, Sub()
                                                             For Each m In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Visible AndAlso x.GetType().Name = "MessageBoxForm").ToList()
                                                                 pravidla.Add("MessageBox: " & String.Join(" ", m.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & " " & m.Text)
                                                                 m.Close()
                                                             Next
                                                         End Sub
                                okienka.Start()
                                Using o = okienka, z = ZachytPravidla(pravidla)
                                    panel.BarButtonItemNovy.PerformClick()
                                    CrmOknaTesty.Cakaj(Function() If(otvorene AndAlso Not Application.OpenForms.OfType(Of EditShopPredajTouch)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                End Using
                            End Using
                        End Using
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the sale failed; messages: " & String.Join(" | ", s.Hlasky), chyba)
            Assert.True(otvorene, "the touch sale window did not open; messages: " & String.Join(" | ", s.Hlasky))
            Assert.True(uhradene, "the payment window did not open; messages: " & String.Join(" | ", s.Hlasky))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim paragon = New XPQuery(Of tParagon)(uow).SingleOrDefault()
                Assert.NotNull(paragon)
                Assert.Equal("U"c, paragon.Stav)
                Dim polozka = paragon.Polozky.Cast(Of tParagonPol)().Single()
                Assert.Equal(kartaOid, polozka.SkladKarta.Oid)
                Assert.Equal("MIN-15", polozka.CisloPolozky)
                Assert.Equal(2D, polozka.Vydaj)
                Assert.Equal(12.34D, paragon.Celkom)
                Dim platby = paragon.Platby.Cast(Of tPlatba)().ToList()
                Assert.DoesNotContain(platby, Function(p) p.Platidlo.DruhPlatidla = eDruhPlatidla.CentoveVyrovnanie)
                Assert.Equal(12.34D, platby.Where(Function(p) p.Platidlo.DruhPlatidla = eDruhPlatidla.Hotovost).Sum(Function(p) p.Ciastka))
            End Using
        End Using
        Dim doklady = If(Directory.Exists(Path.Combine(emulator, "Printer")), Directory.GetFiles(Path.Combine(emulator, "Printer"), "*_PD.txt", SearchOption.AllDirectories), New String() {})
        Assert.Single(doklady)
        Dim text = File.ReadAllText(doklady(0))
        Assert.Matches("Minerálka 1,5 l +2,000 ks +12,34", text)
        ' The emulator, as the fiscal module, rounds the cash total itself: 12,34 unrounded, 12,35 to pay.
        Assert.Matches("SPOLU +12,35 €\s+NEZAOKRÚHLENÉ +12,34 €", text)
        Assert.Empty(pravidla)
        Directory.Delete(emulator, True)
    End Sub
End Class
