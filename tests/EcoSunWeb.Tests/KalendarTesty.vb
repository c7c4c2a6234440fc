''' <summary> 019's calendar and object tree over HTTP: the nav bar's Kalendár opens the calendar page, whose day (today)
''' lists the appointment of a task set for today for the logged-in user; the object tree of an organisation
''' (StromObjectu.aspx, as its menu's "Strom" opens it with the record's Oid and type) shows it with its premises and
''' persons. </summary>
<Collection(WebKolekcia.Meno)>
Public Class KalendarTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub DenKalendaraAStromOrganizacie()
        Dim organizacia As Guid
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            Dim uzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", WebEcoSun.Meno))
            Dim u As New tUloha(uow) With {.Zadanie = "Stretnutie s dodávateľom", .Termin = Today.AddHours(10),
                .TerminDo = Today.AddHours(11), .Zodpovedny = uzivatel, .Kalendar = True}
            Dim o As New tOrganizacia(uow) With {.Nazov = "Píla Hron s.r.o."}
            Dim p As New tPrevadzka(uow) With {.Nazov = "Sklad Brezno", .Organizacia = o}
            Dim os As New tOsoba(uow) With {.Meno = "Ján", .Priezvisko = "Hronec", .Organizacia = o}
            uow.CommitChanges()
            organizacia = o.Oid
        End Using
        W.Prihlas()
        Assert.Contains("Forms/Kalendar.aspx", W.Text("default.aspx"))
        Assert.Contains("Stretnutie s dodávateľom", W.Text("Forms/Kalendar.aspx"))
        Dim strom = W.Text($"Forms/StromObjectu.aspx?Oid={organizacia}&Member=tOrganizacia")
        Assert.Contains("Strom k organizácii Píla Hron s.r.o.", strom)
        Assert.Contains("Sklad Brezno", strom)
        Assert.Contains("Ján Hronec", strom)
    End Sub
End Class
