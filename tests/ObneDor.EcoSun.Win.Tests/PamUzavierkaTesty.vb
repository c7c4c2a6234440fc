Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty
Imports ObneDor.EcoSun.Win.Tests.PamVypocetMzdyTesty

''' <summary>The 003 payroll windows (issue 25): the monthly closing from the PAM menu (Uzávierka > mesačná > Vykonať).</summary>
Public Class PamUzavierkaTesty

    ''' <summary>
    ''' Ján Novák's monthly wage of 1,500.00 is computed from the PAM menu as in PamVypocetMzdyTesty; the user clicks
    ''' Uzávierka > mesačná > Vykonať (bridge option 11, 041 VypocetMzdy.MesacnaUzavierka) and answers Yes. The closing
    ''' locks the month where it is (it does not move the period): the month's payslip is locked, the month's payroll
    ''' settings hold the period lock (stored, and in the running settings), the payroll lock taken for the closing is
    ''' released. The main window's settings are then saved without an error (the running settings hold the month's
    ''' payroll settings the closing changed in its own unit of work: the save's locking conflict is merged and saved
    ''' again), with the global parameter row stored once and the month's minimum wage kept.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_MesacnaUzavierka_ZamkneMesiac()
        Using s As New EcoSunStart()
            Dim rok, mesiac, obdobiePoUzavierke As Integer
            Dim zamokVPamati As Boolean
            Dim chybaUlozenia As Exception = Nothing
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        mesiac = s.AppData.ROT.Obdobie
                        ZadajZamestnancaSMzdou(s, rok, mesiac)
                        Dim menu = ZapniPam(s, okno)
                        Dim polozky = menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)()
                        polozky.First(Function(i) i.Name = "BarButtonItemVypocetMiezd").PerformClick()
                        Application.DoEvents()
                        Dim vykonat = polozky.First(Function(i) i.Name = "BarButtonItem31")
                        Assert.Equal("Vykonať", vykonat.Caption)
                        vykonat.PerformClick()
                        Application.DoEvents()
                        obdobiePoUzavierke = s.AppData.ROT.Obdobie
                        zamokVPamati = s.AppData.Nastavenia.GlobalPam.ZamokObdobia
                        ' The main window's settings save, as closing the window runs it.
                        Try
                            s.AppData.Nastavenia.Ulozit(s.AppData)
                        Catch ex As Exception
                            chybaUlozenia = ex
                        End Try
                    End Sub)
            End Using
            Assert.Contains(String.Format("Skutočne chcete urobiť uzávierku miezd za mesiac {0}?", New Date(2000, mesiac, 1).ToString("MMMM").ToUpper), s.Hlasky)
            Assert.Null(chybaUlozenia)
            Assert.Equal(mesiac, obdobiePoUzavierke)
            Assert.True(zamokVPamati)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim vypocet = New XPCollection(Of tPamMzdyVypocet)(uow, CriteriaOperator.Parse("Rok=? And Mesiac=?", rok, mesiac)).Single()
                Assert.Equal(1500D, vypocet.HrubaMzda)
                Assert.True(vypocet.Uzamknute)
                Dim nastavenia = New XPCollection(Of tNastaveniaPamGlobal)(uow, CriteriaOperator.Parse("Rok=? And Mesiac=?", rok, mesiac)).Single()
                Assert.True(nastavenia.ZamokObdobia)
                Assert.Equal(915D, nastavenia.MinimalnaMzda)
                Assert.Null(New XPCollection(Of tPamZrazkyKonstanty)(uow).Single().MzdyZamokUser)
                Assert.Equal(New Date(rok, mesiac, 1), New XPCollection(Of tNastaveniaEcoSunGlobalParam)(uow).Single().PlatnostOd)
            End Using
        End Using
    End Sub
End Class
