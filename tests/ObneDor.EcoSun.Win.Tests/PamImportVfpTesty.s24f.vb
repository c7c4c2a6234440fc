Option Strict Off

Imports System.Text
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty

''' <summary>The 003 payroll windows (issue 25): the old FoxPro payroll's (WinPAM) attendance and statistics imported from its .dbf files.</summary>
Public Class PamImportVfpTesty

    ''' <summary>
    ''' The company (IČO 31333532) has Ján Novák's employment no. 1 (as in PamVypocetMzdyTesty) and the wage item M120. The
    ''' WinPAM folder holds what its "Príprava na import .NET" leaves (ExportEcosunNet: NetObdobie.xml with the period and
    ''' IČO, OdchylkyFox.dbf, NepritomnostFox.dbf) and its tables subor\kmen.dbf, subor\odchyl.dbf (the month's deviations:
    ''' 8 hours of M120, sick leave (kind 2) from the 3rd to the 7th, and a deleted row) and subor\kmen1.dbf (the statistics
    ''' data). PAM > Import > "Import Odchýlok z WinPAM": the user picks the folder, ticks the current period and presses
    ''' Import; then "Import údajov pre štatistiku z WinPAM". The deviation, the absence and the statistics data are stored.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_ImportOdchylokAStatistikyZWinPam_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim rok, mesiac As Integer
            Dim winPam = Path.Combine(s.Adresar, "winpam")
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        mesiac = s.AppData.ROT.Obdobie
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            Dim obec As New tObce(uow) With {.KodObce = "508438", .NazovObce = "Zvolen"}
                            Dim nadcas As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M120", .Nazov = "Nadčas", .PlatnostOd = New Date(1990, 1, 1)}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        PamVypocetMzdyTesty.ZadajZamestnancaSMzdou(s, rok, mesiac)
                        ' What WinPAM's "Príprava na import .NET" and its own tables leave in the folder.
                        Dim pamw = Path.Combine(winPam, "pamw")
                        Directory.CreateDirectory(Path.Combine(pamw, "ExportEcosunNet"))
                        Directory.CreateDirectory(Path.Combine(pamw, "subor"))
                        File.WriteAllText(Path.Combine(pamw, "ExportEcosunNet", "NetObdobie.xml"),
                            $"<VFPData><netobdobie><mesiac>{mesiac}</mesiac><rok>{rok}</rok><ico>31333532</ico></netobdobie></VFPData>")
                        Dim odchylky = {"osc C5", "druh C4", "udaj_1 N8.2", "udaj_2 N8.2", "dochadz C1", "mesiac N2", "rok N4"}
                        ZapisDbf(Path.Combine(pamw, "ExportEcosunNet", "OdchylkyFox.dbf"), odchylky)
                        ZapisDbf(Path.Combine(pamw, "ExportEcosunNet", "NepritomnostFox.dbf"), odchylky)
                        ZapisDbf(Path.Combine(pamw, "subor", "kmen.dbf"), {"osc C5", "rodcislo C10", "priez C20"}, {" ", "1", "8503120010", "Novák"})
                        ZapisDbf(Path.Combine(pamw, "subor", "odchyl.dbf"), {"osc C5", "druh C4", "udaj_1 N8.2", "udaj_2 N8.2", "dochadz C1"},
                                 {" ", "1", "M120", "8", "0", ""}, {" ", "1", "2", "3", "7", ""}, {"*", "1", "M120", "99", "0", ""})
                        ZapisDbf(Path.Combine(pamw, "subor", "kmen1.dbf"),
                                 {"osc C5", "kod_obce C6", "kod_vzde C2", "kod_zam C4", "skisco08 C9", "pracpoz C40", "odbvzdel1 C4", "odbvzdel2 C9", "odbvzdel3 C9", "kod_prac C6"},
                                 {" ", "1", "508438", "", "", "", "Mzdová účtovníčka", "2005", "", "", "508438"})
                        Dim menu = ZapniPam(s, okno)
                        Using KedSaOtvori(Of ImportWinPAMOdchyl)(
                            Sub(f)
                                Zadaj(f, "BButtonAdresaWinPAM", winPam)
                                Zadaj(f, "BCheckEditAktualneObdobie", True)
                                Prvok(Of Button)(f, "BSimpleButton1").PerformClick()
                            End Sub)
                            menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItem18").PerformClick()
                        End Using
                        menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItemImportStatistic").PerformClick()
                        Application.DoEvents()
                    End Sub)
            End Using
            Console.WriteLine("Hlásenia: " & String.Join(" | ", s.Hlasky))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' The deviation (the deleted row is left out) and the sick leave of the month.
                Dim odchylka = New XPCollection(Of tPamOdchylky)(uow).Single()
                Assert.Equal("M120", odchylka.Odchylka.Kod)
                Assert.Equal(8D, odchylka.Hodnota1)
                Assert.Equal(mesiac, odchylka.iMesiac)
                Assert.True(odchylka.ImportWinPAM)
                Assert.Equal("Novák", odchylka.PracPomer.Zamestnanec.Priezvisko)
                Dim nemoc = New XPCollection(Of tPamNepritomnost)(uow).Single()
                Assert.Equal(enumDruhNepritomnosti.Nemoc, nemoc.DruhNepritomnosti)
                Assert.Equal(New Date(rok, mesiac, 3), nemoc.ObdobieOd)
                Assert.Equal(New Date(rok, mesiac, 7), nemoc.ObdobieDo)
                ' The statistics data of the employment and the employee.
                Dim pomer = New XPCollection(Of tPamPracovnyPomer)(uow).Single()
                Assert.Equal("Mzdová účtovníčka", pomer.StatisNazovPracPozicie)
                Assert.Equal("Zvolen", pomer.StatisObecPracoviska.NazovObce)
                Assert.Equal("2005", pomer.Zamestnanec.StatisRokUkonceniaVzdelania)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Writes a dBase III table: the columns as "name type length[.decimals]" (C text, N number), each row its deletion
    ''' mark (" " or "*") and its values; text in code page 1250, as WinPAM keeps it.
    ''' </summary>
    Private Shared Sub ZapisDbf(cesta As String, stlpce As String(), ParamArray riadky As String()())
        Dim enc = Encoding.GetEncoding(1250)
        Dim polia = stlpce.Select(Function(c) c.Split(" "c, "."c)).Select(Function(p) New With {.Meno = p(0), .Typ = p(1)(0), .Dlzka = CInt(p(1).Substring(1)), .Des = If(p.Length > 2, CInt(p(2)), 0)}).ToList()
        Dim dlzkaVety = 1 + polia.Sum(Function(p) p.Dlzka)
        Using w As New BinaryWriter(File.Create(cesta))
            w.Write(CByte(3)) : w.Write(CByte(Date.Today.Year - 1900)) : w.Write(CByte(Date.Today.Month)) : w.Write(CByte(Date.Today.Day))
            w.Write(riadky.Length) : w.Write(CShort(32 + 32 * polia.Count + 1)) : w.Write(CShort(dlzkaVety)) : w.Write(New Byte(19) {})
            For Each p In polia
                Dim meno = New Byte(10) {}
                Encoding.ASCII.GetBytes(p.Meno).CopyTo(meno, 0)
                w.Write(meno) : w.Write(CByte(AscW(p.Typ))) : w.Write(New Byte(3) {}) : w.Write(CByte(p.Dlzka)) : w.Write(CByte(p.Des)) : w.Write(New Byte(13) {})
            Next
            w.Write(CByte(&HD))
            For Each r In riadky
                w.Write(CByte(AscW(r(0)(0))))
                For i = 0 To polia.Count - 1
                    Dim p = polia(i)
                    Dim text = If(p.Typ = "N"c, Decimal.Parse(If(r(i + 1) = "", "0", r(i + 1)), Globalization.CultureInfo.InvariantCulture).ToString("F" & p.Des, Globalization.CultureInfo.InvariantCulture).PadLeft(p.Dlzka), r(i + 1).PadRight(p.Dlzka))
                    w.Write(enc.GetBytes(text))
                Next
            Next
            w.Write(CByte(&H1A))
        End Using
    End Sub
End Class
