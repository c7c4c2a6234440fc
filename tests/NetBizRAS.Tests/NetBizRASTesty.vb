' Drives the web-shop service over HTTP and checks both its answers and the EcoSun database behind
' it. Each test seeds records through a UnitOfWorkEcoSun that is committed before any request, so
' the hosted service reads them from the same database. It then calls an endpoint through the
' fixture's Ziskaj (GET) or Posli (a body, and optionally another base URL and verb), which return
' a status and a body text that Json.NET parses. xUnit creates the class fixture once for every
' test here, so records from earlier tests remain. Assertions therefore pick rows by each test's
' own codes with Single instead of counting results.
Imports System.Net
Imports Newtonsoft.Json.Linq

''' <summary> 045's endpoints as the web shop calls them, over HTTP to the hosted service. </summary>
Public Class NetBizRASTesty
    Implements IClassFixture(Of SluzbaNetBizRAS)

    Private ReadOnly S As SluzbaNetBizRAS

    ''' <summary>
    ''' xUnit passes the shared fixture here. It is created before the first test of the class and
    ''' disposed after the last one, so every test talks to the same service and database.
    ''' </summary>
    Public Sub New(sluzba As SluzbaNetBizRAS)
        S = sluzba
    End Sub

    <Fact>
    Public Sub NeznameDataIdDostaneChybuSluzby()
        ' The relative path climbs one segment above the service base address, so the request
        ' names a data id the service does not know. The service is expected to answer 500, with a
        ' Message naming that id.
        Dim odpoved = S.Ziskaj("../neznamy/products")
        Assert.Equal(HttpStatusCode.InternalServerError, odpoved.Stav)
        Assert.Contains("neznamy", JObject.Parse(odpoved.Telo)("Message").ToString())
    End Sub


    ''' <summary> The catalogue's category group (one in the database: the service reads the first by its name). </summary>
    Private Shared Function KategorieKatalogu(uow As UnitOfWorkEcoSun) As tKategorieStromSkupina
        ' Any test that needs the catalogue's group first looks for an existing one by the
        ' catalogue type's full name and creates one only if none is found. This keeps a single
        ' such group in the shared database, whichever test runs first.
        Return If(uow.FindObject(Of tKategorieStromSkupina)(CriteriaOperator.Parse("Nazov = ?", GetType(tKatalog).FullName)),
                  New tKategorieStromSkupina(uow) With {.Nazov = GetType(tKatalog).FullName})
    End Function

    <Fact>
    Public Sub KategorieKataloguSaVypisu()
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim skupina = KategorieKatalogu(uow)
            ' The parent is created in the same unit of work as its child and committed together
            ' with it, so the child's Rodic refers to a saved record.
            Dim hlavna As New tKategorieStrom(uow) With {.Nazov = "Nápoje", .Kod = "NAP", .Skupina = skupina}
            Dim podkategoria As New tKategorieStrom(uow) With {.Nazov = "Džúsy", .Kod = "DZU", .Skupina = skupina, .Rodic = hlavna}
            uow.CommitChanges()
        End Using
        Dim odpoved = S.Ziskaj("categories")
        Assert.Equal(HttpStatusCode.OK, odpoved.Stav)
        Dim kategorie = JArray.Parse(odpoved.Telo)
        Dim dzusy = kategorie.Single(Function(k) k("CategoryCode").ToString() = "DZU")
        Assert.Equal("Džúsy", dzusy("Name").ToString())
        ' The child's ParentId must equal the CategoryId the service gives the parent. This checks
        ' the tree link by the identifiers the service itself issues, not by the Oid.
        Assert.Equal(kategorie.Single(Function(k) k("CategoryCode").ToString() = "NAP")("CategoryId").ToString(), dzusy("ParentId").ToString())
    End Sub

    <Fact>
    Public Sub KategoriaSoSvojimObrazkom()
        ' These are arbitrary bytes written as the picture file. The test only checks that the
        ' download returns them unchanged.
        Dim obsah As Byte() = {&H89, &H50, &H4E, &H47, 4, 5}
        Dim subor = Path.Combine(S.Obrazky, "ovocie.png")
        File.WriteAllBytes(subor, obsah)
        Dim id As Guid
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim skupina = KategorieKatalogu(uow)
            Dim ovocie As New tKategorieStrom(uow) With {.Nazov = "Ovocie", .Kod = "OVO", .Skupina = skupina, .Obrazok1 = subor}
            uow.CommitChanges()
            id = ovocie.Oid
        End Using
        ' The category is read by its Oid. Its single picture's FullPath must be the stored path,
        ' and its PictureId then forms the URL for downloading the bytes.
        Dim kategoria = JObject.Parse(S.Ziskaj("categories/" & id.ToString()).Telo)
        Assert.Equal("Ovocie", kategoria("Name").ToString())
        Dim obrazok = kategoria("Pictures").Single()
        Assert.Equal(subor, obrazok("FullPath").ToString())
        Assert.Equal(obsah, S.Klient.GetByteArrayAsync($"{S.Url}categories/{id}/picture/{obrazok("PictureId")}").Result)
    End Sub

    <Fact>
    Public Sub ProduktyObchoduSaVypisuVKazdejVerzii()
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim dph As New tDphSadzba(uow) With {.Percento = 20}
            ' Only this item is marked for the web shop and assigned to the fixture's shop. The
            ' second item has neither setting, so it must be missing from every listing.
            Dim vObchode As New tKatalog(uow) With {.Cislo = "JD1", .Nazov = "Jablkový džús", .DphSadzba = dph, .WebObchod = True, .WebObchody = S.Obchod.ToString()}
            Dim mimo As New tKatalog(uow) With {.Cislo = "PD1", .Nazov = "Pomarančový džús"}
            uow.CommitChanges()
        End Using
        ' The three route versions are asserted to give the same result: the shop's item is
        ' present with a VAT of 20 taken from its rate, and the unmarked item is absent.
        For Each cesta In {"products", "v2/products", "test/products"}
            Dim odpoved = S.Ziskaj(cesta)
            Assert.True(HttpStatusCode.OK = odpoved.Stav, cesta & ": " & odpoved.Telo)
            Dim produkty = JArray.Parse(odpoved.Telo)
            Dim dzus = produkty.Single(Function(p) p("ProductCode").ToString() = "JD1")
            Assert.Equal("Jablkový džús", dzus("Name").ToString())
            Assert.Equal(20D, dzus("VAT").Value(Of Decimal)())
            Assert.DoesNotContain(produkty, Function(p) p("ProductCode").ToString() = "PD1")
        Next
    End Sub

    <Fact>
    Public Sub ProduktySaVyberuPodlaId()
        Dim katalogy As tKatalog()
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim dph As New tDphSadzba(uow) With {.Percento = 20}
            katalogy = {New tKatalog(uow) With {.Cislo = "MV1", .Nazov = "Minerálka", .DphSadzba = dph, .WebObchod = True, .WebObchody = S.Obchod.ToString()},
                        New tKatalog(uow) With {.Cislo = "MV2", .Nazov = "Sóda", .DphSadzba = dph, .WebObchod = True, .WebObchody = S.Obchod.ToString()}}
            uow.CommitChanges()
        End Using
        ' The id list must contain the second item's Oid before the by-id endpoints are tried.
        Assert.Contains(katalogy(1).Oid.ToString(), S.Ziskaj("productids").Telo)
        For Each cesta In {"productsbyids", "v2/productsbyids", "test/productsbyids"}
            ' The body is a JSON array holding one Guid. Each route must return exactly one
            ' product, the second item, which leaves out the first item even though it is also in
            ' the shop.
            Dim odpoved = S.Posli(cesta, New JArray(katalogy(1).Oid).ToString())
            Assert.True(HttpStatusCode.OK = odpoved.Stav, cesta & ": " & odpoved.Telo)
            Assert.Equal("Sóda", JArray.Parse(odpoved.Telo).Single()("Name").ToString())
        Next
    End Sub

    <Fact>
    Public Sub ProduktSoSvojimObrazkom()
        Dim id As Guid
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim caj As New tKatalog(uow) With {.Cislo = "CJ1", .Nazov = "Čaj", .DphSadzba = New tDphSadzba(uow) With {.Percento = 10}, .WebObchod = True, .WebObchody = S.Obchod.ToString()}
            uow.CommitChanges()
            id = caj.Oid
        End Using
        Dim obsah As Byte() = {&HFF, &HD8, &HFF, &HE0, 1, 2, 3}
        ' The picture is written after the commit, into the Karty folder and named by the product
        ' code with the suffix _1. The service has to find it by that name, because the catalogue
        ' record holds no path.
        File.WriteAllBytes(Path.Combine(S.Obrazky, "Karty", "CJ1_1.jpg"), obsah)
        Dim odpoved = S.Ziskaj("test/products/" & id.ToString())
        Assert.True(HttpStatusCode.OK = odpoved.Stav, odpoved.Telo)
        Dim obrazok = JObject.Parse(odpoved.Telo)("Pictures").Single()
        Assert.Equal(obsah, S.Klient.GetByteArrayAsync($"{S.Url}products/{id}/picture/{obrazok("PictureId")}").Result)
        ' A random Guid matches no product, so the service is expected to answer 404 rather than
        ' an empty object.
        Assert.Equal(HttpStatusCode.NotFound, S.Ziskaj("test/products/" & Guid.NewGuid().ToString()).Stav)
    End Sub

    <Fact>
    Public Sub ZakaznikSaUloziAPrecita()
        Dim id = Guid.NewGuid()
        ' CustomerType 0 is sent with personal name fields. The service must answer with the
        ' literal body true.
        Dim ulozenie = S.Posli("customer", New JObject From {{"CustomerId", id}, {"CustomerType", 0}, {"TitlePrefix", "Ing."}, {"FirstName", "Ján"},
            {"LastName", "Novák"}, {"EmailAddress", "jan@novak.sk"}, {"RegistrationNumber", "12345678"}}.ToString())
        Assert.True(HttpStatusCode.OK = ulozenie.Stav, ulozenie.Telo)
        Assert.Equal("true", ulozenie.Telo)
        Dim zakaznik = JObject.Parse(S.Ziskaj("customers/" & id.ToString()).Telo)
        ' The expected name joins the title prefix, first name and last name, with a trailing
        ' space, as the assertion requires. Eshop must come back true for a customer that was
        ' saved through this endpoint.
        Assert.Equal("Ing. Ján Novák ", zakaznik("CustomerName").ToString())
        Assert.Equal("Ján", zakaznik("FirstName").ToString())
        Assert.Equal("jan@novak.sk", zakaznik("EmailAddress").ToString())
        Assert.Equal("12345678", zakaznik("RegistrationNumber").ToString())
        Assert.True(zakaznik("Eshop").Value(Of Boolean)())
        Assert.Contains(JArray.Parse(S.Ziskaj("customers").Telo), Function(z) z("CustomerId").ToString() = id.ToString())
    End Sub

    <Fact>
    Public Sub ObjednavkaSaUloziRaz_ZobraziAZmeniStav()
        Dim id = Guid.NewGuid()
        Dim objednavka = New JObject From {{"OrderId", id}, {"OrderNumber", "2026001"}, {"PaymentMethod", 10},
            {"Customer", New JObject From {{"CustomerId", Guid.NewGuid()}, {"CustomerType", 1}, {"CustomerName", "Sady Záhorie s.r.o."}}},
            {"Items", New JArray From {New JObject From {{"ProductCode", "JD9"}, {"ProductName", "Džús"}, {"UnitCount", 2}, {"UnitPrice", 1.5}, {"UnitPriceVAT", 1.8}}}}}.ToString()
        Dim prva = S.Posli("order", objednavka)
        Assert.True(HttpStatusCode.OK = prva.Stav, prva.Telo)
        ' The integer result is cast to the enum and compared by name. Posting the same body a
        ' second time, with the same OrderId, must return OrderExists instead of saving the order
        ' again.
        Assert.Equal("OK", CType(JObject.Parse(prva.Telo)("OrderWriteResult").Value(Of Integer)(), NetBizRAS.eOrderWriteResult).ToString())
        Assert.Equal(CInt(NetBizRAS.eOrderWriteResult.OrderExists), JObject.Parse(S.Posli("order", objednavka).Telo)("OrderWriteResult").Value(Of Integer)())
        Dim stav = JObject.Parse(S.Ziskaj("orders/" & id.ToString()).Telo)
        Assert.Equal("2026001", stav("OrderNumber").ToString())
        Assert.Equal(CInt(NetBizRAS.OrderStatus.Created), stav("Status").Value(Of Integer)())
        ' A state change on an existing order returns true, and the order list then shows the new
        ' status. The same call for an unknown Guid returns false.
        Assert.Equal("true", S.Posli($"orders/{id}/changestate/{CInt(NetBizRAS.OrderStatus.Dispatched)}", "").Telo)
        Assert.Equal(CInt(NetBizRAS.OrderStatus.Dispatched), JArray.Parse(S.Ziskaj("orders").Telo).Single(Function(o) o("OrderId").ToString() = id.ToString())("Status").Value(Of Integer)())
        Assert.Equal("false", S.Posli($"orders/{Guid.NewGuid()}/changestate/1", "").Telo)
    End Sub

    <Fact>
    Public Sub EcoSunRAS_TestOtvoriDatoveProstredie()
        ' This call uses the second base address. Its test endpoint echoes the data id. Replacing
        ' that id in the address with an unknown one must give 500.
        Dim odpoved = S.Ziskaj("test", S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = odpoved.Stav, odpoved.Telo)
        Assert.Equal("EcoSunRAS: " & SluzbaNetBizRAS.DataId & " OK", JToken.Parse(odpoved.Telo).ToString())
        Assert.Equal(HttpStatusCode.InternalServerError, S.Ziskaj("test", S.UrlEcoSunRAS.Replace(SluzbaNetBizRAS.DataId, "neznamy")).Stav)
    End Sub

    <Fact>
    Public Sub EcoSunRAS_ZamestnanciSPoslednymPracovnymPomerom()
        Dim id As Guid
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim kmen As New tPamKmen(uow) With {.Meno = "Ján", .Priezvisko = "Kováč"}
            ' The first employment has an end and the second has none. The response must describe
            ' the second one: its start date, the end value the test expects for an open-ended
            ' employment, and the active flag.
            Dim prvy As New tPamPracovnyPomer(uow) With {.Zamestnanec = kmen, .Zaciatok = New Date(2020, 1, 1), .Koniec = New Date(2022, 6, 30)}
            Dim druhy As New tPamPracovnyPomer(uow) With {.Zamestnanec = kmen, .Zaciatok = New Date(2024, 3, 1)}
            uow.CommitChanges()
            id = kmen.Oid
        End Using
        Dim odpoved = S.Ziskaj("employees/" & id.ToString(), S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = odpoved.Stav, odpoved.Telo)
        Dim zamestnanec = JObject.Parse(odpoved.Telo)
        Assert.Equal("Kováč", zamestnanec("Surname").ToString())
        Assert.Equal(New Date(2024, 3, 1), zamestnanec("StartDate").Value(Of Date)())
        Assert.Equal(New Date(9999, 9, 9), zamestnanec("EndDate").Value(Of Date)())
        Assert.True(zamestnanec("EmploymentStatusActive").Value(Of Boolean)())
        ' A random Guid matches no employee, so the expected answer is 404.
        Assert.Equal(HttpStatusCode.NotFound, S.Ziskaj("employees/" & Guid.NewGuid().ToString(), S.UrlEcoSunRAS).Stav)
    End Sub

    ''' <summary> A product of the shop with its card in the shop's warehouse "00" (the stock set as the balance after month 12). </summary>
    Private Function Produkt(cislo As String, nazov As String, Optional ean As String = Nothing, Optional stav As Decimal = 0D) As tKatalog
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim katalog As New tKatalog(uow) With {.Cislo = cislo, .Nazov = nazov, .EAN = ean, .DphSadzba = New tDphSadzba(uow) With {.Percento = 20}, .WebObchod = True, .WebObchody = S.Obchod.ToString()}
            ' The card is placed in the warehouse whose key the fixture holds. Its Stav12 becomes
            ' the stock that the stocks and DorraTix endpoints report.
            Dim karta As New tKartaSkladova(uow) With {.Katalog = katalog, .Sklad = uow.GetObjectByKey(Of tSklad)(S.Sklad), .Stav12 = stav}
            uow.CommitChanges()
            ' The item is returned from inside the Using block, so its unit of work is already
            ' disposed when the caller gets it. Callers that need the item in a new unit of work
            ' load it again by Oid, as the parameter test does.
            Return katalog
        End Using
    End Function

    Private Shared Function Firma(nazov As String, ico As String) As JObject
        ' A company customer (CustomerType 1) gets a fresh random id on every call. Tests that
        ' need an existing record overwrite CustomerId afterwards.
        Return New JObject From {{"CustomerId", Guid.NewGuid()}, {"CustomerType", 1}, {"CompanyName", nazov}, {"RegistrationNumber", ico}}
    End Function

    Private Shared Function Polozka(cislo As String, mnozstvo As Decimal) As JObject
        ' Every line has the same unit prices, 5 without VAT and 6 with VAT. The tests vary only
        ' the product code and the quantity.
        Return New JObject From {{"ProductCode", cislo}, {"Quantity", mnozstvo}, {"UnitPrice", 5}, {"UnitPriceVAT", 6}}
    End Function

    <Fact>
    Public Sub EcoSunRAS_ProduktySoStavmiAParametrami()
        ' The stock of 40 is set on the card in warehouse 00. The stocks endpoint must list
        ' exactly that one warehouse and level for SP1.
        Dim sampon = Produkt("SP1", "Šampón", stav:=40)
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim objem As New tParameterPolozka(uow) With {.Parameter = "Objem", .Typ = eParameterTyp.Text}
            ' The item created by Produkt belongs to a disposed unit of work, so it is fetched
            ' again here before the parameter value is attached to it.
            Dim hodnota As New tKatalogParameter(uow) With {.Katalog = uow.GetObjectByKey(Of tKatalog)(sampon.Oid), .Parameter = objem, .Hodnota = "250 ml"}
            uow.CommitChanges()
        End Using
        Dim stavy = S.Ziskaj("products/stocks", S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = stavy.Stav, stavy.Telo)
        Dim stav = JArray.Parse(stavy.Telo).Single(Function(p) p("ProductCode").ToString() = "SP1")("Stock").Single()
        Assert.Equal("00", stav("WarehouseCode").ToString())
        Assert.Equal(40D, stav("StockLevel").Value(Of Decimal)())
        Dim parametre = S.Ziskaj("products/parameters", S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = parametre.Stav, parametre.Telo)
        Dim parameter = JArray.Parse(parametre.Telo).Single(Function(p) p("ProductCode").ToString() = "SP1")("Parameters").Single()
        Assert.Equal("Objem", parameter("ParameterName").ToString())
        Assert.Equal("250 ml", parameter("Values").Single().ToString())
    End Sub

    <Fact>
    Public Sub EcoSunRAS_ZakaznikSaUloziASoZlavami()
        Dim id As Guid
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim org As New tOrganizacia(uow) With {.Nazov = "Pekáreň Klas", .ICO = "11111111", .DIC = "2020111111", .OdberatelskaZlava = 5}
            Dim zlava As New tTovarOdberatelZlava(uow) With {.Organizacia = org, .Katalog = New tKatalog(uow) With {.Cislo = "ZL1", .Nazov = "Rožok"}, .Zlava = 12}
            uow.CommitChanges()
            id = org.Oid
        End Using
        Dim zakaznik = Firma("Pekáreň Klas s.r.o.", "31415926")
        ' The new customer takes the Oid of the organisation created above. The post must
        ' therefore overwrite that record's name, ICO and DIC, and return the same id as a JSON
        ' string.
        zakaznik("CustomerId") = id
        zakaznik("TaxIdentificationNumber") = "2020314159"
        Dim ulozenie = S.Posli("customer", zakaznik.ToString(), S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = ulozenie.Stav, ulozenie.Telo)
        Assert.Equal(id.ToString(), JToken.Parse(ulozenie.Telo).Value(Of String)())
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim ulozena = uow.GetObjectByKey(Of tOrganizacia)(id)
            Assert.Equal("Pekáreň Klas s.r.o.", ulozena.Nazov)
            Assert.Equal("31415926", ulozena.ICO)
            Assert.Equal("2020314159", ulozena.DIC)
        End Using
        Dim zlavy = S.Ziskaj($"customers/{id}/discounts", S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = zlavy.Stav, zlavy.Telo)
        Dim z = JArray.Parse(zlavy.Telo).Single()
        ' The discounts come from the organisation record: its own 5 percent, and the 12 percent
        ' on one catalogue item that appears as its single product-group discount.
        Assert.Equal(5D, z("PercentualDiscount").Value(Of Decimal)())
        Assert.Equal(12D, z("ProductGroupDiscounts").Single()("PercentualDiscount").Value(Of Decimal)())
    End Sub

    <Fact>
    Public Sub EcoSunRAS_ZakaznickaKartaSaZapiseAPrecita()
        Dim karta = New JObject From {{"CustomerCardNumber", "ZK100"}, {"Name", "Vernostná"}, {"Company", Firma("Kvety s.r.o.", "44556677")}}.ToString()
        Dim zapis = S.Posli("customercard", karta, S.UrlEcoSunRAS, "POST")
        Assert.True(HttpStatusCode.OK = zapis.Stav, zapis.Telo)
        Assert.True(JObject.Parse(zapis.Telo)("CustomerCreated").Value(Of Boolean)())
        Dim opakovany = S.Posli("customercard", karta, S.UrlEcoSunRAS, "POST")
        ' The same card number posted a second time must be refused with 400 and the
        ' CustomerCardExists error code.
        Assert.Equal(HttpStatusCode.BadRequest, opakovany.Stav)
        Assert.Equal(CInt(EcoSunRAS.eErrorCode.CustomerCardExists), JObject.Parse(opakovany.Telo)("ErrorCode").Value(Of Integer)())
        Dim precitana = JObject.Parse(S.Ziskaj("customercards/ZK100", S.UrlEcoSunRAS).Telo)
        Assert.Equal("Vernostná", precitana("Name").ToString())
        ' The test expects the read-back card to carry the company name in CustomerFirstName and
        ' the ICO in CustomerLastName.
        Assert.Equal("Kvety s.r.o.", precitana("CustomerFirstName").ToString())
        Assert.Equal("44556677", precitana("CustomerLastName").ToString())
        Assert.Equal(HttpStatusCode.NotFound, S.Ziskaj("customercards/ZK999", S.UrlEcoSunRAS).Stav)
    End Sub

    <Fact>
    Public Sub EcoSunRAS_ObjednavkaSaUloziAJejStavSaPrecita()
        Produkt("OB1", "Múka")
        Dim id = Guid.NewGuid()
        Dim zapis = S.Posli("order", New JObject From {{"OrderId", id}, {"OrderNumber", "W044-1"}, {"Customer", Firma("Mlyn a.s.", "12121212")},
            {"Items", New JArray From {Polozka("OB1", 3)}}}.ToString(), S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = zapis.Stav, zapis.Telo)
        ' OasisOrderId must equal the OrderId sent. The order's state can then be read both by
        ' that id and by the order number, and each lookup returns a one-element array.
        Assert.Equal(id.ToString(), JObject.Parse(zapis.Telo)("OasisOrderId").ToString())
        Dim stav = JArray.Parse(S.Ziskaj("orderstates/" & id.ToString(), S.UrlEcoSunRAS).Telo).Single()
        Assert.Equal("W044-1", stav("OrderNumber").ToString())
        Assert.Equal(CInt(EcoSunRAS.OrderStatus.Created), stav("Status").Value(Of Integer)())
        Assert.Equal(id.ToString(), JArray.Parse(S.Ziskaj("orderstates/number/W044-1", S.UrlEcoSunRAS).Telo).Single()("OrderId").ToString())
    End Sub

    <Fact>
    Public Sub EcoSunRAS_CenovaPonukaSaUlozi()
        Produkt("CP1", "Cukor")
        Dim id = Guid.NewGuid()
        Dim zapis = S.Posli("offer", New JObject From {{"OfferId", id}, {"OfferNumber", "P044-1"}, {"Customer", Firma("Cukráreň s.r.o.", "23232323")},
            {"Items", New JArray From {Polozka("CP1", 4)}}}.ToString(), S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = zapis.Stav, zapis.Telo)
        Assert.Equal(id.ToString(), JObject.Parse(zapis.Telo)("OasisOfferId").ToString())
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            ' The offer is stored under the OfferId sent. Its single line must point, through its
            ' stock card, to the CP1 item created by Produkt.
            Dim ponuka = uow.GetObjectByKey(Of tDokladCP)(id)
            Assert.Equal("P044-1", ponuka.VS_OBJ)
            Assert.Equal("Cukráreň s.r.o.", ponuka.Organizacia.Nazov)
            Assert.Equal("CP1", ponuka.Polozky.Cast(Of tPol).Single().SkladKarta.Katalog.Cislo)
        End Using
    End Sub

    <Fact>
    Public Sub EcoSunRAS_RetinoDobropisSaUloziAkoObjednavka()
        Produkt("RT1", "Hrnček")
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            ' An organisation with the credit note customer's name exists before the post, and the
            ' stored document's Organizacia must have that name.
            Dim zakaznicka As New tOrganizacia(uow) With {.Nazov = "Eva Malá"}
            uow.CommitChanges()
        End Using
        Dim dobropis = New JObject From {{"created_at", "2026-12-01T10:00:00"}, {"event_type", "credit_note.created"},
            {"credit_note", New JObject From {{"order_id", "R-77"}, {"variable_symbol", "R-77"}, {"currency", ""},
                {"customer", New JObject From {{"name", "Eva Malá"}, {"city", "Nitra"}, {"country", "SK"}}},
                {"lines", New JArray From {New JObject From {{"product_id", "RT1"}, {"name", "Hrnček"}, {"amount", 2}, {"price", 12}}}}}}}.ToString()
        ' The webhook body is posted with an explicit POST verb to the second base address. The
        ' answer's OasisOrderId is the key of the document the service stored.
        Dim zapis = S.Posli("retino/creditnote/order", dobropis, S.UrlEcoSunRAS, "POST")
        Assert.True(HttpStatusCode.OK = zapis.Stav, zapis.Telo)
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim doklad = uow.GetObjectByKey(Of tDokladODPFV)(Guid.Parse(JObject.Parse(zapis.Telo)("OasisOrderId").ToString()))
            Assert.Equal("R-77", doklad.VS_OBJ)
            Assert.Equal("Eva Malá", doklad.Organizacia.Nazov)
            Dim riadok = doklad.Polozky.Cast(Of tPol).Single()
            ' An amount of 2 is expected to be stored as an issue of -2. A price of 12 is expected
            ' to give CenaDph 6.
            Assert.Equal(-2D, riadok.Vydaj)
            Assert.Equal(6D, riadok.CenaDph)
        End Using
    End Sub

    <Fact>
    Public Sub EcoSunRAS_DorraTixProduktPodlaEAN()
        Produkt("DT1", "Skrutka M6", "8580000000016", 15)
        Dim info = S.Ziskaj("dorratix/product/8580000000016", S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = info.Stav, info.Telo)
        Dim polia = JObject.Parse(info.Telo)("posts")
        Assert.Equal("DT1", polia.Single(Function(p) p("title").ToString() = "Číslo")("value").ToString())
        Assert.Equal("Skrutka M6", polia.Single(Function(p) p("title").ToString() = "Názov")("value").ToString())
        ' The stock line joins the warehouse code 00 and the stock of 15 set by Produkt. Trim
        ' removes any surrounding whitespace before the comparison.
        Assert.Equal("00: 15", polia.Single(Function(p) p("title").ToString() = "Stavy na skladoch")("value").ToString().Trim())
        ' An EAN that no item has still gives a body, but with an empty posts array.
        Assert.Empty(JObject.Parse(S.Ziskaj("dorratix/product/1111111111111", S.UrlEcoSunRAS).Telo)("posts"))
    End Sub

    <Fact>
    Public Sub EcoSunRAS_DorraTixDokladObjednavky()
        Produkt("DT2", "Matica M6", stav:=20)
        Dim id = Guid.NewGuid()
        Dim zapis = S.Posli("order", New JObject From {{"OrderId", id}, {"OrderNumber", "W044-DT"}, {"Customer", Firma("Sklad Sever s.r.o.", "13131313")},
            {"Items", New JArray From {Polozka("DT2", 4)}}}.ToString(), S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = zapis.Stav, zapis.Telo)
        Dim cislo As Long
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            ' The document code used by the DorraTix route is OD- followed by the CisloOBJ number
            ' that the service gave the stored order.
            cislo = uow.GetObjectByKey(Of tDokladODPFV)(id).CisloOBJ
        End Using
        Dim doklad = S.Ziskaj($"dorratix/document/OD-{cislo}/SKENER1", S.UrlEcoSunRAS)
        Assert.True(HttpStatusCode.OK = doklad.Stav, doklad.Telo)
        Dim riadok = JArray.Parse(doklad.Telo).Single()
        Assert.Equal($"OD-{cislo}", riadok("cisobj").ToString())
        Assert.Equal("DT2", riadok("cisskk").ToString())
        Assert.Equal("4", riadok("qtypoz").ToString())
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            ' Reading the document under the scanner name SKENER1 must record that name on the
            ' order, besides returning its single line with quantity 4.
            Assert.Equal("SKENER1", uow.GetObjectByKey(Of tDokladODPFV)(id).NazovStiahnutyScan)
        End Using
    End Sub
End Class
