Imports System.Net

''' <summary> EcoSun.Master's nav bar by the user's agenda rights: a user whose group may not read the equipment and
''' messages agendas logs in and the home page's nav bar has no Zariadenia and Správy items (nor Nová správa), while
''' the agendas he may read keep theirs. </summary>
<Collection(WebKolekcia.Meno)>
Public Class NavigaciaTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub NavigaciaPodlaPravAgend()
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            Dim s As New tUzivatelSkupina(uow) With {.LoginMeno = "Technici", .Meno = "Technici", .TypUzivatel = eTypUzivatel.UzivatelSkupinaUroven0}
            For Each agenda In {"Zariadenia", "Spravy"}
                Dim typ = Opravnenie.VytvorOpravneniaAgenda(uow, eAplikaciaTyp.aEcoSun, agenda, agenda)
                Dim o As New tOpravnenieAgenda(uow) With {.Typ = typ, .Citanie = eOpravnenieAgendaUzivatel.Žiadne, .UzivatelBase = s}
            Next
            Dim u As New tUzivatel(uow) With {.LoginMeno = "technik", .Heslo = "Vrt2026", .Skupina = s}
            uow.CommitChanges()
        End Using
        W.NovaRelacia()
        Dim prihlasenie = W.PosliFormular("Forms/Login.aspx", New Dictionary(Of String, String) From {
            {"ASPxTextBoxLoginMeno", "technik"}, {"ASPxTextBoxHeslo", "Vrt2026"}, {"ASPxButtonPrihlasit", "Prihlásiť"}})
        Assert.Equal(HttpStatusCode.Found, prihlasenie.StatusCode)
        Dim domov = W.Text("default.aspx")
        Assert.Contains("Forms/GridOrganizacie.aspx", domov)
        Assert.Contains("Forms/GridUlohy.aspx", domov)
        Assert.DoesNotContain("Forms/GridZariadenie.aspx", domov)
        Assert.DoesNotContain("Forms/GridSpravy.aspx", domov)
        Assert.DoesNotContain("Nová správa", domov)
    End Sub
End Class
