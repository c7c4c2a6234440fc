Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.SelneRix.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty
Imports ObneDor.EcoSun.Win.Tests.PamVypocetMzdyTesty

''' <summary>The 003 payroll windows (issue 25): the computed month's payroll posted to accounting (Účtovná dávka).</summary>
Public Class PamUctovnaDavkaTesty

    ''' <summary>
    ''' Ján Novák's month computed from the PAM menu (PamVypocetMzdyTesty: gross 1,500.00, his insurance 216.00, tax
    ''' 243.96, net 1,040.04). The accounts 521000, 331000, 336000, 342000 and the document kind ID are in the chart. The
    ''' posting definitions come as the program offers them: Účtovanie miezd > Definície zaúčtovania, "vzorové údaje" reads
    ''' the sample file Default\SablonaCSV\DefiniciaZauctovaniaPam.xml (in no part: shipped with 003 in its plainest form) with
    ''' gross to 521 debit, net to 331, the employee's insurance to 336, the tax to 342 credit. Účtovná dávka > Nový: the
    ''' month is offered, kind ID and number 7 entered, Generovať: the batch's journal document in PU holds four lines
    ''' with the computed amounts (debit 1,500.00 = credit 1,040.04 + 216.00 + 243.96).
    ''' </summary>
    <Fact>
    Public Sub UctovnaDavka_ZoZauctovanychMiezd_DennikovyDoklad()
        Using s As New EcoSunStart()
            Dim rok, mesiac As Integer
            Dim otvorene As New List(Of String)
            Dim Definicii As Integer = -1
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        mesiac = s.AppData.ROT.Obdobie
                        ZadajZamestnancaSMzdou(s, rok, mesiac)
                        Dim druh As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            PuDennikTesty.Ucet(uow, "521", "Mzdové náklady", "521000", "Mzdy")
                            PuDennikTesty.Ucet(uow, "331", "Zamestnanci", "331000", "Zamestnanci")
                            PuDennikTesty.Ucet(uow, "336", "Zúčtovanie so SP a ZP", "336000", "Poistné")
                            PuDennikTesty.Ucet(uow, "342", "Ostatné priame dane", "342000", "Daň zo závislej činnosti")
                            Dim id As New tDruhUctDokladu(uow) With {.Druh = "ID", .Nazov = "Interný doklad"}
                            uow.CommitChanges()
                            druh = id.Oid
                        End Using
                        Dim menu = ZapniPam(s, okno)
                        menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItemVypocetMiezd").PerformClick()
                        Application.DoEvents()
                        Dim definicie = Otvor(menu, "BarButtonItemDefZauct", "GridDefinicieZauctovania")
                        ' Funkcie > "vzorové údaje" (the panel's own BarButtonItem2; the base grid has one of the same name).
                        Dim pd = Prvok(Of uPanelGridDefinicieZauctovania)(definicie, "UPanelGridDefinicieZauctovania1")
                        pd.BarManagerGrid.Items.Cast(Of DevExpress.XtraBars.BarItem)().Last(Function(i) i.Name = "BarButtonItem2").PerformClick()
                        Definicii = pd.GridView.RowCount
                        definicie.Close()
                        Dim davky = Otvor(menu, "BarButtonItemUctovnaDavka", "GridPamUctovnaDavka")
                        Dim panel = Prvok(Of uPanelGridPamUctovnaDavka)(davky, "UPanelGridPamUctovnaDavka1")
                        Dim hotovo = False
                        Using KedSaOtvori(Of EditPamUctovnaDavka)(
                            Sub(f)
                                otvorene.Add(f.GetType.Name)
                                Zadaj(f, "BLookUpEditDruhDokladu", druh)
                                Zadaj(f, "BCalcEditCisDok", 7L)
                                Prvok(Of ucStyriEditTlacitka)(f, "UcStyriEditTlacitka1").cmdUlozit.PerformClick()
                                hotovo = True
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(hotovo, "ok", Nothing))
                        End Using
                        davky.Close()
                    End Sub)
            End Using
            Assert.Equal(4, Definicii)
            Assert.Equal({"EditPamUctovnaDavka"}, otvorene)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim davka = New XPCollection(Of tPamUctovnaDavka)(uow).Single()
                Assert.Equal(mesiac, davka.Mesiac)
                Assert.Equal(rok, davka.Rok)
                ' The number entered for the batch is its journal document's number (not the kind's next one).
                Assert.Equal(7L, davka.CisloDokladu)
                Assert.Equal(7L, davka.UctDoklad.CisloDokladu)
                Assert.Equal(New Date(rok, mesiac, 1).AddMonths(1).AddDays(-1), davka.Datum)
                Assert.Equal("ID", davka.UctDoklad.DruhDokladu.Druh)
                Dim riadky = New XPCollection(Of tDennik)(uow, CriteriaOperator.Parse("DennikDoklad=?", davka.UctDoklad)).OrderBy(Function(r) r.Polozka).
                    Select(Function(r) String.Format(Globalization.CultureInfo.InvariantCulture, "{0} {1:0.00} {2:0.00} {3}", r.Ucet.Ucet, r.MaDat, r.Dal, r.Poznamka)).ToList()
                riadky.ForEach(AddressOf Console.WriteLine)
                Assert.Equal({"521000 1500.00 0.00 Hrubá mzda", "331000 0.00 1040.04 Čistá mzda", "336000 0.00 216.00 Poistné zamestnanca",
                              "342000 0.00 243.96 Preddavok dane"}, riadky)
            End Using
        End Using
    End Sub
End Class
