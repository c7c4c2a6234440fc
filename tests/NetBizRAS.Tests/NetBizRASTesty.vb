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
End Class
