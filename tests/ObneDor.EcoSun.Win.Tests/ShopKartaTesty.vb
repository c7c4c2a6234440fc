Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>A shop sale paid by card (002 ShopPredajKVydaniu5c) on the emulator's register with its payment terminal.</summary>
Public Class ShopKartaTesty

    ''' <summary>
    ''' The terminal is entered as the user enters it: SHOP -> Číselníky -> "Platobné terminály", Nový (EditPlatobnyTerminal),
    ''' number 1; the register of this computer (the emulator, 040) gets that terminal number in its window
    ''' ("Fiškálne pokladne", Oprava, EditFiskalnaPokladna). The terminal kinds the payment window can drive (AXASOFT, a COM
    ''' object; Sonet ECR2, hcterm.dll) are not to be had here, so the computer's terminal type stays "Nedefinovaný": the
    ''' card is paid on the terminal standing by itself. A card is sold (SHOP -> "Predaj cez pokladňu", Nový, the card
    ''' picked, Pridať, Uzatvoriť) and paid with Platobná karta, Uhradiť. The receipt is stored closed with one card payment
    ''' of the whole sum and no terminal transaction, and the emulator's journal prints the card payment.
    ''' </summary>
    <Fact>
    Public Sub PredajKartou_NaEmulatore_UlozenyAVytlaceny()
        Dim emulator = Path.Combine(Path.GetTempPath(), "emulator-" & Guid.NewGuid().ToString("N"))
        Dim kartaOid As Guid
        Dim uhradene As Boolean = False, otvorene As Boolean = False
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
                            Dim katalog As New tKatalog(uow) With {.Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}, .CenaBezDph1 = 5D, .CenaDph1 = 6.15D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .Stav00 = 10D}
                            Dim pocitac As New tPocitac(uow) With {.Nazov = Systemove.VratPocitacNazov(), .PocitacID = Systemove.VratPocitacID()}
                            Dim pokladna As New tFiskalPokladna(uow) With {.DKP = "E-812345678900001", .SN = "DEMO-001", .Popis = "Emulátor", .Typ = FiscalEcoSun.eTypFiscal.Emulator, .Pocitac = pocitac, .Aktivna = True}
                            ' The card kind of payment (SHOP > Číselníky > Druhy platidiel; only cash is made on demand).
                            Dim platidloKarta As New tDruhPlatidla(uow) With {.Kod = "KAR", .Nazov = "Platobná karta", .DruhPlatidla = eDruhPlatidla.PlatobnaKarta}
                            uow.CommitChanges()
                            kartaOid = karta.Oid
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Shop = True
                        With s.AppData.Nastavenia.PocitacShop
                            .FiscalTyp = FiscalEcoSun.eTypFiscal.Emulator
                            .EmulatorCesta = emulator
                            .EmulatorRezim = FiscalEcoSun.eEmulatorRezim.SK
                            .ObrazovkaTyp = FiscalEcoSun.eTypObrazovky.Klasicka
                            .AlternativneZadanie = True
                            .TerminalTyp = FiscalEcoSun.eTypTerminal.Nedefinovany
                        End With
                        ' The rights catalogue as the conversions run it (SHOP_PlatidloKarta among its rights), given to the users.
                        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                        Using uow As New UnitOfWorkSun(s.AppData)
                            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                                Opravnenie.InicializujOpravneniaSolo(u, uow)
                            Next
                            uow.CommitChanges()
                        End Using
                        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
                        If Not bMDIMain.Okna.ContainsKey("BarShopPredajPokladna") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        Using ZachytPravidla(pravidla)
                            ' The terminal: its list, Nový, number 1, Uložiť a zavrieť.
                            Dim terminaly = Otvor(Of GridPlatobnyTerminal)(okno, "BarShopCiselnikyPlatobnyTerminal")
                            Uloz(Of ObneDor.SelneRix.Win.Fenrevel.EditPlatobnyTerminal)(Prvok(Of uPanelGrid)(terminaly, "UPanelGridZoznam").BarButtonItemNovy,
                                Sub(f) CrmOknaTesty.Zadaj(f, "BCalcEditCislo", 1D))
                            terminaly.Close()
                            ' The register: its list, Oprava on its row, Číslo terminálu 1, Uložiť a zavrieť.
                            Dim pokladne = Otvor(Of GridFiskalnePokladne)(okno, "BarShopCiselnikyFiskalnePokladne")
                            Dim panelPokladne = CrmOknaTesty.Vsetky(pokladne).OfType(Of uPanelGrid)().First()
                            panelPokladne.GridView.FocusedRowHandle = 0
                            Uloz(Of EditFiskalnaPokladna)(panelPokladne.BarButtonItemOprava, Sub(f) CrmOknaTesty.Zadaj(f, "BTextEditTerminalCislo", "1"))
                            pokladne.Close()
                            Application.DoEvents()
                            ' The sale.
                            Dim grid = Otvor(Of GridShopPredaj)(okno, "BarShopPredajPokladna")
                            Dim panel = DirectCast(grid.Controls.Find("UPanelGridShopPredaj", True).First(), uPanelGridShopPredaj)
                            ' A manager's password is asked only where the sale breaks a rule: refused, and noted.
                            Using KedSaOtvori(Of ShopPredajHeslo)(Sub(f)
                                                                       pravidla.Add("ShopPredajHeslo: " & f.Text)
                                                                       Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdZrusit").PerformClick()
                                                                   End Sub)
                            Using KedSaOtvori(Of ShopPredajKVydaniu5c)(
                                Sub(f)
                                    uhradene = True
                                    Dim kartou = Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdPlatobnaKarta")
                                    CrmOknaTesty.Cakaj(Function() If(kartou.CanSelect, kartou, Nothing))
                                    kartou.PerformClick()
                                    Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonUhradit").PerformClick()
                                    Application.DoEvents()
                                    If Not f.IsDisposed AndAlso f.Visible Then
                                        pravidla.Add("payment window stayed open: " & String.Join(" | ", s.Hlasky))
                                        f.Close()
                                    End If
                                End Sub)
                                Using KedSaOtvori(Of EditShopPredajKlasik)(
                                    Sub(f)
                                        otvorene = True
                                        Try
                                            Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BSearchLookUpEditKartaVyhladat").EditValue = kartaOid
                                            Application.DoEvents()
                                            Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonPolozkaPridat").PerformClick()
                                            Application.DoEvents()
                                            Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonPolozkaZrusit").PerformClick()
                                            Application.DoEvents()
                                            Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonBlocekUzatvorit").PerformClick()
                                            Application.DoEvents()
                                        Catch ex As Exception
                                            chyba = ex
                                        Finally
                                            If Not f.IsDisposed Then f.Close()
                                        End Try
                                    End Sub)
                                    panel.BarButtonItemNovy.PerformClick()
                                    CrmOknaTesty.Cakaj(Function() If(otvorene AndAlso Not Application.OpenForms.OfType(Of EditShopPredajKlasik)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                End Using
                            End Using
                            End Using
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the sale failed; messages: " & String.Join(" | ", s.Hlasky), chyba)
            Assert.True(uhradene, "the payment window did not open; messages: " & String.Join(" | ", s.Hlasky))
            Assert.True(pravidla.Count = 0, String.Join(Environment.NewLine, pravidla))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Assert.Equal("1", New XPQuery(Of tPlatobnyTerminal)(uow).Single().Cislo)
                Assert.Equal("1", New XPQuery(Of tFiskalPokladna)(uow).Single().TerminalCislo)
                Dim paragon = New XPQuery(Of tParagon)(uow).Single()
                Assert.Equal("U"c, paragon.Stav)
                Assert.Equal(6.15D, paragon.Celkom)
                Dim platba = paragon.Platby.Cast(Of tPlatba)().Single()
                Assert.Equal(eDruhPlatidla.PlatobnaKarta, platba.Platidlo.DruhPlatidla)
                Assert.Equal(6.15D, platba.Ciastka)
                Assert.True(String.IsNullOrEmpty(paragon.TerminalIdTransakcie))
            End Using
        End Using
        Dim doklady = Directory.GetFiles(Path.Combine(emulator, "Printer"), "*_PD.txt", SearchOption.AllDirectories)
        Dim text = File.ReadAllText(doklady.Single())
        Assert.Matches("Minerálka 1,5 l +1,000 ks +6,15", text)
        Assert.Matches("(?i)kart\w* +6,15", text)
        Directory.Delete(emulator, True)
    End Sub

    ''' <summary>Opens the window of the menu item (the bridge's registration) and waits for it.</summary>
    Private Shared Function Otvor(Of T As Form)(okno As frmMDIEcoSunMain, polozka As String) As T
        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = polozka}, Nothing))
        Dim f = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault())
        Assert.NotNull(f)
        Return f
    End Function

    ''' <summary>The button opens an edit form of type T; vypln fills it and Uložiť a zavrieť closes it.</summary>
    Private Shared Sub Uloz(Of T As _frmEditDetail)(tlacidlo As DevExpress.XtraBars.BarItem, vypln As Action(Of T))
        Dim hotovo As Boolean = False
        Using KedSaOtvori(Of T)(Sub(f)
                                   vypln(f)
                                   f.BarButtonItemUlozZavri.PerformClick()
                                   hotovo = True
                               End Sub)
            tlacidlo.PerformClick()
            CrmOknaTesty.Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of T)().Any(Function(x) x.Visible), "ulozene", Nothing))
        End Using
        Assert.True(hotovo, GetType(T).Name & " did not open")
    End Sub
End Class
