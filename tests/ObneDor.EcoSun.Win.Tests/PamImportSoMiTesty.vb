' Builds a SoMi payroll folder of FoxPro tables for the current period, runs the PAM menu's SoMi
' import through its window and checks what the database then holds. Everything is created inside
' the Spusti callback in a fixed order: the code lists are committed, the company is set as own
' organization, the tables are written, and only then is the import window driven. The table rows
' are given as name=value pairs against each table's column list. ZapisDbf comes from
' PamImportVfpTesty, and the checks run after the application has closed, in a fresh unit of work.
Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty
Imports ObneDor.EcoSun.Win.Tests.PamImportVfpTesty
Imports ObneDor.EcoSun.Win.Tests.PamImportBWSoftTesty

''' <summary>The 003 payroll windows (issue 25): the employees of the SoMi payroll imported from its FoxPro (.dbf) files.</summary>
Public Class PamImportSoMiTesty

    ''' <summary>
    ''' The company (own organization) has the wage item M002 and the health insurer with code 25. The SoMi folder
    ''' FIRMY/A/data holds ludia.DBF (Ján Novák; Eva Malá), pamkmn.dbf (this month's records: Ján no. 1 from the year's first
    ''' day, 40 hours; Eva no. 2, who left two years ago) and rks.dbf (this month: Ján's tariff 1,500.00, type 1); the
    ''' folder work beside FIRMY holds kmen.dbf (Ján's older record of hourly pay, kodsod 1, and his latest, monthly).
    ''' PAM menu, "Import SOMI" (the folder FIRMY/A, Import of the current period, Koniec). Only Ján is stored, with his
    ''' employment no. 1, monthly paid (his latest kmen record) and its M002 wage.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_ImportSoMi_UlozisaZamestnanci()
        Using s As New EcoSunStart()
            Dim rok As Integer
            ' The handler is registered before Spusti, so the start window that opens during
            ' start-up is cancelled instead of waiting for the user.
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The year and month come from the running period, so the MESKUM/ROKKUM
                        ' and MESZAZ/ROKZAZ values below match what "Import of the current period"
                        ' selects.
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        Dim mesiac = s.AppData.ROT.Obdobie.ToString
                        ' The form is later given FIRMY/A, while the tables go to its data
                        ' subfolder and kmen.dbf goes to work, two levels up beside FIRMY.
                        Dim firma = Path.Combine(s.Adresar, "somi", "FIRMY", "A"), data = Path.Combine(firma, "data"), work = Path.Combine(s.Adresar, "somi", "work")
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            Dim mzda As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M002", .Nazov = "Mesačná mzda", .PlatnostOd = New Date(1990, 1, 1)}
                            ' M003 is present as well, so the assertion on M002 shows that a wage
                            ' item was chosen, not merely the only one available.
                            Dim hod As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M003", .Nazov = "Hodinová mzda", .PlatnostOd = New Date(1990, 1, 1)}
                            Dim zp As New tZdravPoistovna(uow) With {.Nazov = "Všeobecná zdravotná poisťovňa", .ZpKodPoistovne = "25"}
                            uow.CommitChanges()
                            ' The company is looked up again in the global settings' session
                            ' because the unit of work that created it is disposed at End Using.
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(org.Oid)
                        End Using
                        Directory.CreateDirectory(data) : Directory.CreateDirectory(work)
                        Dim ludia = ("KRMENO,PRIEZV,ATITUL,ZTITUL,RODPRI,DTNARO D8,RODNEC,MSTNAR,STNARO,ROSTAV,TPULIC,TP_CIS,TPSUPC,TP_PSC,TPMEST,TPSTAT," &
                                     "STATPR,CHPRAP,KODPOI,MOBIL,DDOCH2,DRUHPV,INVTYP,NARODN,POHLAV").Split(","c)
                        Dim pamkmn = ("RODNEC,STVYKP,OSCISL N5,UTVARP,DTVZPV D8,ZAKTYP,DTODCH D8,SKDOBA D8,KATEG1,TPCSTA N5.1,TPCIND N5.1,VYKFUN,ZOSDOV," &
                                      "DONDOV,DODDOV,DKRDOV,DCRDOV N5.1,DCRDST N5.1,NP_DVZ,KODOKR,SPICPV,MVPKOD,OOP_OD,OOP_DO,MESKUM N2,ROKKUM N4,CUSEKU,SKISCO1,SKISCO2").Split(","c)
                        Dim rks = "OSCISL N5,TARIFM N10.2,HODPZP N8.4,CASMZD,BRUTTO,NCZAKL N10.2,TYPZECC,TYPZECN,OSOHOD N10.2,MESZAZ N2,ROKZAZ N4".Split(","c)
                        Dim kmen = ("RODNEC,DTVZPV D8,DDUCH2,DDUCH3,DOPLKC,KATP99,KODOKR,KODSOD,KOSTAV,MIESTO,STNARP,STUPPT,STUVZD,TYPZML,UKPVDO,UKPVSP," &
                                    "UTVARP,VYNETI,VYNNEZ,ZDRRIZ,ZNPZNP,ZNPZPP").Split(","c)
                        ZapisDbf(Path.Combine(data, "ludia.DBF"), Stlpce(ludia),
                                 Riadok(ludia, "KRMENO=Ján", "PRIEZV=Novák", "DTNARO=19850312", "RODNEC=8503120010", "KODPOI=2501", "TPMEST=Zvolen"),
                                 Riadok(ludia, "KRMENO=Eva", "PRIEZV=Malá", "DTNARO=19900101", "RODNEC=9051010011", "KODPOI=2501"))
                        ' Eva's employment ends before this year; if her rows were imported, the
                        ' Single calls below would throw.
                        ZapisDbf(Path.Combine(data, "pamkmn.dbf"), Stlpce(pamkmn),
                                 Riadok(pamkmn, "RODNEC=8503120010", "OSCISL=1", $"DTVZPV={rok}0101", "TPCSTA=40", "TPCIND=40", $"MESKUM={mesiac}", $"ROKKUM={rok}"),
                                 Riadok(pamkmn, "RODNEC=9051010011", "OSCISL=2", $"DTVZPV={rok - 3}0101", $"DTODCH={rok - 2}0630", "TPCSTA=40", "TPCIND=40", $"MESKUM={mesiac}", $"ROKKUM={rok}"))
                        ' Eva's tariff of 900 has the same month and year as Ján's, so the amount
                        ' of 1500 checked below also shows that her row was left out.
                        ZapisDbf(Path.Combine(data, "rks.dbf"), Stlpce(rks),
                                 Riadok(rks, "OSCISL=1", "TARIFM=1500", "TYPZECN=1", $"MESZAZ={mesiac}", $"ROKZAZ={rok}"),
                                 Riadok(rks, "OSCISL=2", "TARIFM=900", "TYPZECN=1", $"MESZAZ={mesiac}", $"ROKZAZ={rok}"))
                        ' Both kmen rows share Ján's birth number; the one with the later DTVZPV
                        ' (this year, KODSOD=2) leads to the monthly-paid kind asserted below,
                        ' while the older one has KODSOD=1.
                        ZapisDbf(Path.Combine(work, "kmen.dbf"), Stlpce(kmen),
                                 Riadok(kmen, "RODNEC=8503120010", $"DTVZPV={rok - 5}0101", "KODSOD=1"),
                                 Riadok(kmen, "RODNEC=8503120010", $"DTVZPV={rok}0101", "KODSOD=2"))
                        Dim menu = ZapniPam(s, okno)
                        Using KedSaOtvori(Of ImportPamDbf)(
                            Sub(f)
                                Zadaj(f, "BButtonAdresaWinPAM", firma)
                                Prvok(Of Button)(f, "BSimpleButtonImportAktualneObdobie").PerformClick()
                                Prvok(Of Button)(f, "BSimpleButtonKoniec").PerformClick()
                            End Sub)
                            ' The click stays inside the Using block, so the handler registered
                            ' above is still active when ImportPamDbf opens.
                            menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItemImportSomi").PerformClick()
                        End Using
                    End Sub)
            End Using
            ' The messages are printed only to help diagnose failures; unlike the JRS test, none
            ' of them is asserted here.
            Console.WriteLine("Hlásenia: " & String.Join(" | ", s.Hlasky))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' Single checks that there is exactly one employee, which fails both if nothing
                ' was imported and if Eva was imported too.
                Dim kmen = New XPCollection(Of tPamKmen)(uow).Single()
                Assert.Equal("Ján", kmen.Meno)
                Assert.Equal("Novák", kmen.Priezvisko)
                Assert.Equal("8503120010", kmen.RodneCislo)
                Assert.Equal(New Date(1985, 3, 12), kmen.DatumNarodenia)
                Assert.Equal("25", kmen.PamKmenParametre.ZdravotnaPoist.ZpKodPoistovne)
                Assert.Equal("Zvolen", kmen.DomacaAdresa.Mesto)
                Dim pomer = New XPCollection(Of tPamPracovnyPomer)(uow).Single()
                Assert.Same(kmen, pomer.Zamestnanec)
                Assert.Equal(1, CInt(pomer.Cislo))
                Assert.Equal(New Date(rok, 1, 1), pomer.Zaciatok)
                ' The 40 hours come from Ján's TPCSTA/TPCIND values in pamkmn.dbf.
                Assert.Equal(40D, pomer.Parametre.UvazokHodin)
                Assert.Equal(enumDruhPracovnehoPomeru.Mesačne_odmeňovaný, pomer.Parametre.DruhPracovnehoPomeru)
                Dim mzda = New XPCollection(Of tPamMzdove)(uow).Single()
                Assert.Equal("M002", mzda.MzdovaPolozka.Kod)
                Assert.Equal(1500D, mzda.Ciastka)
                Assert.Same(pomer, mzda.PamPracovnyPomer)
            End Using
        End Using
    End Sub
End Class
