Option Strict Off

Imports System.Xml.Linq

''' <summary>014's payment orders (issue 21): an order entered in its window and exported as the bank's SEPA XML.</summary>
Public Class PrikazyOknaTesty

    ''' <summary>
    ''' The company's Tatra banka account with its home-banking parameters (SEPA XML, files into a folder of the test),
    ''' and two suppliers with their accounts, are the lists the user keeps elsewhere. "Príkazy na úhradu" (the Fenrevel
    ''' menu item, registered as 002's bridge registers it) opens GridPrikazyNaUhradu; "Nový prázdny príkaz" opens
    ''' EditPrikaz, where the user picks the company's account; on its items' panel Nový opens EditPrikazPol twice, where
    ''' the user picks the supplier's account, the currency and enters the amount, variable symbol and purpose. "Generovať
    ''' XML" writes the order's pain.001.001.03 file, which is read back: two transactions with their amounts, the
    ''' suppliers' IBANs, the company's IBAN and the control sum.
    ''' </summary>
    <Fact>
    Public Sub PrikazSDvomaPolozkami_GenerujeSEPAXml()
        Using s As New EcoSunStart()
            Dim hb = Path.Combine(s.Adresar, "HB")
            Dim otvorene As New List(Of String)
            Dim pravidla As New List(Of String)
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        Dim ucty As Guid() = Nothing
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim tatra As New tBankovyUstav(uow) With {.Kod = "1100", .Nazov = "Tatra banka", .SWIFT = "TATRSKBX"}
                            Dim slsp As New tBankovyUstav(uow) With {.Kod = "0900", .Nazov = "Slovenská sporiteľňa", .SWIFT = "GIBASKBX"}
                            Dim vub As New tBankovyUstav(uow) With {.Kod = "0200", .Nazov = "VÚB", .SWIFT = "SUBASKBX"}
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            Dim ucet As New tBankovyUcet(uow) With {.Organizacia = firma, .BankUstav = tatra, .IBAN = "SK2411000000002612345678", .NazovBankovehoUctu = "Vlastná firma"}
                            Dim agro As New tOrganizacia(uow) With {.Nazov = "Agrofarma Hron s.r.o.", .ICO = "36000001"}
                            Dim ucetAgro As New tBankovyUcet(uow) With {.Organizacia = agro, .BankUstav = slsp, .IBAN = "SK6609000000005012345678", .NazovBankovehoUctu = "Agrofarma Hron"}
                            Dim les As New tOrganizacia(uow) With {.Nazov = "Lesy Zvolen a.s.", .ICO = "36000002"}
                            Dim ucetLes As New tBankovyUcet(uow) With {.Organizacia = les, .BankUstav = vub, .IBAN = "SK6702000000001234567890", .NazovBankovehoUctu = "Lesy Zvolen"}
                            Dim sepa As New tTypHomeBank(uow) With {.Kod = "1100", .DruhHB = "HB", .IdTypeHB = eTypyHomeBank.B1100_01S, .Popis = "Tatra banka SEPA XML"}
                            Dim par As New tCisHomeBank(uow) With {.BankUstav = tatra, .BankovyUcet = ucet, .XTypHB = sepa, .XTypFRX = sepa,
                                .HomeDirectory = hb, .TlaDirectory = Path.Combine(s.Adresar, "TLA"), .NazovSuboru = "TB", .KocovkaSub = "XML"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            ucty = {ucet.Oid, ucetAgro.Oid, ucetLes.Oid}
                        End Using
                        ' As 002's MostikWinFenrevelDll registers the item (the balance module's payments).
                        bMDIMain.Okna("BarFenrevelPrikazyHB") = New bMDIMain.Okno(GetType(GridPrikazyNaUhradu), "Príkazy na úhradu", Nothing, "FENREVEL", "Úhrady a zápočty", "BarFenrevelPrikazyHB", New FormParam(eAplikaciaTyp.NacitatFaktura, ""))
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem With {.Name = "BarFenrevelPrikazyHB"}, Nothing))
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of GridPrikazyNaUhradu)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = Vsetky(grid).OfType(Of uPanelGridPrikazyNaUhradu)().First()
                        Dim prazdny = panel.BarManager.Items.First(Function(i) i.Name = "BarButtonItemNovyPrazdnyPrikaz")
                        Using KedSaOtvori(Of EditPrikaz)(
                            Sub(f)
                                otvorene.Add(f.GetType.Name)
                                VyberUcet(f, ucty(0))
                                Dim polozky = Vsetky(f).OfType(Of uPanelGridPrikazPol)().First()
                                Polozka(f, polozky, otvorene, ucty(1), 120.5D, "2024001", "Faktúra 2024001")
                                Polozka(f, polozky, otvorene, ucty(2), 80D, "2024002", "Faktúra 2024002")
                                Prvok(Of Button)(f, "BSimpleButtonGenerujXML").PerformClick()
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            prazdny.PerformClick()
                            Cakaj(Function() If(otvorene.Count > 0 AndAlso Not Application.OpenForms.OfType(Of EditPrikaz)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Assert.Equal({"EditPrikaz", "EditPrikazPol", "EditPrikazPol"}, otvorene)
            Dim subory = Directory.GetFiles(hb)
            Dim xml = XDocument.Load(Assert.Single(subory))
            Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"
            Dim prvky = Function(meno As String) xml.Descendants().Where(Function(e) e.Name.LocalName = meno).Select(Function(e) e.Value).ToList()
            Assert.Equal(ns, xml.Root.Name.Namespace)
            Assert.Equal({"2", "2"}, prvky("NbOfTxs"))
            Assert.Equal({"200.50", "200.50"}, prvky("CtrlSum"))
            Assert.Equal({"120.50", "80.00"}, prvky("InstdAmt"))
            Assert.Equal({"SK2411000000002612345678", "SK6609000000005012345678", "SK6702000000001234567890"}, prvky("IBAN"))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim prikaz = New XPCollection(Of tPrikazHlavicka)(uow).Single()
                Assert.True(prikaz.GenerovaneOK)
                Assert.Equal(200.5D, prikaz.CelkovaCiastka)
            End Using
        End Using
    End Sub

    ''' <summary>Nový on the order's items; in EditPrikazPol the user picks the account and currency, enters the amount, symbol and purpose and saves.</summary>
    Private Shared Sub Polozka(prikaz As EditPrikaz, polozky As uPanelGrid, otvorene As List(Of String), ucet As Guid, suma As Decimal, vs As String, ucel As String)
        Dim hotovo As Boolean = False
        Using KedSaOtvori(Of EditPrikazPol)(
            Sub(f)
                otvorene.Add(f.GetType.Name)
                VyberUcet(f, ucet)
                Dim eur = New XPCollection(Of tMena)(f.EditUnitOfWork).First(Function(m) m.KodMeny = "EUR")
                CrmOknaTesty.Zadaj(f, "BLookUpEditXnoMena", eur)
                ' The stand-in's lookups do not write their row back through the binding yet (g014crm2 mends it): the item takes the currency picked.
                If DirectCast(f.EditObject, tPrikazPolozka).Mena Is Nothing Then DirectCast(f.EditObject, tPrikazPolozka).Mena = eur
                CrmOknaTesty.Zadaj(f, "BCalcEditCiastka", suma)
                CrmOknaTesty.Zadaj(f, "BTextEditVariatSym", vs)
                CrmOknaTesty.Zadaj(f, "BTextEditKonstSym", "0308")
                CrmOknaTesty.Zadaj(f, "BTextEditUcel", ucel)
                f.BarButtonItemUlozZavri.PerformClick()
                hotovo = True
            End Sub)
            polozky.BarButtonItemNovy.PerformClick()
            Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of EditPrikazPol)().Any(Function(x) x.Visible), "zatvorene", Nothing))
        End Using
    End Sub

    ''' <summary>
    ''' The user picks the account in the form's account lookup (BLookUpEditXpcBankUcet): the lookup holds the row
    ''' (EditValueObject) and its value changes, and the form's EditValueChanged handler takes the row into the record.
    ''' </summary>
    Private Shared Sub VyberUcet(f As _frmEditDetail, ucet As Guid)
        Dim lookup As Object = f.Controls.Find("BLookUpEditXpcBankUcet", True).First()
        Dim riadok = f.EditUnitOfWork.GetObjectByKey(Of tBankovyUcet)(ucet)
        lookup.EditValueObject = riadok
        CrmOknaTesty.Zadaj(f, "BLookUpEditXpcBankUcet", riadok.Oid)
    End Sub

    Private Shared Function Vsetky(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Vsetky(x)))
    End Function

    ''' <summary>Lets the window's messages run until podmienka gives something (up to a minute).</summary>
    Private Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T)) As T
        Dim koniec = Date.Now.AddSeconds(60)
        Do
            Dim v = podmienka()
            If v IsNot Nothing Then Return v
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop While Date.Now < koniec
        Return Nothing
    End Function
End Class
