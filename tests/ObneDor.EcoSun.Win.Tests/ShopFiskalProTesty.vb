Option Strict Off

Imports FiskalPRO.StandIn
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel

''' <summary>The point of sale (002 EditShopPredaj) on a FiskalPRO register (001 through 041 FiscalEcoSun).</summary>
Public Class ShopFiskalProTesty

    ''' <summary>
    ''' This computer's register is a FiskalPRO TX (its DKP and serial number those of the register stand-in, which
    ''' listens on 127.0.0.1 at a free port set as the computer's FiskalPRO LAN address and port); the own organisation
    ''' gives the register its IČO/DIČ. SHOP -> "Predaj cez pokladňu" -> Nový: the card "Minerálka 1,5 l" picked, added,
    ''' the receipt closed and paid in cash (6,15). The register received one receipt with the item, its amount and the
    ''' cash payment; the receipt is stored closed with the register's UID and the number the register gave it (CisloDokladu).
    ''' </summary>
    <Fact>
    Public Sub PredajZaHotovost_NaFiskalPro_UlozenyAVytlaceny()
        Dim kartaOid As Guid
        Dim predane As Boolean = False
        Dim chyba As Exception = Nothing
        Dim pravidla As New List(Of String)
        ' The server is declared first, so it is disposed after the application; it must stay
        ' alive until its journal is read below.
        Using server As New FiskalProServer(), s As New EcoSunStart()
            ' The start window is cancelled as soon as it opens, so the run goes straight to the
            ' main window.
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' The organisation becomes the own organisation below, which gives the
                            ' register its IČO/DIČ.
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Potraviny Hron s.r.o.", .ICO = "36000012", .DIC = "2020000012", .ICDPH = "SK2020000012"}
                            Dim sklad As New tSklad(uow) With {.Cislo = "1", .Nazov = "Predajňa"}
                            Dim dph = New XPQuery(Of tDphSadzba)(uow).FirstOrDefault(Function(d) d.Percento = 23D)
                            If dph Is Nothing Then dph = New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            ' 5,00 without VAT at 23 % gives 5 × 1,23 = 6,15, the amount expected
                            ' on the register and in the receipt.
                            Dim katalog As New tKatalog(uow) With {.Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "ks"}, .CenaBezDph1 = 5D, .CenaDph1 = 6.15D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = sklad, .Katalog = katalog, .Cislo = "MIN-15", .Nazov = "Minerálka 1,5 l", .Stav00 = 10D}
                            Dim pocitac As New tPocitac(uow) With {.Nazov = Systemove.VratPocitacNazov(), .PocitacID = Systemove.VratPocitacID()}
                            Dim pokladna As New tFiskalPokladna(uow) With {.DKP = server.Register.Dkp, .SN = server.Register.SerialNumber, .Popis = "FiskalPRO", .Typ = FiscalEcoSun.eTypFiscal.FiskalProTX, .Pocitac = pocitac, .Aktivna = True}
                            ' The commit must come first: the settings' own session can load the
                            ' organisation by its key only once it is stored.
                            uow.CommitChanges()
                            kartaOid = karta.Oid
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Shop = True
                        With s.AppData.Nastavenia.PocitacShop
                            .FiscalTyp = FiscalEcoSun.eTypFiscal.FiskalProTX
                            .FiskalProCesta = Path.GetTempPath()
                            .FiskalProLanServer = "127.0.0.1"
                            .FiskalProLanPort = server.Port
                            .ObrazovkaTyp = FiscalEcoSun.eTypObrazovky.Klasicka
                            .AlternativneZadanie = True
                        End With
                        ' The menu windows are registered only when the key is missing, so they
                        ' are never added twice.
                        If Not bMDIMain.Okna.ContainsKey("BarShopPredajPokladna") Then
                            MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        End If
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarShopPredajPokladna"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridShopPredaj)().FirstOrDefault())
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridShopPredaj", True).First(), uPanelGridShopPredaj)
                        ' Rule messages raised during the sale collect in pravidla, and the test
                        ' requires none.
                        Using ZachytPravidla(pravidla)
                            ' This callback is set up before the sale window opens, because paying
                            ' follows from closing the receipt there.
                            Using KedSaOtvori(Of ShopPredajKVydaniu5c)(
                                Sub(f)
                                    ' The flag is set on entry, so the wait below can end once
                                    ' this window has appeared, even if a click later fails.
                                    predane = True
                                    Dim hotovost = Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "cmdHotovost")
                                    ' Clicking waits until the cash button can take focus; before
                                    ' that, PerformClick would do nothing.
                                    CrmOknaTesty.Cakaj(Function() If(hotovost.CanSelect, hotovost, Nothing))
                                    hotovost.PerformClick()
                                    Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonUhradit").PerformClick()
                                End Sub)
                                Using KedSaOtvori(Of EditShopPredajKlasik)(
                                    Sub(f)
                                        Try
                                            ' Setting the lookup's value to the card's Oid picks
                                            ' the card as a user lookup would.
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
                                            ' Closing in Finally lets the wait below end even
                                            ' after a failure.
                                            If Not f.IsDisposed Then f.Close()
                                        End Try
                                    End Sub)
                                    panel.BarButtonItemNovy.PerformClick()
                                    ' The wait needs both conditions: the sale window gone and the
                                    ' payment window seen.
                                    CrmOknaTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditShopPredajKlasik)().Any(Function(x) x.Visible) AndAlso predane, "zatvorene", Nothing))
                                End Using
                            End Using
                        End Using
                    End Sub)
            End Using
            If chyba IsNot Nothing Then Throw New Exception("the sale failed; messages: " & String.Join(" | ", s.Hlasky), chyba)
            Assert.True(predane, "the payment window did not open; messages: " & String.Join(" | ", s.Hlasky) & "; rules: " & String.Join(" | ", pravidla))
            Assert.Empty(pravidla)
            ' What the register received and printed: one receipt, its item, total and cash payment.
            Dim doklad = server.Register.Journal.Single(Function(d) d.Type = 0)
            ' The register got exactly one item, named as the card, at 6,15.
            Assert.Equal("Minerálka 1,5 l", doklad.Items.Single().Text)
            Assert.Equal(6.15D, doklad.Items.Single().Amount)
            Assert.Equal(6.15D, doklad.Total.Value)
            ' One payment at index 1 covers the whole 6,15.
            Assert.Equal({Tuple.Create(1, 6.15D)}, doklad.Payments.Select(Function(p) Tuple.Create(p.Index, p.Amount)))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim paragon = New XPQuery(Of tParagon)(uow).Single()
                Assert.Equal("U"c, paragon.Stav)
                Assert.Equal(kartaOid, paragon.Polozky.Cast(Of tParagonPol)().Single().SkladKarta.Oid)
                ' The UID is checked for content first, so the equality below cannot pass on two
                ' empty values.
                Assert.NotEmpty(doklad.Uid)
                Assert.Equal(doklad.Uid, paragon.Uid)
                ' The receipt number stored is the one the register returned for it.
                Assert.Equal(doklad.EKasaNumber, paragon.CisloDokladu)
            End Using
        End Using
    End Sub
End Class
