Imports System.Net
Imports Newtonsoft.Json.Linq

''' <summary> 045's endpoints as the web shop calls them, over HTTP to the hosted service. </summary>
Public Class NetBizRASTesty
    Implements IClassFixture(Of SluzbaNetBizRAS)

    Private ReadOnly S As SluzbaNetBizRAS

    Public Sub New(sluzba As SluzbaNetBizRAS)
        S = sluzba
    End Sub

    <Fact>
    Public Sub NeznameDataIdDostaneChybuSluzby()
        Dim odpoved = S.Ziskaj("../neznamy/products")
        Assert.Equal(HttpStatusCode.InternalServerError, odpoved.Stav)
        Assert.Contains("neznamy", JObject.Parse(odpoved.Telo)("Message").ToString())
    End Sub


    ''' <summary> The catalogue's category group (one in the database: the service reads the first by its name). </summary>
    Private Shared Function KategorieKatalogu(uow As UnitOfWorkEcoSun) As tKategorieStromSkupina
        Return If(uow.FindObject(Of tKategorieStromSkupina)(CriteriaOperator.Parse("Nazov = ?", GetType(tKatalog).FullName)),
                  New tKategorieStromSkupina(uow) With {.Nazov = GetType(tKatalog).FullName})
    End Function

    <Fact>
    Public Sub KategorieKataloguSaVypisu()
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim skupina = KategorieKatalogu(uow)
            Dim hlavna As New tKategorieStrom(uow) With {.Nazov = "Nápoje", .Kod = "NAP", .Skupina = skupina}
            Dim podkategoria As New tKategorieStrom(uow) With {.Nazov = "Džúsy", .Kod = "DZU", .Skupina = skupina, .Rodic = hlavna}
            uow.CommitChanges()
        End Using
        Dim odpoved = S.Ziskaj("categories")
        Assert.Equal(HttpStatusCode.OK, odpoved.Stav)
        Dim kategorie = JArray.Parse(odpoved.Telo)
        Dim dzusy = kategorie.Single(Function(k) k("CategoryCode").ToString() = "DZU")
        Assert.Equal("Džúsy", dzusy("Name").ToString())
        Assert.Equal(kategorie.Single(Function(k) k("CategoryCode").ToString() = "NAP")("CategoryId").ToString(), dzusy("ParentId").ToString())
    End Sub

    <Fact>
    Public Sub KategoriaSoSvojimObrazkom()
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
            Dim vObchode As New tKatalog(uow) With {.Cislo = "JD1", .Nazov = "Jablkový džús", .DphSadzba = dph, .WebObchod = True, .WebObchody = S.Obchod.ToString()}
            Dim mimo As New tKatalog(uow) With {.Cislo = "PD1", .Nazov = "Pomarančový džús"}
            uow.CommitChanges()
        End Using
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
        Assert.Contains(katalogy(1).Oid.ToString(), S.Ziskaj("productids").Telo)
        For Each cesta In {"productsbyids", "v2/productsbyids", "test/productsbyids"}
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
        File.WriteAllBytes(Path.Combine(S.Obrazky, "Karty", "CJ1_1.jpg"), obsah)
        Dim odpoved = S.Ziskaj("test/products/" & id.ToString())
        Assert.True(HttpStatusCode.OK = odpoved.Stav, odpoved.Telo)
        Dim obrazok = JObject.Parse(odpoved.Telo)("Pictures").Single()
        Assert.Equal(obsah, S.Klient.GetByteArrayAsync($"{S.Url}products/{id}/picture/{obrazok("PictureId")}").Result)
        Assert.Equal(HttpStatusCode.NotFound, S.Ziskaj("test/products/" & Guid.NewGuid().ToString()).Stav)
    End Sub

    <Fact>
    Public Sub ZakaznikSaUloziAPrecita()
        Dim id = Guid.NewGuid()
        Dim ulozenie = S.Posli("customer", New JObject From {{"CustomerId", id}, {"CustomerType", 0}, {"TitlePrefix", "Ing."}, {"FirstName", "Ján"},
            {"LastName", "Novák"}, {"EmailAddress", "jan@novak.sk"}, {"RegistrationNumber", "12345678"}}.ToString())
        Assert.True(HttpStatusCode.OK = ulozenie.Stav, ulozenie.Telo)
        Assert.Equal("true", ulozenie.Telo)
        Dim zakaznik = JObject.Parse(S.Ziskaj("customers/" & id.ToString()).Telo)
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
        Assert.Equal("OK", CType(JObject.Parse(prva.Telo)("OrderWriteResult").Value(Of Integer)(), NetBizRAS.eOrderWriteResult).ToString())
        Assert.Equal(CInt(NetBizRAS.eOrderWriteResult.OrderExists), JObject.Parse(S.Posli("order", objednavka).Telo)("OrderWriteResult").Value(Of Integer)())
        Dim stav = JObject.Parse(S.Ziskaj("orders/" & id.ToString()).Telo)
        Assert.Equal("2026001", stav("OrderNumber").ToString())
        Assert.Equal(CInt(NetBizRAS.OrderStatus.Created), stav("Status").Value(Of Integer)())
        Assert.Equal("true", S.Posli($"orders/{id}/changestate/{CInt(NetBizRAS.OrderStatus.Dispatched)}", "").Telo)
        Assert.Equal(CInt(NetBizRAS.OrderStatus.Dispatched), JArray.Parse(S.Ziskaj("orders").Telo).Single(Function(o) o("OrderId").ToString() = id.ToString())("Status").Value(Of Integer)())
        Assert.Equal("false", S.Posli($"orders/{Guid.NewGuid()}/changestate/1", "").Telo)
    End Sub

    <Fact>
    Public Sub EcoSunRAS_TestOtvoriDatoveProstredie()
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
        Assert.Equal(HttpStatusCode.NotFound, S.Ziskaj("employees/" & Guid.NewGuid().ToString(), S.UrlEcoSunRAS).Stav)
    End Sub
End Class
