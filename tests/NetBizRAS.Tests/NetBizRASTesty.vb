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


    <Fact>
    Public Sub KategorieKataloguSaVypisu()
        Using uow As New UnitOfWorkEcoSun(S.Prostredie.App)
            Dim skupina As New tKategorieStromSkupina(uow) With {.Nazov = GetType(tKatalog).FullName}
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
End Class
