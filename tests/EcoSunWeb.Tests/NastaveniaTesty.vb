Imports System.Net
Imports System.Text.RegularExpressions

''' <summary> 019's settings page over HTTP (Forms/Nastavenia.aspx): the skin and the font one user saves are his
''' again at his next log-in (his file under App_Data, read at log-in), while another user keeps the defaults. </summary>
<Collection(WebKolekcia.Meno)>
Public Class NastaveniaTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    ''' <summary> The selected skin and font of the settings page. </summary>
    Private Function Vybrane() As String()
        Return Regex.Matches(W.Text("Forms/Nastavenia.aspx"), "<option selected=""selected"" value=""([^""]*)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    ''' <summary> Logs the second user in (a new session). </summary>
    Private Sub PrihlasAsistentku()
        W.NovaRelacia()
        Dim odpoved = W.PosliFormular("Forms/Login.aspx", New Dictionary(Of String, String) From {
            {"ASPxTextBoxLoginMeno", "asistentka"}, {"ASPxTextBoxHeslo", "Leto2026"}, {"ASPxButtonPrihlasit", "Prihlásiť"}})
        Assert.Equal(HttpStatusCode.Found, odpoved.StatusCode)
    End Sub

    <Fact>
    Public Sub SkinAPismoUlozenePreUzivatela()
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            Dim u As New tUzivatel(uow) With {.LoginMeno = "asistentka", .Heslo = "Leto2026"}
            uow.CommitChanges()
        End Using
        PrihlasAsistentku()
        Assert.Equal({"Aqua", "Bežné"}, Vybrane())
        Dim ulozit = W.PosliFormular("Forms/Nastavenia.aspx", New Dictionary(Of String, String) From {
            {"bASPxComboBoxSkin", "DevEx"}, {"bASPxComboBoxFont", "Veľké"}, {"bASPxButtonUlozit", "Uložiť"}})
        Assert.True(HttpStatusCode.Found = ulozit.StatusCode, ulozit.Content.ReadAsStringAsync().Result)
        Assert.EndsWith("/Forms/Nastavenia.aspx", ulozit.Headers.Location.OriginalString)

        PrihlasAsistentku()
        Assert.Equal({"DevEx", "Veľké"}, Vybrane())

        W.Prihlas()
        Assert.Equal({"Aqua", "Bežné"}, Vybrane())
    End Sub
End Class
