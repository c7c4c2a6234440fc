Option Strict Off

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty
Imports ObneDor.EcoSun.Win.Tests.PamVypocetMzdyTesty

''' <summary>The 003 payroll windows (issue 25): the health insurers' monthly report of a computed month.</summary>
Public Class PamVykazyZPTesty

    ''' <summary>
    ''' Ján Novák's monthly wage of 1,500.00 is computed from the PAM menu as in PamVykazyTesty (own organisation, the
    ''' Slovak state by its code). The user clicks Výpočet výkazov ZP (bridge option 12, 041 VypocetVykazuZP), then
    ''' Výkaz in Zdravotné poisťovne (the print of row 2221, MostikWinPamDll.SpustiTlacak, TlacakVykazyZP): the monthly
    ''' advance report (form 514) of his insurer (VšZP, 25) is written as its batch file and kept among the insurer's
    ''' attachments: the header, the period, the totals and his line with the base of 1,500.00, the employer's 11 %
    ''' (165.00), his 5 % as the payslip holds it (75.00) and their sum.
    ''' </summary>
    <Fact>
    Public Sub ZdravPoistovne_Vykaz_ZapiseCsv514()
        Using s As New EcoSunStart()
            Dim rok, mesiac As Integer
            Dim chybaTlace As Exception = Nothing
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        mesiac = s.AppData.ROT.Obdobie
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim sk As New tStat(uow) With {.Skratka2 = "SK", .StatKod = "703", .Stat = "Slovensko"}
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532", .DIC = "2020123456"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        ZadajZamestnancaSMzdou(s, rok, mesiac)
                        Dim menu = ZapniPam(s, okno)
                        Dim polozky = menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)()
                        polozky.First(Function(i) i.Name = "BarButtonItemVypocetMiezd").PerformClick()
                        Application.DoEvents()
                        polozky.First(Function(i) i.Name = "BarButtonItemVypocetVykazovZP").PerformClick()
                        Application.DoEvents()
                        Dim grid = Otvor(menu, "BarPamZdravPoistovne", "GridZdravPoistovna")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridZdravPoistovna", True).First(), uPanelGrid)
                        Try
                            panel.BarManagerGrid.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonVykaz").PerformClick()
                        Catch ex As Exception
                            chybaTlace = ex
                        End Try
                        Application.DoEvents()
                    End Sub)
            End Using
            Assert.True(chybaTlace Is Nothing, chybaTlace?.ToString())
            Assert.Contains("Vytvorené CSV súbory boli uložené do príloh pre jednotlivé zdrav. poisťovne", s.Hlasky)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim vypocet = New XPCollection(Of tPamMzdyVypocet)(uow, CriteriaOperator.Parse("Rok=? And Mesiac=?", rok, mesiac)).Single()
                Dim zp = uow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", "25"))
                Dim priloha = Assert.Single(zp.Prilohy)
                Assert.EndsWith(String.Format("514{0:00}{1:00}.001", rok Mod 100, mesiac), CStr(priloha.NazovSuboru))
                Dim riadky = Text.Encoding.UTF8.GetString(priloha.Data).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Console.WriteLine(String.Join(vbLf, riadky))
                ' The header (form 514, the employer's IČO, the insurer's code), the period with the employer, the totals and
                ' the employee's line: his birth number, the base of 1,500.00, the employer's and his own advance.
                Assert.StartsWith("|514|31333532||25|", riadky(0))
                Assert.StartsWith(String.Format("{0}{1:00}|", rok, mesiac), riadky(1))
                Dim zam = riadky(3).Split("|"c)
                Assert.Equal({"8503120010", "1500.00", "165.00", vypocet.ZdravotnePoistenieZamestnanec.ToString("0.00", Globalization.CultureInfo.InvariantCulture), "240.00"},
                             {zam(1), zam(5), zam(7), zam(8), zam(9)})
                Assert.Equal("240.00", riadky(2).Split("|"c)(17))
            End Using
        End Using
    End Sub
End Class
