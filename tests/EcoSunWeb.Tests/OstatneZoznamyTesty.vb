''' <summary> 019's other lists of the nav bar over HTTP: premises, messages, equipment and the centre (my unfinished
''' tasks), each listing its record. </summary>
<Collection(WebKolekcia.Meno)>
Public Class OstatneZoznamyTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub ZoznamyPrevadzokSpravZariadeniACentrum()
        ' Seeds one record for each list, each type given a column list holding the field whose
        ' text is asserted below; the task is assigned to the user found by WebEcoSun.Meno.
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            WebEcoSun.ZoznamStlpcov(uow, GetType(tPrevadzka), "Nazov")
            WebEcoSun.ZoznamStlpcov(uow, GetType(tSprava), "Popis")
            WebEcoSun.ZoznamStlpcov(uow, GetType(tZariadenie), "Nazov")
            WebEcoSun.ZoznamStlpcov(uow, GetType(tUloha), "Zadanie")
            Dim p As New tPrevadzka(uow) With {.Nazov = "Píla Hronec"}
            Dim s As New tSprava(uow) With {.Popis = "Termín dodania dreva"}
            Dim z As New tZariadenie(uow) With {.Nazov = "Pásová píla PP-500"}
            Dim ja = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", WebEcoSun.Meno))
            ' No deadline is set and the assignee is the user who logs in below, so the task is
            ' expected in the centre's unfinished tasks for that user.
            Dim u As New tUloha(uow) With {.Zadanie = "Objednať pílové listy", .Zodpovedny = ja}
            uow.CommitChanges()
        End Using
        W.Prihlas()
        Dim domov = W.Text("default.aspx")
        Assert.Contains("Forms/GridPrevadzky.aspx", domov)
        ' The centre link carries Param=NDU, and the same query string is used when that page is
        ' fetched below.
        Assert.Contains("Forms/GridCentrum.aspx?Param=NDU", domov)
        Assert.Contains("Píla Hronec", W.Text("Forms/GridPrevadzky.aspx"))
        Assert.Contains("Termín dodania dreva", W.Text("Forms/GridSpravy.aspx"))
        Assert.Contains("Pásová píla PP-500", W.Text("Forms/GridZariadenie.aspx"))
        ' The centre page is checked both by its heading and by the seeded task's text.
        Dim centrum = W.Text("Forms/GridCentrum.aspx?Param=NDU")
        Assert.Contains("Moje nedokončené úlohy", centrum)
        Assert.Contains("Objednať pílové listy", centrum)
    End Sub
End Class
