Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>The point of sale (002 GridShopPredaj, EditShopPredaj), reached through 002's window bridge.</summary>
Public Class ShopPredajTesty

    ''' <summary>
    ''' This computer's register (tFiskalPokladna of the computer's ID) is set to the fiscal printer emulator (040), as
    ''' the shop settings of the computer are (FiscalTyp Emulator, its folder, the classic screen, the card search box
    ''' of the alternative entry). SHOP -> "Predaj cez pokladňu" opens GridShopPredaj; Nový opens the classic sale
    ''' window (EditShopPredajKlasik). A 13-digit code no card has, entered in the search field, is reported as an EAN not
    ''' found (ShopPredajNenajdenyEAN, the computer's warning setting on) and adds no line. The card "Minerálka 1,5 l" is picked in the window's card search box, the line
    ''' added (Pridať), the next line's entry dropped (Zrušiť), a 20 % discount given on the receipt (Alt+I from the empty
    ''' search field, the shop's default individual discount, OK) and the receipt closed (Uzatvoriť): the payment window
    ''' takes cash for the whole sum (Hotovosť, Uhradiť). The receipt is then in the database closed ("U"), with its line,
    ''' its discounted total, the cash payment and its 5-cent rounding, and the emulator's journal holds the printed
    ''' receipt with the item and the sum.
    ''' </summary>
    <Fact>
    Public Sub PredajJednejKartyZaHotovost_NaEmulatore_UlozenyAVytlaceny()
        Dim emulator = Path.Combine(Path.GetTempPath(), "emulator-" & Guid.NewGuid().ToString("N"))
        Dim kartaOid As Guid
        Dim otvorene As Boolean = False, uhradene As Boolean = False, nenajdeny As Boolean = False, zlava As Boolean = False
        Dim chyba As Exception = Nothing
        Dim pravidla As New List(Of String)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Predajňa"}
                            Dim dph = New XPQuery(Of tDphSadzba)(uow).FirstOrDefault(Function(d) d.Percento = 23D)
                            If dph Is Nothing Then dph = New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .DphSadzba = dph, .MJ = mj, .CenaBezDph1 = 5D, .CenaDph1 = 6.15D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .Stav00 = 10D}
                            Dim pocitac As New tPocitac(uow) With {.Nazov = Systemove.VratPocitacNazov(), .PocitacID = Systemove.VratPocitacID()}
                            ' The register's DKP and serial number as the emulator reports them: without its "ostry.fm" it issues
                            ' documents that are not valid, under the register code "E-" and the code's last 15 digits.
                            Dim pokladna As New tFiskalPokladna(uow) With {.DKP = "E-812345678900001", .SN = "DEMO-001", .Popis = "Emulátor", .Typ = FiscalEcoSun.eTypFiscal.Emulator, .Pocitac = pocitac, .Aktivna = True}
                            uow.CommitChanges()
                            kartaOid = karta.Oid
                        End Using
                        ' The shop module is on; this computer's shop settings point at the emulator.
                        s.AppData.SpolocneAppData.Moduly.Shop = True
                        With s.AppData.Nastavenia.PocitacShop
                            .FiscalTyp = FiscalEcoSun.eTypFiscal.Emulator
                            .EmulatorCesta = emulator
                            .EmulatorRezim = FiscalEcoSun.eEmulatorRezim.SK
                            .ObrazovkaTyp = FiscalEcoSun.eTypObrazovky.Klasicka
                            .AlternativneZadanie = True
                            .VarovanieNenajdenyEAN = True
                        End With
                        s.AppData.Nastavenia.GlobalShop.ZlavaIndividualnaZapnuta = True
                        s.AppData.Nastavenia.GlobalShop.ZlavaIndividualnaDefault = 20D
                        If Not bMDIMain.Okna.ContainsKey("BarShopPredajPokladna") Then
                            MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        End If
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarShopPredajPokladna"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridShopPredaj)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridShopPredaj", True).First(), uPanelGridShopPredaj)
                        ' A manager's password is asked only where the sale breaks a rule (stock): refused, and noted.
                        Using KedSaOtvori(Of ShopPredajHeslo)(Sub(f)
                                                                   pravidla.Add("ShopPredajHeslo: " & f.Text)
                                                                   Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdZrusit").PerformClick()
                                                               End Sub)
                        Using KedSaOtvori(Of ShopPredajNenajdenyEAN)(Sub(f)
                                                                         nenajdeny = True
                                                                         f.Close()
                                                                     End Sub)
                        Using KedSaOtvori(Of ShopPredajZlava)(Sub(f)
                                                                  zlava = True
                                                                  Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdOK").PerformClick()
                                                              End Sub)
                        Using KedSaOtvori(Of ShopPredajKVydaniu5c)(
                            Sub(f)
                                uhradene = True
                                ' The window's controls are enabled 250 ms after it is shown (its timer).
                                Dim hotovost = Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdHotovost")
                                CrmOknaTesty.Cakaj(Function() If(hotovost.CanSelect, hotovost, Nothing))
                                hotovost.PerformClick()
                                Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonUhradit").PerformClick()
                            End Sub)
                            Using KedSaOtvori(Of EditShopPredajKlasik)(
                                Sub(f)
                                    otvorene = True
                                    Try
                                        ' A code no card has (a 13-digit EAN), typed in the search field and entered: the
                                        ' sale screen warns that the EAN was not found and drops the entry (no line).
                                        Dim vyhladat = Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "bButtonEditVyhladat")
                                        f.Activate()
                                        Application.DoEvents()
                                        vyhladat.Focus()
                                        Application.DoEvents()
                                        vyhladat.EditValue = "8588000000001"
                                        Application.DoEvents()
                                        ' Enter, as the form's key handling gets it.
                                        GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {New Message(), Keys.Enter})
                                        Application.DoEvents()
                                        ' The card is picked in the search box (its value is the card's Oid).
                                        Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BSearchLookUpEditKartaVyhladat").EditValue = kartaOid
                                        Application.DoEvents()
                                        Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonPolozkaPridat").PerformClick()
                                        Application.DoEvents()
                                        ' The next line's entry is dropped (Zrušiť), which enables closing the receipt.
                                        Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonPolozkaZrusit").PerformClick()
                                        Application.DoEvents()
                                        ' A discount on the receipt: Alt+I from the empty search field, the shop's default 20 %, OK.
                                        f.Activate()
                                        Application.DoEvents()
                                        vyhladat.Focus()
                                        vyhladat.EditValue = Nothing
                                        Application.DoEvents()
                                        GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {New Message(), Keys.Alt Or Keys.I})
                                        Application.DoEvents()
                                        Dim uzatvorit = Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonBlocekUzatvorit")
                                        If Not uzatvorit.Enabled Then Throw New Exception("Uzatvoriť is not enabled")
                                        uzatvorit.PerformClick()
                                        Application.DoEvents()
                                    Catch ex As Exception
                                        chyba = ex
                                    Finally
                                        If Not f.IsDisposed Then f.Close()
                                    End Try
                                End Sub)
                                Using ZachytPravidla(pravidla)
                                    panel.BarButtonItemNovy.PerformClick()
                                    CrmOknaTesty.Cakaj(Function() If(otvorene AndAlso Not Application.OpenForms.OfType(Of EditShopPredajKlasik)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                End Using
                            End Using
                        End Using
                        End Using
                        End Using
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the sale failed; messages: " & String.Join(" | ", s.Hlasky), chyba)
            Assert.True(otvorene, "the sale window did not open; messages: " & String.Join(" | ", s.Hlasky))
            Assert.True(uhradene, "the payment window did not open; messages: " & String.Join(" | ", s.Hlasky))
            Assert.True(nenajdeny, "the unknown EAN was not reported")
            Assert.True(zlava, "the discount window did not open")
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim paragon = New XPQuery(Of tParagon)(uow).SingleOrDefault()
                Assert.NotNull(paragon)
                Assert.Equal("U"c, paragon.Stav)
                Dim polozka = paragon.Polozky.Cast(Of tParagonPol)().Single()
                Assert.Equal(kartaOid, polozka.SkladKarta.Oid)
                Assert.Equal(1D, polozka.Vydaj)
                ' 6,15 less 20 % is 4,92; cash is taken as 4,90 (5-cent rounding) and the 2 cents are a rounding line.
                Assert.Equal(20D, paragon.ZlavaIndividualnaPerc)
                Assert.Equal(4.92D, paragon.Celkom)
                Dim platba = paragon.Platby.Cast(Of tPlatba)().Single(Function(p) p.Platidlo.DruhPlatidla = eDruhPlatidla.Hotovost)
                Assert.Equal(4.9D, platba.Ciastka5c)
                Assert.Equal(-0.02D, paragon.Platby.Cast(Of tPlatba)().Single(Function(p) p.Platidlo.DruhPlatidla = eDruhPlatidla.CentoveVyrovnanie).Ciastka)
            End Using
        End Using
        ' The emulator's journal: the receipt as it printed it (Printer/<year>/<month>/<day>/<number>_PD.txt).
        Dim doklady = If(Directory.Exists(Path.Combine(emulator, "Printer")), Directory.GetFiles(Path.Combine(emulator, "Printer"), "*_PD.txt", SearchOption.AllDirectories), New String() {})
        Assert.Single(doklady)
        Dim text = File.ReadAllText(doklady(0))
        Assert.Matches("Minerálka 1,5 l +1,000 ks +4,92", text)
        Assert.Matches("SPOLU +4,90", text)
        Assert.Matches("CENTOVÉ VYROVNANIE +-0,02", text)
        Directory.Delete(emulator, True)
    End Sub
End Class
