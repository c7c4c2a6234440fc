Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty

''' <summary>The 003 payroll windows (issue 25): the year's list of disabled employees built from the payroll data.</summary>
Public Class PamZdravPostihnutiTesty

    ''' <summary>
    ''' Two employees with an employment running this year: Kováč, a disabled pensioner (40–70 %) since 1.5.2019, and
    ''' Hudák, in good health; an old row of this year's list stands. The user opens Personalistika > Zamestnanci so zdrav.
    ''' postih. from the PAM menu and presses Načítať zoznam: the year's list is built anew, Kováč alone in it.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_NacitatZoznam_ZamestnanciSoZdravotnymPostihnutim()
        Using s As New EcoSunStart()
            Dim rok As Integer
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            For Each z In {("Peter", "Kováč", "7001010010", enumZdravotnyStav.Invalidný_dôchodca_40_70_percent, New Date(2019, 5, 1)),
                                           ("Eva", "Hudáková", "7551010010", enumZdravotnyStav.Dobrý_zdravotný_stav, New Date(2015, 1, 1))}
                                Dim kmen As New tPamKmen(uow) With {.Meno = z.Item1, .Priezvisko = z.Item2, .RodneCislo = z.Item3}
                                Dim parametre As New tPamKmenParametre(uow) With {.Rodic = kmen, .Od = z.Item5, .ZdravotnyStav = z.Item4}
                                Dim pomer As New tPamPracovnyPomer(uow) With {.Zamestnanec = kmen, .Zaciatok = New Date(2020, 2, 1)}
                            Next
                            Dim stary As New tPamStatisInvalid(uow) With {.ZaRok = rok, .Identifikator = "stary"}
                            uow.CommitChanges()
                        End Using
                        Dim menu = ZapniPam(s, okno)
                        Dim grid = Otvor(menu, "BarPamZdravotnePostihnuti", "GridZamesZdravotPostih")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridZdravPostihnuti1", True).First(), uPanelGridZdravPostihnuti)
                        panel.BarManagerGrid.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "barButtonVytvorZoznam").PerformClick()
                    End Sub)
            End Using
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim riadok = New XPCollection(Of tPamStatisInvalid)(uow).Single()
                Assert.Equal(rok, riadok.ZaRok)
                Assert.Equal("Kováč", riadok.Zamestnanec.Priezvisko)
                Assert.Equal("7001010010", riadok.Identifikator)
                Assert.Equal(New Date(2020, 2, 1), riadok.PracPomerOd)
                Assert.Equal(New Date(2019, 5, 1), riadok.InvaliditaOd)
            End Using
        End Using
    End Sub
End Class
