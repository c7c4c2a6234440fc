Imports System.Net

''' <summary> 019's log-out job over HTTP: the log-out page signs the user out and its timer's post back sends the
''' browser to the log-in page; the pages then send the browser there too. </summary>
<Collection(WebKolekcia.Meno)>
Public Class OdhlasenieTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub OdhlasenieVratiNaPrihlasenie()
        W.Prihlas()
        W.Text("default.aspx")
        Assert.Contains("odhlásený", W.Text("Forms/Logout.aspx"))
        Dim casovac = W.PosliFormular("Forms/Logout.aspx", New Dictionary(Of String, String))
        Assert.Equal(HttpStatusCode.Found, casovac.StatusCode)
        Assert.EndsWith("/Forms/Login.aspx", casovac.Headers.Location.OriginalString)
        Dim domov = W.Ziskaj("default.aspx")
        Assert.Equal(HttpStatusCode.Found, domov.StatusCode)
        Assert.EndsWith("/Forms/Login.aspx", domov.Headers.Location.OriginalString)
    End Sub
End Class
