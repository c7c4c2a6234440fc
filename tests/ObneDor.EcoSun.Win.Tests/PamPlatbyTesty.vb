Option Strict Off

Imports System.Xml.Linq
Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Win.Tests.PamZamestnanecTesty
Imports ObneDor.EcoSun.Win.Tests.PamVypocetMzdyTesty

''' <summary>The 003 payroll windows (issue 25): a computed month's net pay put on a payment order for the bank (homebanking).</summary>
Public Class PamPlatbyTesty

    ''' <summary>
    ''' The company's Tatra banka account with its home-banking parameters (SEPA XML) and Ján Novák's monthly wage of
    ''' 1,500.00 (PamVypocetMzdyTesty), paid to his Slovenská sporiteľňa account. The month is computed from the PAM menu
    ''' (Výpočet miezd: 1,040.04 to account); in Výstupy a tlače the user picks "Prevodné príkazy miezd" (print tree 9001,
    ''' TlacakPrevodnyPrikaz), which offers the wages to accounts still unpaid, picks the company's account and clicks
    ''' the order button: a payroll payment order from the company's account with one line of his net pay to his IBAN
    ''' is stored, and Homebanking > Príkazy HB lists it (the trade module's right FENREVEL_PRIKAZUHR, given to the
    ''' administrators, lets GridPrikazyNaUhradu show payroll orders). Opened there (Oprava), the order keeps its
    ''' home-banking type, and "Generovať XML" writes its SEPA (pain.001.001.03) file: 1,040.04 to his IBAN from the
    ''' company's account.
    ''' </summary>
    <Fact>
    Public Sub PrevodnyPrikazMiezd_VytvoriPrikazNaCistuMzdu()
        Using s As New EcoSunStart()
            Dim rok, mesiac As Integer
            Dim tlacak As String = Nothing
            Dim mzdy As Object = Nothing
            Dim riadky As Integer = -1
            Dim otvorene As New List(Of String)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = CInt(s.AppData.ROT.AppRok.Rok)
                        mesiac = s.AppData.ROT.Obdobie
                        Dim ucetFirmy As Guid
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim tatra As New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            Dim ucet As New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = tatra, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Vlastná firma"}
                            Dim sepa As New tTypHomeBank(uow) With {.Kod = "1100", .DruhHB = "HB", .IdPorCislo = "03", .IdTypeHB = eTypyHomeBank.B1100_01S, .Popis = "Tatra banka SEPA XML"}
                            Dim par As New tCisHomeBank(uow) With {.BankUstav = tatra, .BankovyUcet = ucet, .XTypHB = sepa, .XTypFRX = sepa,
                                .HomeDirectory = Path.Combine(s.Adresar, "HB"), .TlaDirectory = Path.Combine(s.Adresar, "TLA"), .NazovSuboru = "TB", .KocovkaSub = "XML"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            ucetFirmy = ucet.Oid
                        End Using
                        ZadajZamestnancaSMzdou(s, rok, mesiac)
                        ' His employment's parameters: the wage is sent to his account.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim slsp As New tBankovyUstav(uow) With {.Kod = "0900", .Nazov = "Slovenská sporiteľňa", .SWIFT = "GIBASKBX"}
                            Dim pomer = New XPCollection(Of tPamPracovnyPomer)(uow).Single()
                            pomer.Parametre.NaUcet = True
                            pomer.Parametre.BankovyUcet = New tBankovyUcet(uow) With {.BankUstav = slsp, .IBAN = "SK6609000000005012345678", .NazovBankovehoUctu = "Ján Novák"}
                            uow.CommitChanges()
                        End Using
                        ' The trade module's rights catalogue: its right FENREVEL_PRIKAZUHR lets Príkazy HB list payroll orders.
                        OasisOpravnenia.VytvorCiselnikOpravneni(s.AppData)
                        Dim menu = ZapniPam(s, okno)
                        Dim polozky = menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)()
                        polozky.First(Function(i) i.Name = "BarButtonItemVypocetMiezd").PerformClick()
                        Application.DoEvents()
                        ' Výstupy a tlače: the print tree, "Prevodné príkazy miezd" (9001) focused as the user clicks it.
                        Using KedSaOtvori(Of TlacakForm)(
                            Sub(f)
                                f.PrepniNod(9001)
                                Application.DoEvents()
                                Dim p = Vsetky(f).OfType(Of TlacakPrevodnyPrikaz)().FirstOrDefault()
                                tlacak = If(p Is Nothing, "none", p.GetType.Name)
                                If p IsNot Nothing Then
                                    ' The wages to accounts still unpaid (the panel's Load), the company's account picked.
                                    mzdy = CType(p.Controls.Find("BCalcEditMzdy", True).First(), Object).EditValue
                                    CType(p.Controls.Find("BLookUpEditXnoUcet", True).First(), Object).EditValue = p.Uow.GetObjectByKey(Of tBankovyUcet)(ucetFirmy)
                                    CType(p.Controls.Find("BSimpleButtonPrikaz", True).First(), Object).PerformClick()
                                    Application.DoEvents()
                                End If
                                f.Close()
                            End Sub)
                            polozky.First(Function(i) i.Name = "BarPamVystupy").PerformClick()
                        End Using
                        ' Homebanking > Príkazy HB: the payroll order is listed (the right FENREVEL_PRIKAZUHR lets the list show payroll orders).
                        Dim grid = Otvor(menu, "BarPamPrikazyHB", "GridPrikazyNaUhradu")
                        Dim panel = Vsetky(grid).OfType(Of uPanelGridPrikazyNaUhradu)().First()
                        riadky = panel.GridView.RowCount
                        ' Oprava opens the stored order (EditPrikaz): "Generovať XML" writes its SEPA file, then Uložiť a zavrieť.
                        Uloz(Of EditPrikaz)(otvorene, Sub() panel.BarButtonItemOprava.PerformClick(),
                            Sub(f) Prvok(Of Button)(f, "BSimpleButtonGenerujXML").PerformClick())
                        grid.Close()
                    End Sub)
            End Using
            Assert.Equal("TlacakPrevodnyPrikaz", tlacak)
            Assert.Equal(1040.04D, CDec(mzdy))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim vypocet = New XPCollection(Of tPamMzdyVypocet)(uow, CriteriaOperator.Parse("Rok=? And Mesiac=?", rok, mesiac)).Single()
                Assert.Equal(1040.04D, vypocet.NaUcet)
                ' The order: from the company's account (its SEPA home-banking type), one line of the net pay to his IBAN.
                Dim prikaz = New XPCollection(Of tPrikazHlavicka)(uow).Single()
                Assert.Equal("SK2411000000002612345678", prikaz.BankovyUcetOdkial.IBAN)
                Assert.Equal("Tatra banka SEPA XML", prikaz.XTypHB.XTypHB.Popis)
                Assert.Equal(eTypOdkialHbZapis.Pam, prikaz.eOdkialZapis)
                Assert.Equal(1040.04D, prikaz.CelkovaCiastka)
                Dim polozka = prikaz.Polozky.Cast(Of tPrikazPolozka)().Single()
                Assert.Equal(1040.04D, polozka.Ciastka)
                Assert.Equal(enumDruhPamUhrady.Výplata, polozka.DruhPamUhrady)
                Assert.Equal("SK6609000000005012345678", polozka.BankovyUcetKam.IBAN)
                Assert.Equal(vypocet.PracPomer.Oid, polozka.OidPracPomeru)
                Assert.True(prikaz.GenerovaneOK)
            End Using
            Assert.Equal(1, riadky)
            ' The order's pain.001.001.03 file, read back: his net pay to his IBAN from the company's account.
            Assert.Equal({"EditPrikaz"}, otvorene)
            Dim xml = XDocument.Load(Assert.Single(Directory.GetFiles(Path.Combine(s.Adresar, "HB"))))
            Dim prvky = Function(meno As String) xml.Descendants().Where(Function(e) e.Name.LocalName = meno).Select(Function(e) e.Value).ToList()
            Assert.Equal("urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", xml.Root.Name.NamespaceName)
            Assert.Equal({"1040.04"}, prvky("InstdAmt"))
            Assert.Equal({"SK2411000000002612345678", "SK6609000000005012345678"}, prvky("IBAN"))
        End Using
    End Sub

    Private Shared Function Vsetky(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Vsetky(x)))
    End Function
End Class
