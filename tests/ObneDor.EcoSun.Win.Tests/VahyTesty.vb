Option Strict Off

Imports ObneDor.EcoSun.Win.Fenrevel
Imports ScalesStandIn

''' <summary>
''' A weight read from each scale kind at the point of sale (002 EditShopPredaj.VahyInicializacia, key V in the quantity
''' field), each scale a stand-in of stubs/Scales answering as the scale class reads it; simulation stays off.
''' </summary>
Public Class VahyTesty

    ''' <summary>
    ''' A card sold by the kilogram; the computer's scale set as the settings pages set it. For each kind the classic sale
    ''' window is opened (SHOP -> "Predaj cez pokladňu", Nový), the card picked in the search box, the quantity field
    ''' focused and V pressed: the quantity becomes the weight on the scale. Martes NT: its library (MartesNT.dll, the
    ''' stand-in's libMartesNT.so) reads the scale on COM5 (1,25 kg). DIGI DSP800: the scale's SQL Server database at
    ''' 127.0.0.1 holds the packs the scales weighed; the newest pack of machine 3 is read (0,875 kg; machine 4's later
    ''' pack is not its). Zebra MP7001: the scanner scale 1 of the Zebra scanner service (2,04 kg).
    ''' </summary>
    <Fact>
    Public Sub VahaNaPokladni_KazdyDruh_MnozstvoJeHmotnost()
        Dim vysledky As New Dictionary(Of String, Decimal)
        Using s As New EcoSunStart()
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim kartaOid As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim dph = New XPQuery(Of tDphSadzba)(uow).FirstOrDefault(Function(d) d.Percento = 23D)
                            If dph Is Nothing Then dph = New tDphSadzba(uow) With {.Percento = 23D, .TypDph = eDphTyp.Základná, .Uroven = eDphUroven.Prvá, .PlatnostOd = New Date(2000, 1, 1), .PlatnostDo = New Date(2099, 12, 31)}
                            Dim katalog As New tKatalog(uow) With {.Cislo = "SYR", .Nazov = "Syr eidam", .DphSadzba = dph, .MJ = New tMJ(uow) With {.Kod = "kg"}, .CenaBezDph1 = 8D, .CenaDph1 = 9.84D}
                            Dim karta As New tKartaSkladova(uow) With {.Sklad = New tSklad(uow) With {.Cislo = "1", .Nazov = "Predajňa"}, .Katalog = katalog, .Cislo = "SYR", .Nazov = "Syr eidam", .Stav00 = 50D}
                            Dim pocitac As New tPocitac(uow) With {.Nazov = Systemove.VratPocitacNazov(), .PocitacID = Systemove.VratPocitacID()}
                            Dim pokladna As New tFiskalPokladna(uow) With {.DKP = "E-812345678900001", .SN = "DEMO-001", .Popis = "Emulátor", .Typ = FiscalEcoSun.eTypFiscal.Emulator, .Pocitac = pocitac, .Aktivna = True}
                            uow.CommitChanges()
                            kartaOid = karta.Oid
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Shop = True
                        With s.AppData.Nastavenia.PocitacShop
                            .FiscalTyp = FiscalEcoSun.eTypFiscal.Emulator
                            .EmulatorCesta = Path.Combine(s.Adresar, "emulator")
                            .ObrazovkaTyp = FiscalEcoSun.eTypObrazovky.Klasicka
                            .AlternativneZadanie = True
                        End With
                        If Not bMDIMain.Okna.ContainsKey("BarShopPredajPokladna") Then MostikyWinEcosun.Instance.MostikFenrevel.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarShopPredajPokladna"}, Nothing))
                        Dim grid = CrmOknaTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridShopPredaj)().FirstOrDefault())
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridShopPredaj", True).First(), uPanelGridShopPredaj)
                        Dim pc = s.AppData.Nastavenia.Pocitac

                        ' Martes NT on COM5.
                        Using vaha As New SerialScale(Path.Combine(s.Adresar, "COM5"), 1.25D)
                            pc.MartesNTZapnuty = True
                            pc.MartesNTComPort = 5
                            pc.MartesNTSimulacia = False
                            vysledky("MartesNT") = Odvaz(panel, kartaOid, 1.25D)
                            pc.MartesNTZapnuty = False
                        End Using

                        ' DIGI DSP800: its database on this machine, machine 3.
                        Using db As New DigiDatabase("DigiPack", "digi", "vaha")
                            db.AddMachine(3, "192.168.1.30", "DSP800 pult")
                            db.AddPack(3, 101, 0.875D)
                            db.AddPack(4, 102, 2.5D)
                            pc.DigiDSP800Zapnuty = True
                            pc.DigiDSP800Server = "127.0.0.1," & db.Port
                            pc.DigiDSP800Databaza = "DigiPack"
                            pc.DigiDSP800Uzivatel = "digi"
                            pc.DigiDSP800Heslo = "vaha"
                            pc.DigiDSP800MachineNumber = "3"
                            vysledky("DigiDSP800") = Odvaz(panel, kartaOid, 0.875D)
                            pc.DigiDSP800Zapnuty = False
                        End Using

                        ' Zebra MP7001: the scanner scale 1 attached to the scanner service.
                        CoreScanner.AttachedScales.Attach(1, 2.04D)
                        pc.ZebraMP7001Zapnuty = True
                        vysledky("ZebraMP7001") = Odvaz(panel, kartaOid, 2.04D)
                        pc.ZebraMP7001Zapnuty = False
                        CoreScanner.AttachedScales.Detach(1)
                    End Sub)
            End Using
        End Using
        Assert.Equal(1.25D, vysledky("MartesNT"))
        Assert.Equal(0.875D, vysledky("DigiDSP800"))
        Assert.Equal(2.04D, vysledky("ZebraMP7001"))
    End Sub

    ''' <summary>
    ''' A new receipt in the classic sale window: the card picked, V pressed in the quantity field until the quantity is
    ''' what the scale weighs (at most 20 s: the scale classes poll every 250 ms); the quantity read, the line dropped and the window closed.
    ''' </summary>
    Private Shared Function Odvaz(panel As uPanelGridShopPredaj, kartaOid As Guid, hmotnost As Decimal) As Decimal
        Dim mnozstvo As Decimal = -1
        Dim chyba As Exception = Nothing
        Using KedSaOtvori(Of EditShopPredajKlasik)(
            Sub(f)
                Try
                    f.Activate()
                    Application.DoEvents()
                    Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BSearchLookUpEditKartaVyhladat").EditValue = kartaOid
                    Application.DoEvents()
                    Dim spin = Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "bSpinEditPolozkaMnozstvo")
                    Dim koniec = Date.Now.AddSeconds(20)
                    Do
                        spin.Focus()
                        Application.DoEvents()
                        GetType(Form).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {New Message(), Keys.V})
                        Application.DoEvents()
                        mnozstvo = Convert.ToDecimal(spin.EditValue)
                        If mnozstvo = hmotnost Then Exit Do
                        Threading.Thread.Sleep(250)
                    Loop While Date.Now < koniec
                Catch ex As Exception
                    chyba = ex
                Finally
                    ' The line's entry dropped (Zrušiť): a receipt with lines is left only with a manager's password.
                    Prvok(Of DevExpress.XtraEditors.SimpleButton)(f, "bSimpleButtonPolozkaZrusit").PerformClick()
                    Application.DoEvents()
                    f.Close()
                End Try
            End Sub)
            panel.BarButtonItemNovy.PerformClick()
            CrmOknaTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditShopPredajKlasik)().Any(Function(x) x.Visible), "zatvorene", Nothing))
        End Using
        If chyba IsNot Nothing Then Throw New Exception("the sale window failed", chyba)
        Return mnozstvo
    End Function
End Class
