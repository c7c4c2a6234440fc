' Walks one session through the log-in page as a browser would. An anonymous request is redirected
' to the log-in page, a wrong password brings the form back, and the right one redirects home,
' where the page names the user. The steps share one session and must run in this order, since
' each relies on the log-in state the previous one left.
Imports System.Net

''' <summary> 019's log-in job over HTTP, as a browser does it. </summary>
<Collection(WebKolekcia.Meno)>
Public Class PrihlasenieTesty

    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub AnonymNaPrihlasenieZleHesloOdmietnuteSpravnePusti()
        ' Starting a fresh session keeps an earlier test's log-in from letting the first request
        ' through.
        W.NovaRelacia()
        Dim anonym = W.Ziskaj("default.aspx")
        Assert.Equal(HttpStatusCode.Found, anonym.StatusCode)
        Assert.EndsWith("/Forms/Login.aspx", anonym.Headers.Location.OriginalString)

        Dim zle = W.PosliFormular("Forms/Login.aspx", New Dictionary(Of String, String) From {
            {"ASPxTextBoxLoginMeno", WebEcoSun.Meno}, {"ASPxTextBoxHeslo", "zle"}, {"ASPxButtonPrihlasit", "Prihlásiť"}})
        Dim zleTelo = zle.Content.ReadAsStringAsync().Result
        ' A refused log-in is a 200 that renders the page again rather than a redirect; the login
        ' box in the body shows the form came back, and the body is the failure message.
        Assert.True(HttpStatusCode.OK = zle.StatusCode, zleTelo)
        Assert.Contains("ASPxTextBoxLoginMeno", zleTelo)

        Dim dobre = W.PosliFormular("Forms/Login.aspx", New Dictionary(Of String, String) From {
            {"ASPxTextBoxLoginMeno", WebEcoSun.Meno}, {"ASPxTextBoxHeslo", WebEcoSun.Heslo}, {"ASPxButtonPrihlasit", "Prihlásiť"}})
        ' Success is a 302 to default.aspx, after which the home page is fetched in the same
        ' session to check that it greets the user.
        Assert.True(HttpStatusCode.Found = dobre.StatusCode, dobre.Content.ReadAsStringAsync().Result)
        Assert.EndsWith("/default.aspx", dobre.Headers.Location.OriginalString)
        Dim domov = W.Ziskaj("default.aspx")
        Dim domovTelo = domov.Content.ReadAsStringAsync().Result
        Assert.True(HttpStatusCode.OK = domov.StatusCode, domovTelo)
        Assert.Contains("Používateľ: " & WebEcoSun.Meno, domovTelo)
    End Sub
End Class
