''' <summary> 019's organisations list over HTTP: the nav bar's Organizácie opens the grid page, which lists an
''' organisation with the columns of the list set for organisations (tZoznamStlpcov, as the program keeps it). </summary>
<Collection(WebKolekcia.Meno)>
Public Class OrganizacieTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub ZoznamOrganizaciiUkazeOrganizaciu()
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            WebEcoSun.ZoznamStlpcov(uow, GetType(tOrganizacia), "Nazov")
            Dim o As New tOrganizacia(uow) With {.Nazov = "Drevo Hron s.r.o.", .ICO = "36012345"}
            uow.CommitChanges()
        End Using
        W.Prihlas()
        Assert.Contains("Forms/GridOrganizacie.aspx", W.Text("default.aspx"))
        Dim zoznamTelo = W.Text("Forms/GridOrganizacie.aspx")
        Assert.Contains(">Nazov<", zoznamTelo)
        Assert.Contains("Drevo Hron s.r.o.", zoznamTelo)
    End Sub
End Class
