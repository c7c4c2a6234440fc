Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty

''' <summary>The 003 payroll windows (issue 25): a month's wages computed from the PAM menu (Výpočet miezd).</summary>
Public Class PamVypocetMzdyTesty

    ''' <summary>
    ''' The insurers with the year's rates and the tax bands are filled as the payroll set-up fills them in code; the test
    ''' enters the few code-list rows the set-up reads from its data files (not here): the monthly wage item M002, the
    ''' month's payroll settings (the year's minimum wage), the garnishment constants (which hold the payroll lock). Ján
    ''' Novák, in good health, insured with the social insurer and VšZP, has a monthly paid full-time employment from the
    ''' first day of the year with the monthly wage M002 of 1,500.00 and no tax allowance claimed. The user clicks
    ''' Výpočet miezd in the PAM menu: the month's payslip is in the database with the gross wage of 1,500.00, the
    ''' employee's contributions at the year's rates (216.00), the tax advance of 19 % of 1,284.00 and the net wage =
    ''' gross - contributions - tax.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_VypocetMiezd_VypocitaVyplatnuPasku()
        Using s As New EcoSunStart()
            Dim rok, mesiac As Integer
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        mesiac = s.AppData.ROT.Obdobie
                        ZadajZamestnancaSMzdou(s, rok, mesiac)
                        Dim menu = ZapniPam(s, okno)
                        menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItemVypocetMiezd").PerformClick()
                        Application.DoEvents()
                    End Sub)
            End Using
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim vypocet = New XPCollection(Of tPamMzdyVypocet)(uow, CriteriaOperator.Parse("Rok=? And Mesiac=?", rok, mesiac)).Single()
                Console.WriteLine("Hrubá {0}, ZP {1}, NP {2}, SP {3}, IP {4}, PvN {5}, daň {6}, čistá {7}", vypocet.HrubaMzda, vypocet.ZdravotnePoistenieZamestnanec,
                                  vypocet.NpOdvodZamestnanec, vypocet.SpOdvodZamestnanec, vypocet.IpOdvodZamestnanec, vypocet.PvnOdvodZamestnanec, vypocet.Dan, vypocet.CistyPrijem)
                Assert.Equal("Novák", vypocet.PracPomer.Zamestnanec.Priezvisko)
                ' The month's wage item of the employment, under its main item.
                Dim polozka = New XPCollection(Of tPamMzdyVypocetPolozky)(uow).Single()
                Assert.Equal("M002", polozka.MzdovaPolozka.Kod)
                Assert.Equal(1500D, polozka.Ciastka)
                Assert.Equal(1500D, vypocet.HrubaMzda)
                ' The employee's contributions at the year's rates (health 5 %; sickness 1.4 %, old-age 4 %, disability 3 %,
                ' unemployment 1 %).
                Assert.Equal(75D, vypocet.ZdravotnePoistenieZamestnanec)
                Assert.Equal(21D, vypocet.NpOdvodZamestnanec)
                Assert.Equal(60D, vypocet.SpOdvodZamestnanec)
                Assert.Equal(45D, vypocet.IpOdvodZamestnanec)
                Assert.Equal(15D, vypocet.PvnOdvodZamestnanec)
                ' The tax advance: 19 % of the base 1,500.00 - 216.00 (no allowance claimed).
                Assert.Equal(243.96D, vypocet.Dan)
                ' Net = gross - contributions - tax.
                Assert.Equal(1500D - 216D - 243.96D, vypocet.CistyPrijem)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The payroll set-up and Ján Novák's employment with the monthly wage M002 of 1,500.00 (see the test above): the
    ''' insurers with their rates and the tax bands, the wage item, the month's payroll settings, the garnishment constants.
    ''' </summary>
    Friend Shared Sub ZadajZamestnancaSMzdou(s As EcoSunStart, rok As Integer, mesiac As Integer)
        ' The insurers with their rates and the tax bands, as the payroll data set-up fills them in code
        ' (DatoveFunkciePAM.ImportCiselnikovStatistikaPam, whose other lists come from data files not here).
        Using uow As New UnitOfWorkEcoSun(s.AppData)
            If uow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2=?", "SK")) Is Nothing Then
                Dim sk As New tStat(uow) With {.Skratka2 = "SK", .Stat = "Slovensko"}
                uow.CommitChanges()
            End If
            Using df As New DatoveFunkciePAM(uow)
                df.ImportCiselnikovStatistikaPam(s.AppData, New KonverzieEcosun(s.AppData, EcoSpustit.Vsetko))
            End Using
        End Using
        Using uow As New UnitOfWorkEcoSun(s.AppData)
            ' The monthly wage item (its main item counts to the gross wage and to every insurance base and
            ' the tax base) and the employment kind the code lists of the payroll set-up hold.
            Dim hlavna As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M002", .Nazov = "Základná mzda", .HlavnaMzdovaPolozka = True,
                .PlatnostOd = New Date(1990, 1, 1), .HrubaMzda = True, .MinimalnaMzda = True, .ZakladDane = True, .Zdravotne = True, .Nemocenske = True,
                .Starobne = True, .Invalidne = True, .VNezamestnanosti = True, .Urazove = True, .Garancne = True, .RezervnyFond = True,
                .TlacNaPasku = True, .ZnamienkoPaska = "+"}
            Dim vstupna As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M002", .Nazov = "Mesačná mzda", .RodicMzdovejPolozky = hlavna,
                .PlatnostOd = New Date(1990, 1, 1), .Viditelnost = enumViditelnostMzdovychPoloziek.Vstupné_kmeňové,
                .SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka}
            ' The payroll settings of the month (the year's minimum wage) and the garnishment constants, which
            ' hold the payroll lock of the month.
            Dim nastavenia As New tNastaveniaPamGlobal(uow) With {.Rok = rok, .Mesiac = mesiac, .MinimalnaMzda = 915D, .MinHodinovaTarifa = 5.259D}
            Dim konstanty As New tPamZrazkyKonstanty(uow) With {.PlatnostOd = New Date(rok, 1, 1)}
            Dim rlfo As New tcisDruhRLFO(uow) With {.TypZamestnancaSP = "ZEC", .TypZamestnancaSPcislo = 1, .Popis = "Zamestnanec s pravidelným príjmom"}
            uow.CommitChanges()
        End Using
        s.AppData.SpolocneAppData.Moduly.Pam = True
        Using uow As New UnitOfWorkEcoSun(s.AppData)
            Dim sp = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse("Nazov=?", "Sociálna poisťovňa"))
            Dim zp = uow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", "25"))
            Dim kmen As New tPamKmen(uow) With {.Meno = "Ján", .Priezvisko = "Novák", .RodneCislo = "8503120010", .DatumNarodenia = New Date(1985, 3, 12), .SocPoistovna = sp}
            kmen.PamKmenParametre.ZdravotnaPoist = zp
            kmen.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav
            Dim pomer As New tPamPracovnyPomer(uow) With {.Zamestnanec = kmen, .Zaciatok = New Date(rok, 1, 1), .Cislo = 1}
            pomer.DruhZamestnania = New tcisDruhZamestnania(uow) With {.DruhZamestnania = "000", .Popis = "Zamestnanec"}
            pomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
            pomer.Parametre.UvazokHodin = 40D
            pomer.Parametre.DruhRLFO = New XPCollection(Of tcisDruhRLFO)(uow).FirstOrDefault()
            ' The wage's validity ends with the year: an open end (an empty date) is stored as a date, not as
            ' NULL, by the data layer stand-in, and the computation reads open items by IsNull(PlatnostDo).
            Dim mzda As New tPamMzdove(uow) With {.PamPracovnyPomer = pomer, .Ciastka = 1500D, .PlatnostOd = New Date(rok, 1, 1), .PlatnostDo = New Date(rok, 12, 31),
                .MzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=? And Not IsNull(RodicMzdovejPolozky)", "M002"))}
            uow.CommitChanges()
        End Using
    End Sub
End Class
