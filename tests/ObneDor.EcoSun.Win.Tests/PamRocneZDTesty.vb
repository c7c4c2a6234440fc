Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty

''' <summary>The 003 payroll windows (issue 25): the annual tax settlement recalculated from the PAM menu.</summary>
Public Class PamRocneZDTesty

    ''' <summary>
    ''' Kováč's settlement for the past year (the application year less one, 2025's form): one income row of 18,000.00
    ''' with insurance of 2,412.00 and advances of 2,000.00 withheld; the year's tax rates (19 % up to 48,441.43, 25 %
    ''' above). The user opens Ročné zúčtovanie dane from the PAM menu, opens the settlement and presses Prepočítať: the
    ''' base 15,588.00 is reduced by the full allowance of 5,753.79, the tax is 19 % of 9,834.21 = 1,868.50 and the
    ''' overpayment 131.50; the settlement is marked done.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_RocneZuctovanie_Prepocitaj()
        Using s As New EcoSunStart()
            Dim otvorene As New List(Of String)
            Dim rok As Integer
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok) - 1
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim kmen As New tPamKmen(uow) With {.Meno = "Peter", .Priezvisko = "Kováč", .RodneCislo = "7001010010"}
                            Dim parametre As New tPamKmenParametre(uow) With {.Rodic = kmen, .Od = New Date(2015, 1, 1), .ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav}
                            Dim rzd As New tPamRocneZD(uow) With {.Rok = rok, .Zamestnanec = kmen}
                            Dim prijem As New tPamRocneZDPrijmy(uow) With {.RocneZD = rzd, .Rok = rok, .Prijem = 18000D, .Socialne = 1692D, .Zdravotne = 720D, .PreddavokDan = 2000D}
                            Dim sadzba19 As New tPamDanSadzba(uow) With {.Rok = rok, .TypDane = EnumTypDane.Ročná, .ZakladDaneOd = 0D, .ZakladDaneDo = 48441.43D, .PercentoDane = 19D}
                            Dim sadzba25 As New tPamDanSadzba(uow) With {.Rok = rok, .TypDane = EnumTypDane.Ročná, .ZakladDaneOd = 48441.44D, .ZakladDaneDo = 9999999D, .PercentoDane = 25D}
                            uow.CommitChanges()
                        End Using
                        Dim menu = ZapniPam(s, okno)
                        Dim grid = Otvor(menu, "BarPamRocneZD", "GridRocneZD")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelRocneZD", True).First(), uPanelGrid)
                        panel.GridView.FocusedRowHandle = 0
                        Uloz(Of _frmEditDetail)(otvorene, Sub() panel.BarButtonItemOprava.PerformClick(),
                            Sub(f)
                                ' The recalculation button is on the form's second tab, which the user opens first.
                                CrmOknaTesty.Vsetky(f).OfType(Of TabControl)().First(Function(t) t.TabPages.Count = 2).SelectedIndex = 1
                                Application.DoEvents()
                                DirectCast(f.Controls.Find("BSimpleButtonPrepocitaj", True).First(), Button).PerformClick()
                                Assert.NotNull(Cakaj(Function() If(DirectCast(f.EditObject, tPamRocneZD).VykonatRZD, "prepocitane", Nothing)))
                            End Sub)
                    End Sub)
            End Using
            Assert.Equal({"EditRZD2025"}, otvorene)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim rzd = New XPCollection(Of tPamRocneZD)(uow).Single()
                Assert.Equal(15588D, rzd.ZakladDane)
                Assert.Equal(5753.79D, rzd.ZnizenieNaDanovnika)
                Assert.Equal(9834.21D, rzd.ZdanitelnaMzda)
                Assert.Equal(1868.5D, rzd.Dan)
                Assert.Equal(131.5D, rzd.PreplatokDane)
                Assert.Equal(0D, rzd.NedoplatokDane)
                Assert.True(rzd.VykonatRZD)
            End Using
        End Using
    End Sub
End Class
