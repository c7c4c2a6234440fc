Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary> 019's organisation edit page over HTTP: the organisations grid's edit page (DetailOrganizacia.aspx, new
''' record) saved as the browser posts it (its editors and the save item's UpdateEdit of the edit grid), then a person
''' and an address made on their edit pages for that organisation (ParentOid, Member=Organizacia); the grid lists the
''' organisation, and the database holds the person and the address tied to it. </summary>
<Collection(WebKolekcia.Meno)>
Public Class OrganizaciaDetailTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    ''' <summary> Opens the edit page, fills its editors (by their IDs) and posts the save as the edit grid's UpdateEdit. </summary>
    Friend Function Uloz(cesta As String, polia As Dictionary(Of String, String)) As String
        Dim stranka = W.Text(cesta)
        Dim hodnoty As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(stranka, "<input[^>]*type=""hidden""[^>]*>")
            hodnoty(Regex.Match(m.Value, "name=""([^""]*)""").Groups(1).Value) = Regex.Match(m.Value, "value=""([^""]*)""").Groups(1).Value
        Next
        For Each p In polia
            Dim meno = Regex.Match(stranka, "name=""([^""]*\$" & p.Key & ")""").Groups(1).Value
            Assert.False(String.IsNullOrEmpty(meno), cesta & ": no editor " & p.Key)
            hodnoty(meno) = p.Value
        Next
        Dim ulozit = Regex.Match(stranka, "__doPostBack\('([^']*)','UPDATEEDIT'\)")
        Assert.True(ulozit.Success, cesta & ": no UpdateEdit" & vbLf & stranka)
        hodnoty("__EVENTTARGET") = ulozit.Groups(1).Value
        hodnoty("__EVENTARGUMENT") = "UPDATEEDIT"
        Dim odpoved = W.Klient.PostAsync(W.Url & cesta, New FormUrlEncodedContent(hodnoty)).Result
        Dim telo = odpoved.Content.ReadAsStringAsync().Result
        Assert.True(HttpStatusCode.OK = odpoved.StatusCode, cesta & ": " & odpoved.StatusCode.ToString() & vbLf & telo)
        Return telo
    End Function

    <Fact>
    Public Sub OrganizaciaSOsobouAAdresouZEditu()
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            If uow.FindObject(Of tZoznamStlpcov)(CriteriaOperator.Parse("Tabulka = ?", GetType(tOrganizacia).FullName)) Is Nothing Then
                WebEcoSun.ZoznamStlpcov(uow, GetType(tOrganizacia), "Nazov")
                uow.CommitChanges()
            End If
        End Using
        W.Prihlas()
        Uloz("Forms/DetailOrganizacia.aspx", New Dictionary(Of String, String) From {{"ASPxTextBoxNazov", "Píla Liptov s.r.o."}, {"bASPxTextBox5", "36555777"}})
        Dim oid As Guid
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            Dim o = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", "Píla Liptov s.r.o."))
            Assert.NotNull(o)
            Assert.Equal("36555777", o.ICO)
            oid = o.Oid
        End Using
        Uloz($"Forms/DetailOsoba.aspx?ParentOid={oid}&Member=Organizacia", New Dictionary(Of String, String) From {{"ASPxTextBoxMeno", "Milan"}, {"BASPxTextBoxPriezvisko0", "Smrek"}})
        Uloz($"Forms/DetailAdresa.aspx?ParentOid={oid}&Member=Organizacia", New Dictionary(Of String, String) From {{"ASPxTextBox2", "Hlavná 12"}, {"ASPxTextBoxMesto", "Liptovský Mikuláš"}})
        Assert.Contains("Píla Liptov s.r.o.", W.Text("Forms/GridOrganizacie.aspx"))
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            Dim osoba = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Priezvisko = ?", "Smrek"))
            Assert.NotNull(osoba)
            Assert.Equal("Milan", osoba.Meno)
            Assert.Equal(oid, osoba.Organizacia.Oid)
            Dim adresa = uow.FindObject(Of tAdresa)(CriteriaOperator.Parse("Mesto = ?", "Liptovský Mikuláš"))
            Assert.NotNull(adresa)
            Assert.Equal("Hlavná 12", adresa.Ulica)
            Assert.Equal(oid, adresa.Organizacia.Oid)
        End Using
    End Sub
End Class
