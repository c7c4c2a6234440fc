Option Strict Off

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>The daily closing of the point of sale (002 GridShopDennaUzavierka, ShopUzavierkaDenna), after a sale.</summary>
Public Class ShopUzavierkaTesty

    ''' <summary>
    ''' The register of ShopPredajTesty (the emulator, 040), an organisation with its seat, and one sale: the card
    ''' picked in EditShopPredajKlasik, the receipt closed and paid in cash (6,15 taken as 6,15). SHOP -> "Denné
    ''' uzávierky" opens GridShopDennaUzavierka; Nový runs the closing in ShopUzavierkaDennaForm, Pokračovať through its
    ''' four steps (a step that only warns is passed by Pokračovať again, as a user does) until it offers Zatvoriť. With
    ''' no own organisation set, the data check refuses the closing (its seat is missing) and nothing is printed or
    ''' stored; with the organisation made the own one, the closing runs. The
    ''' database then holds the closing (number 1, the receipt's sums, the receipt joined to it, the day's cash takings
    ''' booked in the drawer), no trade document for a shop sale's receipt, and the emulator's journal holds the printed
    ''' closing (Printer/year/DU_0001.txt) with the day's takings.
    ''' </summary>
    <Fact>
    Public Sub DennaUzavierkaPoPredaji_NaEmulatore_UlozenaAVytlacena()
        Dim emulator = Path.Combine(Path.GetTempPath(), "emulator-" & Guid.NewGuid().ToString("N"))
        Dim kartaOid As Guid, firmaOid As Guid
        Dim predane As Boolean = False, uzatvorena As Boolean = False
        Dim chyba As Exception = Nothing
        Dim pravidla As New List(Of String)
        Dim priebeh As New List(Of String)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Potraviny Hron s.r.o.", .ICO = "36000012"}
                            firma.FakturacnaAdresa = New tAdresa(uow) With {.Ulica = "Hlavná 5", .Mesto = "Zvolen", .PSC = "96001", .Organizacia = firma}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Predajňa"}
                            Dim dph = New XPQuery(Of tDphSadzba)(uow).FirstOrDefault(Function(d) d.Percento = 23D)
                            If dph Is Nothing Then dph = New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim mj As New tMJ(uow) With {.Kod = "ks"}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .DphSadzba = dph, .MJ = mj, .CenaBezDph1 = 5D, .CenaDph1 = 6.15D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .Stav00 = 10D}
                            Dim pocitac As New tPocitac(uow) With {.Nazov = Systemove.VratPocitacNazov(), .PocitacID = Systemove.VratPocitacID()}
                            Dim pokladna As New tFiskalPokladna(uow) With {.DKP = "E-812345678900001", .SN = "DEMO-001", .Popis = "Emulátor", .Typ = FiscalEcoSun.eTypFiscal.Emulator, .Pocitac = pocitac, .Aktivna = True}
                            uow.CommitChanges()
                            firmaOid = firma.Oid
                            kartaOid = karta.Oid
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Shop = True
                        With s.AppData.Nastavenia.PocitacShop
                            .FiscalTyp = FiscalEcoSun.eTypFiscal.Emulator
                            .EmulatorCesta = emulator
                            .EmulatorRezim = FiscalEcoSun.eEmulatorRezim.SK
                            .ObrazovkaTyp = FiscalEcoSun.eTypObrazovky.Klasicka
                            .AlternativneZadanie = True
                        End With
                        If Not bMDIMain.Okna.ContainsKey("BarShopPredajPokladna") Then
                            MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        End If
                        ' The sale.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarShopPredajPokladna"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridShopPredaj)().FirstOrDefault())
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridShopPredaj", True).First(), uPanelGridShopPredaj)
                        Using ZachytPravidla(pravidla)
                            Using KedSaOtvori(Of ShopPredajKVydaniu5c)(
                                Sub(f)
                                    predane = True
                                    Dim hotovost = Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdHotovost")
                                    CrmOknaTesty.Cakaj(Function() If(hotovost.CanSelect, hotovost, Nothing))
                                    hotovost.PerformClick()
                                    Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonUhradit").PerformClick()
                                End Sub)
                                Using KedSaOtvori(Of EditShopPredajKlasik)(
                                    Sub(f)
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
                                    CrmOknaTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditShopPredajKlasik)().Any(Function(x) x.Visible) AndAlso predane, "zatvorene", Nothing))
                                End Using
                            End Using
                            grid.Close()
                            If chyba IsNot Nothing Then Return
                            ' The daily closing, from its list.
                            okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarShopDennaUzavierka"}, Nothing))
                            Dim gridDU = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridShopDennaUzavierka)().FirstOrDefault())
                            Dim panelDU = DirectCast(gridDU.Controls.Find("UPanelGridShopDU", True).First(), uPanelGridShopDennaUzavierka)
                            ' Runs the closing as a user does: Nový, Pokračovať (again past a step that only warns), then
                            ' Zatvoriť once it is done or Zrušiť where a step failed; True if it was done.
                            Dim spustiUzavierku =
                                Function() As Boolean
                                    Dim hotova As Boolean = False
                                    priebeh.Clear()
                                    Using KedSaOtvori(Of ShopUzavierkaDennaForm)(
                                        Sub(f)
                                            Try
                                                Dim pokracovat = Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdPokracovat")
                                                Dim zrusit = Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdZrusit")
                                                For i = 1 To 8
                                                    pokracovat.PerformClick()
                                                    Application.DoEvents()
                                                    ' The rows of the step that stopped (what its Detail shows).
                                                    For Each r As Object In CType(Info.OknoList.GridControl.DataSource, IEnumerable)
                                                        priebeh.Add(r.Typ.ToString() & ": " & r.Text)
                                                    Next
                                                    If Not pokracovat.Enabled Then Exit For
                                                Next
                                                hotova = zrusit.Text = "Zatvoriť"
                                                zrusit.PerformClick()
                                            Catch ex As Exception
                                                chyba = ex
                                            Finally
                                                If Not f.IsDisposed Then f.Close()
                                            End Try
                                        End Sub)
                                        panelDU.BarButtonItemNovy.PerformClick()
                                    End Using
                                    Return hotova
                                End Function
                            ' Without the own organisation's seat the data check fails: nothing is printed or stored.
                            Assert.False(spustiUzavierku(), "the closing ran without the own organisation")
                            Assert.Contains("Critical: V parametroch nie je definované sídlo vlastnej organizácie!", priebeh)
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firmaOid)
                            uzatvorena = spustiUzavierku()
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the closing failed; messages: " & String.Join(" | ", s.Hlasky), chyba)
            Assert.True(predane, "the sale was not paid; messages: " & String.Join(" | ", s.Hlasky))
            Assert.True(uzatvorena, "the closing did not finish; steps: " & String.Join(" | ", priebeh) & "; messages: " & String.Join(" | ", s.Hlasky))
            ' No step of the second run found a problem (the rows of the refused run are gone from its list).
            Assert.Empty(priebeh)
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim du = New XPQuery(Of tDennaUzavierka)(uow).Single()
                Assert.Equal(1, du.CisloUzavierky)
                Assert.Equal("E-812345678900001", du.DKP)
                Assert.Equal(1, du.DataPocetBlockov)
                Assert.Equal(1, du.PocetBlockov)
                Assert.Equal(6.15D, du.DataCelkom)
                Assert.Equal(6.15D, du.Celkom)
                Dim paragon = New XPQuery(Of tParagon)(uow).Single()
                Assert.Same(du, paragon.DokladDennejUzavierky)
                ' The day's cash takings are booked in the drawer and joined to the closing.
                Dim trzba = du.ZasuvkaZapisy.Cast(Of tZasuvka)().Single()
                Assert.Equal(tZasuvka.eZasuvkaPohyb.DUTrzba, trzba.DruhPohybu)
                Assert.Equal(6.15D, trzba.Prijem)
                Assert.Equal("Obrat v DU č. 1", trzba.Poznamka)
                ' A receipt of the shop's own sale goes into no trade document (204-00): the closing takes only the
                ' receipts of the trade module's origin into one (ShopUzavierkaDenna.FuncZoznamBlockovDoOASIS).
                Assert.Null(du.DokladUzavierky)
            End Using
        End Using
        ' The emulator's journal: the closing as it printed it (Printer/<year>/DU_<number>.txt).
        Dim text = File.ReadAllText(Path.Combine(emulator, "Printer", Date.Now.Year.ToString(), "DU_0001.txt"))
        Assert.Matches("Uzávierka SHOP č.: 1", text)
        Assert.Matches("Obrat +1 +6,15", text)
        Directory.Delete(emulator, True)
    End Sub
End Class
