Option Strict Off

Imports System.Xml.Serialization
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty
Imports ObneDor.EcoSun.Win.Tests.PamVypocetMzdyTesty

''' <summary>The 003 payroll windows (issue 25): the insurers' reports of a computed month.</summary>
Public Class PamVykazyTesty

    ''' <summary>
    ''' Ján Novák's monthly wage of 1,500.00 is computed from the PAM menu as in PamVypocetMzdyTesty (with the own
    ''' organisation, the employer, and the Slovak state by its code, as the first set-up and the state list give them).
    ''' The user clicks Výpočet výkazov SP (bridge option 14, 041 VypocetVykazuSP), sets the folder for reports on the
    ''' social insurer's card (Uloženie výkazov) and clicks Výkaz in Sociálne poisťovne (the print of row 2110,
    ''' MostikWinPamDll.SpustiTlacak, TlacakVykazySP). The monthly report MVPP 2026 is written as
    ''' MV_year_month_N.xml in that folder. Read back through the program's schema classes (041 mvpp2026.MVPPType,
    ''' generated from the insurer's MVPP-v2026.xsd, which the file names and the program does not ship), it has no
    ''' element or attribute the schema lacks and holds the period, the employer, the employee's line with his birth
    ''' number, the assessment bases of 1,500.00 and the payslip's contributions, and the totals. The printed form that
    ''' follows the XML needs its PDF/FDF template, which is not in the first commit (the program's refusal).
    ''' </summary>
    <Fact>
    Public Sub SocPoistovne_Vykaz_ZapiseMvppXml()
        Using s As New EcoSunStart()
            Dim rok, mesiac As Integer
            Dim adresar = Path.Combine(s.Adresar, "Vykazy")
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
                        polozky.First(Function(i) i.Name = "BarButtonItemVypocetVykazovSP").PerformClick()
                        Application.DoEvents()
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse("Nazov=?", "Sociálna poisťovňa")).UlozenieVykazov = adresar
                            uow.CommitChanges()
                        End Using
                        Dim grid = Otvor(menu, "BarPamSocPoistovne", "GridSocPoistovna")
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridSocPoistovna", True).First(), uPanelGrid)
                        Try
                            panel.BarManagerGrid.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarButtonVykaz").PerformClick()
                        Catch ex As Exception
                            chybaTlace = ex
                        End Try
                        Application.DoEvents()
                    End Sub)
            End Using
            Assert.Equal("Originálny FDF súbor sa nenašiel!", chybaTlace?.Message)
            Dim subor = Path.Combine(adresar, "MVPP_SP_XML", String.Format("MV_{0}_{1:00}_N.xml", rok, mesiac))
            Assert.True(File.Exists(subor), subor)
            Console.WriteLine(File.ReadAllText(subor))
            Dim nezname As New List(Of String)
            Dim citac As New XmlSerializer(GetType(mvpp2026.MVPPType))
            AddHandler citac.UnknownNode, Sub(o, e) If e.NamespaceURI <> "http://www.w3.org/2001/XMLSchema-instance" Then nezname.Add(e.Name)
            Dim mvpp As mvpp2026.MVPPType
            Using r = File.OpenRead(subor)
                mvpp = DirectCast(citac.Deserialize(r), mvpp2026.MVPPType)
            End Using
            Assert.Empty(nezname)
            Assert.Equal(mvpp2026.MVPPTypeTypVykazu.R, mvpp.typVykazu)
            Assert.Equal(String.Format("{0:00}{1}", mesiac, rok), mvpp.obdobie)
            Assert.Equal("Vlastná firma s.r.o.", mvpp.zamestnavatel.identifikacia.nazov)
            Assert.Equal("2020123456", mvpp.zamestnavatel.identifikacia.identifikator.Item)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim vypocet = New XPCollection(Of tPamMzdyVypocet)(uow, CriteriaOperator.Parse("Rok=? And Mesiac=?", rok, mesiac)).Single()
                Dim zam = Assert.Single(mvpp.priloha.poistneZamestnancov)
                Assert.Equal("8503120010", zam.rc)
                Assert.Equal({1500D, 1500D, 1500D, 1500D, 1500D, 1500D, 1500D}, {zam.vzNp, zam.vzSp, zam.vzIp, zam.vzPvn, zam.vzUp, zam.vzGp, zam.vzRfs})
                Assert.Equal({vypocet.NpOdvodZamestnanec, vypocet.SpOdvodZamestnanec, vypocet.IpOdvodZamestnanec, vypocet.PvnOdvodZamestnanec},
                             {zam.npZamnec, zam.spZamnec, zam.ipZamnec, zam.pvnZamnec})
                Assert.Equal({vypocet.NpOdvodZamestnavatel, vypocet.SpOdvodZamestnavatel, vypocet.IpOdvodZamestnavatel, vypocet.PvnOdvodZamestnavatel,
                              vypocet.UpOdvodZamestnavatel, vypocet.GpOdvodZamestnavatel, vypocet.RfsOdvodZamestnavatel},
                             {zam.npZamtel, zam.spZamtel, zam.ipZamtel, zam.pvnZamtel, zam.upZamtel, zam.gpZamtel, zam.rfsZamtel})
                ' The totals: the one employee's contributions, and the sum of all.
                Assert.Equal({21D, 60D, 45D, 15D}, {mvpp.poistne.np.npZamnec, mvpp.poistne.sp.spZamnec, mvpp.poistne.ip.ipZamnec, mvpp.poistne.pvn.pvnZamnec})
                Assert.Equal(zam.spZamtel, mvpp.poistne.sp.spZamtel)
                Assert.Equal(zam.npZamnec + zam.spZamnec + zam.ipZamnec + zam.pvnZamnec + zam.npZamtel + zam.spZamtel + zam.ipZamtel + zam.pvnZamtel +
                             zam.upZamtel + zam.gpZamtel + zam.rfsZamtel + zam.pfpZamtel, mvpp.poistne.spoluPoistne)
            End Using
        End Using
    End Sub
End Class
