Option Strict Off

Imports System.Text
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty

''' <summary>The 003 payroll windows (issue 25): the old FoxPro payroll's (WinPAM) data imported from its .dbf files.</summary>
Public Class PamImportVfpTesty

    ''' <summary>
    ''' The company (IČO 31333532) has the code lists the payroll set-up fills (the insurers, the kinds of employment and
    ''' of registration, the wage items M002 and M120, the town Zvolen). The WinPAM folder holds what its "Príprava na
    ''' import .NET" leaves (ExportEcosunNet: NetObdobie.xml with the period and IČO, OdchylkyFox.dbf, NepritomnostFox.dbf)
    ''' and its tables: subor\kmen.dbf (Ján Novák, employment no. 1 from the year's first day, monthly paid, 40 hours, the
    ''' monthly wage M002 1,500.00), subor\kmen1.dbf (his statistics data), subor\odchyl.dbf (the month's deviations: 8 hours
    ''' of M120, sick leave (kind 2) from the 3rd to the 7th, a deleted row), the code lists cisel\cis_poi, cstat, cnarod.
    ''' PAM menu, Import: "Import z WinPam" (the folder, Import of the current period, Koniec), "Import Odchýlok z WinPAM"
    ''' (current period, Import), "Import údajov pre štatistiku z WinPAM". The employee, the employment with its wage, the
    ''' deviation, the absence and the statistics data are stored.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_ImportZWinPam_UlozisaDoDatabazy()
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
                            Dim sk As New tStat(uow) With {.Skratka2 = "SK", .Stat = "Slovensko"}
                            Dim obec As New tObce(uow) With {.KodObce = "508438", .NazovObce = "Zvolen"}
                            Dim mzda As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M002", .Nazov = "Mesačná mzda", .PlatnostOd = New Date(1990, 1, 1)}
                            Dim nadcas As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M120", .Nazov = "Nadčas", .PlatnostOd = New Date(1990, 1, 1)}
                            Dim rlfo As New tcisDruhRLFO(uow) With {.TypZamestnancaSP = "ZEC", .TypZamestnancaSPcislo = 1, .Popis = "Zamestnanec s pravidelným príjmom"}
                            Dim druh As New tcisDruhZamestnania(uow) With {.DruhZamestnania = "000", .Popis = "Zamestnanec"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            Using df As New DatoveFunkciePAM(uow)
                                df.ImportCiselnikovStatistikaPam(s.AppData, New KonverzieEcosun(s.AppData, EcoSpustit.Vsetko))
                            End Using
                        End Using
                        ZapisWinPam(winPam, rok, mesiac)
                        Dim menu = ZapniPam(s, okno)
                        Using KedSaOtvori(Of ImportWinPAM)(
                            Sub(f)
                                Zadaj(f, "BButtonAdresaWinPAM", winPam)
                                Prvok(Of Button)(f, "BSimpleButtonImportAktualneObdobie").PerformClick()
                                Prvok(Of Button)(f, "BSimpleButtonKoniec").PerformClick()
                            End Sub)
                            menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItem8").PerformClick()
                        End Using
                        Using KedSaOtvori(Of ImportWinPAMOdchyl)(
                            Sub(f)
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
            ' The import's closing messages: the whole import, then the statistics.
            Assert.Contains(s.Hlasky, Function(h) h.StartsWith("Import ukončený!"))
            Assert.Contains(s.Hlasky, Function(h) h.StartsWith("Koniec importu."))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' The employee and the employment with its monthly wage.
                Dim kmen = New XPCollection(Of tPamKmen)(uow).Single()
                Assert.Equal("Ján", kmen.Meno)
                Assert.Equal("Novák", kmen.Priezvisko)
                Assert.Equal("8503120010", kmen.RodneCislo)
                Assert.Equal(New Date(1985, 3, 12), kmen.DatumNarodenia)
                Dim pomer = New XPCollection(Of tPamPracovnyPomer)(uow).Single()
                Assert.Same(kmen, pomer.Zamestnanec)
                Assert.Equal(1, CInt(pomer.Cislo))
                Assert.Equal(New Date(rok, 1, 1), pomer.Zaciatok)
                Assert.Equal(enumDruhPracovnehoPomeru.Mesačne_odmeňovaný, pomer.Parametre.DruhPracovnehoPomeru)
                Assert.Equal(40D, pomer.Parametre.UvazokHodin)
                Assert.Equal("ZEC", pomer.Parametre.DruhRLFO.TypZamestnancaSP)
                Dim mzda = New XPCollection(Of tPamMzdove)(uow).Single()
                Assert.Equal("M002", mzda.MzdovaPolozka.Kod)
                Assert.Equal(1500D, mzda.Ciastka)
                Assert.Same(pomer, mzda.PamPracovnyPomer)
                ' The deviation (the deleted row is left out) and the sick leave of the month.
                Dim odchylka = New XPCollection(Of tPamOdchylky)(uow).Single()
                Assert.Equal("M120", odchylka.Odchylka.Kod)
                Assert.Equal(8D, odchylka.Hodnota1)
                Assert.Equal(mesiac, odchylka.iMesiac)
                Assert.True(odchylka.ImportWinPAM)
                Assert.Same(pomer, odchylka.PracPomer)
                Dim nemoc = New XPCollection(Of tPamNepritomnost)(uow).Single()
                Assert.Equal(enumDruhNepritomnosti.Nemoc, nemoc.DruhNepritomnosti)
                Assert.Equal(New Date(rok, mesiac, 3), nemoc.ObdobieOd)
                Assert.Equal(New Date(rok, mesiac, 7), nemoc.ObdobieDo)
                ' The statistics data of the employment and the employee.
                Assert.Equal("Mzdová účtovníčka", pomer.StatisNazovPracPozicie)
                Assert.Equal("Zvolen", pomer.StatisObecPracoviska.NazovObce)
                Assert.Equal("2005", kmen.StatisRokUkonceniaVzdelania)
            End Using
        End Using
    End Sub

    ''' <summary>The WinPAM folder as the test above describes it.</summary>
    Private Shared Sub ZapisWinPam(winPam As String, rok As Integer, mesiac As Integer)
        Dim pamw = Path.Combine(winPam, "pamw")
        For Each d In {"ExportEcosunNet", "subor", "cisel", Path.Combine("dokument", "Personal")}
            Directory.CreateDirectory(Path.Combine(pamw, d))
        Next
        File.WriteAllText(Path.Combine(pamw, "ExportEcosunNet", "NetObdobie.xml"),
            $"<VFPData><netobdobie><mesiac>{mesiac}</mesiac><rok>{rok}</rok><ico>31333532</ico></netobdobie></VFPData>")
        Dim odchylky = {"osc C5", "druh C4", "udaj_1 N8.2", "udaj_2 N8.2", "dochadz C1", "mesiac N2", "rok N4", "od D8", "do D8", "kodnep C4"}
        ZapisDbf(Path.Combine(pamw, "ExportEcosunNet", "OdchylkyFox.dbf"), odchylky)
        ZapisDbf(Path.Combine(pamw, "ExportEcosunNet", "NepritomnostFox.dbf"), odchylky)
        ZapisDbf(Path.Combine(pamw, "cisel", "cis_poi.dbf"), Stlpce("C10", "poist pnazov pulica pmesto ppsc poiico pico pucet pnumkod var_sym kon_sym spe_sym kodpoi ces_pril ces_vyk poimeno poipriez poititul poititulza poitelefon poimail").Append("druh_poi N1").ToArray())
        ZapisDbf(Path.Combine(pamw, "cisel", "cstat.dbf"), {"kod C3", "nazov C30"})
        ZapisDbf(Path.Combine(pamw, "cisel", "cnarod.dbf"), {"kod C3", "nazov C30"})
        ' The employee's row: the columns the import reads, empty or 0 but for these.
        Dim hodnoty As New Dictionary(Of String, String) From {
            {"osc C5", "1"}, {"meno C30", "Ján"}, {"priez C30", "Novák"}, {"rodcislo C11", "850312/0010"}, {"datnar D8", "19850312"},
            {"nastup D8", rok & "0101"}, {"m001 C3", "MES"}, {"m002 N10.2", "1500"}, {"m009 N10.2", "40"}, {"m010 N10.2", "40"}, {"stav C3", "001"},
            {"sptypdoh C3", "ZEC"}, {"druhzames C3", "000"}, {"stat C3", "SR"}, {"ulica C30", "Hlavná 1"}, {"mesto C30", "Zvolen"}, {"psc C6", "96001"},
            {"m029 C4", "0"}, {"m038 C4", "0"}, {"miesto N3", "0"}}
        For Each c In Stlpce("C30", "dohmeshod akyzakon rc_zdrav titul zatitul stred rodpriez telefon zamemail mailheslo preukaz mnarod cop evidstav obuv odev kodik_p kodik_p2 ddszmluva ddszmluva2 sp_vypp sp_vypp2 sp_vypz sp_vypz2 kateg34 koddss1 ciszmdss funkcia kod_stat m021 narod supisne orientac").
                Concat(Stlpce("N10.2", "uplopprezp niesf roky_pred dni_pred nepravid kontocas spvynimka zdravot m003 m004 m1_002 m1_010 m1_013 m005 m045 m006 m0061 m011 m012 m056 m1_090 m062 m063 m064 m007 m008 m1_009 m1_091 m1_011 m1_012 m1_501 m023 m024 pom_p pom_p2 pom_z pom_z2 vyskadss1 m027")).
                Concat(Stlpce("D8", "m1_sollatra vypoved dat_du"))
            hodnoty(c) = ""
        Next
        For Each c In Stlpce("N10.2", "m057 m058 m059 m1_082 m060 m1_088 m1_084 m1_086 fondy_ruc")
            hodnoty(c) = "1"
        Next
        ZapisDbf(Path.Combine(pamw, "subor", "kmen.dbf"), hodnoty.Keys.ToArray(), {" "}.Concat(hodnoty.Values).ToArray())
        ZapisDbf(Path.Combine(pamw, "subor", "odchyl.dbf"), {"osc C5", "druh C4", "udaj_1 N8.2", "udaj_2 N8.2", "dochadz C1"},
                 {" ", "1", "M120", "8", "0", ""}, {" ", "1", "2", "3", "7", ""}, {"*", "1", "M120", "99", "0", ""})
        ZapisDbf(Path.Combine(pamw, "subor", "kmen1.dbf"),
                 {"osc C5", "kod_obce C6", "kod_vzde C2", "kod_zam C4", "skisco08 C9", "pracpoz C40", "odbvzdel1 C4", "odbvzdel2 C9", "odbvzdel3 C9", "kod_prac C6"},
                 {" ", "1", "508438", "", "", "", "Mzdová účtovníčka", "2005", "", "", "508438"})
    End Sub

    Private Shared Function Stlpce(typ As String, mena As String) As IEnumerable(Of String)
        Return mena.Split(" "c).Select(Function(m) m & " " & typ)
    End Function

    ''' <summary>
    ''' Writes a dBase III table: the columns as "name type length[.decimals]" (C text, N number, D date yyyyMMdd), each
    ''' row its deletion mark (" " or "*") and its values; text in code page 1250, as WinPAM keeps it.
    ''' </summary>
    Friend Shared Sub ZapisDbf(cesta As String, stlpce As String(), ParamArray riadky As String()())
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
