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
End Class
