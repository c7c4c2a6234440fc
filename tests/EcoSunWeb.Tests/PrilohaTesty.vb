' Drives an attachment upload from start to finish. It seeds an organisation, then posts a text
' file to the organisation's new-attachment page as a multipart form built from the page's own
' hidden fields. It then checks the stored record, the list, the detail page and the download.
' Every later step depends on the record the upload saved, so the order is fixed.
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary> 019's attachments over HTTP: the attachments menu's Pridať page (DetailPrilohaNova.aspx, opened for an
''' organisation with ParentOid and Member) takes a file posted as the browser's multipart upload; the database holds
''' it with its bytes tied to the organisation, GridPrilohy.aspx lists it, its detail (DetailPriloha.aspx) shows it and
''' DetailPrilohaDownload.aspx sends its bytes back. </summary>
<Collection(WebKolekcia.Meno)>
Public Class PrilohaTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub PrilohaNahrataZoznamAStiahnutie()
        Dim organizacia As Guid
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            ' The list needs a column list for tPriloha holding NazovSuboru, the text the grid
            ' assertion looks for.
            WebEcoSun.ZoznamStlpcov(uow, GetType(tPriloha), "NazovSuboru")
            Dim o As New tOrganizacia(uow) With {.Nazov = "Píla Orava s.r.o."}
            uow.CommitChanges()
            organizacia = o.Oid
        End Using
        W.Prihlas()
        Dim cesta = $"Forms/DetailPrilohaNova.aspx?ParentOid={organizacia}&Member=Organizacia"
        Dim stranka = W.Text(cesta)
        Dim formular As New MultipartFormDataContent()
        ' Every hidden input is copied into the form with its value HTML-decoded, because
        ' attribute values in the page are escaped.
        For Each m As Match In Regex.Matches(stranka, "<input[^>]*type=""hidden""[^>]*>")
            formular.Add(New StringContent(WebUtility.HtmlDecode(Regex.Match(m.Value, "value=""([^""]*)""").Groups(1).Value)), Regex.Match(m.Value, "name=""([^""]*)""").Groups(1).Value)
        Next
        ' A form without multipart encoding would not carry a file, so its presence is checked
        ' before the upload is built.
        Assert.Contains("multipart/form-data", stranka)
        ' The file input's name is read from the page rather than hard-coded; an empty match fails
        ' the test with the page as its message.
        Dim pole = Regex.Match(stranka, "<input[^>]*type=""file""[^>]*name=""([^""]*)""").Groups(1).Value
        Assert.False(String.IsNullOrEmpty(pole), stranka)
        ' The content has non-ASCII characters, so the byte comparisons below also check that the
        ' text survives upload and download unchanged.
        Dim obsah As Byte() = Text.Encoding.UTF8.GetBytes("Cenník guľatiny 2026: smrek 95 €/m3")
        Dim subor As New ByteArrayContent(obsah)
        subor.Headers.ContentType = New Headers.MediaTypeHeaderValue("text/plain")
        ' The third argument sets the file name cennik.txt, which the record's NazovSuboru and
        ' Pripona (.txt) are checked against.
        formular.Add(subor, pole, "cennik.txt")
        Dim odpoved = W.Klient.PostAsync(W.Url & cesta, formular).Result
        Assert.True(HttpStatusCode.OK = odpoved.StatusCode, odpoved.Content.ReadAsStringAsync().Result)
        Dim priloha As Guid
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            Dim p = uow.FindObject(Of tPriloha)(CriteriaOperator.Parse("NazovSuboru = ?", "cennik.txt"))
            Assert.NotNull(p)
            Assert.Equal(organizacia, p.Organizacia.Oid)
            ' Assert.Equal on byte arrays compares element by element, so the stored Data must
            ' match every byte sent.
            Assert.Equal(obsah, p.Data)
            Assert.Equal(".txt", p.Pripona)
            priloha = p.Oid
        End Using
        Assert.Contains("cennik.txt", W.Text("Forms/GridPrilohy.aspx"))
        Assert.Contains("cennik.txt", W.Text($"Forms/DetailPriloha.aspx?Oid={priloha}"))
        ' The download is fetched raw with Ziskaj and compared as bytes, not as text.
        Dim stiahnute = W.Ziskaj($"Forms/DetailPrilohaDownload.aspx?Oid={priloha}")
        Assert.Equal(HttpStatusCode.OK, stiahnute.StatusCode)
        Assert.Equal(obsah, stiahnute.Content.ReadAsByteArrayAsync().Result)
    End Sub
End Class
