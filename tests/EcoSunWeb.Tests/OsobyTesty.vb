''' <summary> 019's persons list over HTTP: the nav bar's Osoby opens the grid page, which lists a person. </summary>
<Collection(WebKolekcia.Meno)>
Public Class OsobyTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub ZoznamOsobUkazeOsobu()
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            WebEcoSun.ZoznamStlpcov(uow, GetType(tOsoba), "Priezvisko", "Meno")
            Dim o As New tOsoba(uow) With {.Meno = "Janka", .Priezvisko = "Kvetová"}
            uow.CommitChanges()
        End Using
        W.Prihlas()
        Assert.Contains("Forms/GridOsoby.aspx", W.Text("default.aspx"))
        Dim zoznam = W.Text("Forms/GridOsoby.aspx")
        Assert.Contains("Kvetová", zoznam)
        Assert.Contains("Janka", zoznam)
    End Sub
End Class
