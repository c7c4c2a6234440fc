' Runs two PAM imports in one application session and checks what each stored. The first reads
' attendance from the configured Zenrilio folder, and the second reads averages from a JRS folder.
' It seeds the PAM settings, an overtime wage item and one employee with employment 1, then writes
' DBF files for the current year and month. Each import dialog is opened from the PAM menu, with
' its handler already registered. The completion messages are checked before the database is read.
Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty
Imports ObneDor.EcoSun.Win.Tests.PamImportVfpTesty

''' <summary>The 003 payroll windows (issue 25): attendance and JRS data imported from FoxPro (.dbf) files.</summary>
Public Class PamImportDochadzkyTesty

    ''' <summary>
    ''' Ján Novák has employment no. 1; the wage item M120 (overtime) exists. The PAM settings name the attendance system
    ''' Zenrilio and its folder, which holds PM&lt;year&gt;&lt;month&gt;.dbf (employee 1: M120 on the 3rd, 450 minutes, and on
    ''' the 4th, 90 minutes). PAM menu: "Import dochádzky" (Načítaj, Zavrieť), then "Import z JRS" (the JRS folder holding
    ''' dovolenka.dbf: employee 1's hourly compensation average 8.93; Import of the current period, Koniec). The month's
    ''' M120 deviation holds 9 hours and the employment's average for compensation is 8.93.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_ImportDochadzkyAJRS_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            ' The attendance file's name and dates are derived from the application's current year
            ' and month.
            Dim rok, mesiac As Integer
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        mesiac = s.AppData.ROT.Obdobie
                        Dim dochadzka = Path.Combine(s.Adresar, "dochadzka"), jrs = Path.Combine(s.Adresar, "jrs")
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' These PAM settings for the current period select Zenrilio and point
                            ' the attendance import at the dochadzka folder.
                            Dim nastavenia As New tNastaveniaPamGlobal(uow) With {.Rok = rok, .Mesiac = mesiac, .MinimalnaMzda = 915D,
                                .DochadzkovySystem = enumDochadzkovySystem.Zenrilio, .AdresaImportuDoch = dochadzka}
                            Dim nadcas As New tDefiniciaMzdovaPolozka(uow) With {.Kod = "M120", .Nazov = "Nadčas", .PlatnostOd = New Date(1990, 1, 1)}
                            Dim kmen As New tPamKmen(uow) With {.Meno = "Ján", .Priezvisko = "Novák", .RodneCislo = "8503120010"}
                            Dim pomer As New tPamPracovnyPomer(uow) With {.Zamestnanec = kmen, .Zaciatok = New Date(rok, 1, 1), .Cislo = 1}
                            ' Sets a weekly load of 40 hours on the only employment the imports
                            ' can match.
                            pomer.Parametre.UvazokHodin = 40D
                            uow.CommitChanges()
                        End Using
                        Directory.CreateDirectory(dochadzka) : Directory.CreateDirectory(jrs)
                        ' Turns a day of the current month into yyyyMMdd, the form of a D8 column.
                        ' For example, day 3 of March 2025 gives 20250303.
                        Dim den = Function(d As Integer) New Date(rok, mesiac, d).ToString("yyyyMMdd")
                        ' The name is PM followed by the year and a two-digit month, for example
                        ' PM202503.dbf. The two rows hold 450 and 90 minutes of M120 for employee
                        ' 1.
                        ZapisDbf(Path.Combine(dochadzka, $"PM{rok}{mesiac:00}.dbf"), {"osc C5", "druh C4", "datum D8", "hodiny N6"},
                                 {" ", "1", "M120", den(3), "450"}, {" ", "1", "M120", den(4), "90"})
                        ' Employee 1's row for the current year. nahr_hod 8.93 is the value the
                        ' final check expects as the average.
                        ZapisDbf(Path.Combine(jrs, "dovolenka.dbf"), {"osc C5", "rr N4", "priez C30", "meno C30", "fmzdy C3", "hmzda N10.2", "odprh N8.2", "nahr_hod N8.2"},
                                 {" ", "1", rok.ToString, "Novák", "Ján", "", "1500", "168", "8.93"})
                        Dim menu = ZapniPam(s, okno)
                        Using KedSaOtvori(Of ImportDochadzky)(
                            Sub(f)
                                ' Loads the file first, then closes the dialog with
                                ' BSimpleButton1.
                                Prvok(Of Button)(f, "BSimpleButtonNacitaj").PerformClick()
                                Prvok(Of Button)(f, "BSimpleButton1").PerformClick()
                            End Sub)
                            menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItemDochadzka").PerformClick()
                        End Using
                        ' The JRS import reuses ImportPamDbf, this time pointed at the jrs folder.
                        Using KedSaOtvori(Of ImportPamDbf)(
                            Sub(f)
                                Zadaj(f, "BButtonAdresaWinPAM", jrs)
                                Prvok(Of Button)(f, "BSimpleButtonImportAktualneObdobie").PerformClick()
                                Prvok(Of Button)(f, "BSimpleButtonKoniec").PerformClick()
                            End Sub)
                            menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonItemImportJRS").PerformClick()
                        End Using
                    End Sub)
            End Using
            Console.WriteLine("Hlásenia: " & String.Join(" | ", s.Hlasky))
            ' Both imports must have reported completion before the stored data is checked.
            Assert.Contains("Import dochádzky dokončený!", s.Hlasky)
            Assert.Contains(s.Hlasky, Function(h) h.StartsWith("Import ukončený!"))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim pomer = New XPCollection(Of tPamPracovnyPomer)(uow).Single()
                ' The two attendance rows must be merged into one deviation, since Single fails on
                ' two.
                Dim odchylka = New XPCollection(Of tPamOdchylky)(uow).Single()
                Assert.Equal("M120", odchylka.Odchylka.Kod)
                ' 450 + 90 = 540 minutes, which is 540 / 60 = 9 hours.
                Assert.Equal(9D, odchylka.Hodnota1)
                Assert.Equal(mesiac, odchylka.Mesiac)
                Assert.True(odchylka.ImportDochadzky)
                Assert.Same(pomer, odchylka.PracPomer)
                Dim priemer = New XPCollection(Of tPamPriemeryNaNahradu)(uow).Single()
                Assert.Equal(8.93D, priemer.Priemer)
                ' The average must be marked as imported.
                Assert.True(priemer.Importovane)
                Assert.Same(pomer, priemer.PracPomer)
            End Using
        End Using
    End Sub
End Class
