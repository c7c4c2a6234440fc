Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary> 019's SelneRix testing pages over HTTP: a page on the testing master (Testovanie1.aspx) sends an anonymous
''' browser to the log-in page, after which it goes to the testing grid (the password page opens on that master, the
''' mail page lists the users); a testing request entered on its edit page
''' (DetailTestovanie.aspx) with the "save and send the request" button (the edit form's hidden field says which button,
''' then the grid's UpdateEdit saves) is listed in the testing grid and e-mailed through the SMTP stand-in to the
''' addresses in its "for information" field. </summary>
<Collection(WebKolekcia.Meno)>
Public Class TestovanieTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub ZiadostZadanaNajdenaAOdoslanaMailom()
        Using smtp As New WebServers.StandIn.SmtpServer(Function(u, h) u = "crm@firma.sk" AndAlso h = "heslo-smtp")
            Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
                WebEcoSun.ZoznamStlpcov(uow, GetType(tTestovanie), "Specifikacia")
                uow.CommitChanges()
            End Using
            Dim g = W.Prostredie.App.Nastavenia.Global
            g.WebMailySmtpServer = "127.0.0.1"
            g.WebMailySmtpPort = smtp.Port
            g.WebMailySmtpUzivatel = "crm@firma.sk"
            g.WebMailySmtpHeslo = "heslo-smtp"
            g.WebMailySmtpOdosielatelAdresa = "crm@firma.sk"
            g.WebMailySmtpOdosielatelMeno = "EcoSun CRM"
            W.Prostredie.App.Nastavenia.Ulozit(W.Prostredie.App)
            Directory.CreateDirectory(Path.Combine(W.Adresar, "Sablony"))
            File.WriteAllText(Path.Combine(W.Adresar, "Sablony", "MailyMerge_NoveTestovanie.rtf"),
                "{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\pard Nova vzorka: {\field{\*\fldinst MERGEFIELD Specifikacia}{\fldrslt }}\par}")

            W.NovaRelacia()
            Dim anonym = W.Ziskaj("Forms/Testovanie1.aspx")
            Assert.Equal(HttpStatusCode.Found, anonym.StatusCode)
            Assert.EndsWith("/Forms/Login.aspx", anonym.Headers.Location.OriginalString)
            Dim prihlasenie = W.PosliFormular("Forms/Login.aspx", New Dictionary(Of String, String) From {
                {"ASPxTextBoxLoginMeno", WebEcoSun.Meno}, {"ASPxTextBoxHeslo", WebEcoSun.Heslo}, {"ASPxButtonPrihlasit", "Prihlásiť"}})
            Assert.Equal(HttpStatusCode.Found, prihlasenie.StatusCode)
            Assert.EndsWith("/Forms/GridTestovanie.aspx", prihlasenie.Headers.Location.OriginalString)
            Assert.Contains("Používateľ: " & WebEcoSun.Meno, W.Text("Forms/Testovanie1.aspx"))
            Assert.Contains("Pôvodné heslo", W.Text("Forms/TestovanieZmenaHesla.aspx"))
            Assert.Contains(">" & WebEcoSun.Meno & "<", W.Text("Forms/TestovanieMaily.aspx"))

            ' The edit page as the browser posts its "save and send" button: the editors, the hidden field's button
            ' name (its client script sets it), the grid's UpdateEdit.
            Dim cesta = "Forms/DetailTestovanie.aspx"
            Dim stranka = W.Text(cesta)
            Dim hodnoty As New Dictionary(Of String, String)
            For Each m As Match In Regex.Matches(stranka, "<input[^>]*type=""hidden""[^>]*>")
                hodnoty(Regex.Match(m.Value, "name=""([^""]*)""").Groups(1).Value) = Regex.Match(m.Value, "value=""([^""]*)""").Groups(1).Value
            Next
            For Each p In New Dictionary(Of String, String) From {{"bASPxTextBoxBlizsiaSpecifikacia", "Dubové dosky 40 mm"}, {"bASPxTextBoxNaVedomie2Str", "labak@firma.sk"}}
                Dim meno = Regex.Match(stranka, "name=""([^""]*\$" & p.Key & ")""").Groups(1).Value
                Assert.False(String.IsNullOrEmpty(meno), "no editor " & p.Key)
                hodnoty(meno) = p.Value
            Next
            Dim hf = hodnoty.Keys.Single(Function(k) k.EndsWith("$hfEditujem"))
            hodnoty(hf) = Regex.Replace(hodnoty(hf), "RiadiaciButoon=[^;]*", "RiadiaciButoon=Uloz1")
            Assert.Contains("RiadiaciButoon=Uloz1", hodnoty(hf))
            hodnoty("__EVENTTARGET") = Regex.Match(stranka, "__doPostBack\('([^']*)','UPDATEEDIT'\)").Groups(1).Value
            hodnoty("__EVENTARGUMENT") = "UPDATEEDIT"
            Dim odpoved = W.Klient.PostAsync(W.Url & cesta, New FormUrlEncodedContent(hodnoty)).Result
            Assert.True(HttpStatusCode.OK = odpoved.StatusCode, odpoved.Content.ReadAsStringAsync().Result)

            Assert.Contains("Dubové dosky 40 mm", W.Text("Forms/GridTestovanie.aspx"))
            Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
                Dim t = uow.FindObject(Of tTestovanie)(CriteriaOperator.Parse("Specifikacia = ?", "Dubové dosky 40 mm"))
                Assert.NotNull(t)
                Assert.Equal("labak@firma.sk", t.NaVedomie2Str)
                Assert.NotEqual(Date.MinValue, t.DatumMailZadanie)
            End Using
            Dim mail = smtp.Messages.Single()
            Assert.Equal("crm@firma.sk", mail.User)
            Assert.Contains("labak@firma.sk", mail.Recipients.Single())
            Dim telo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(String.Concat(mail.Data.Substring(mail.Data.IndexOf(vbCrLf & vbCrLf)).Where(Function(c) Not Char.IsWhiteSpace(c)))))
            Assert.Contains("Nova vzorka: Dubové dosky 40 mm", telo)
        End Using
    End Sub
End Class
