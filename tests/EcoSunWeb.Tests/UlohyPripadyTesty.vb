''' <summary> 019's task and case lists over HTTP: the nav bar's Úlohy lists a task; Obchodné prípady and Servisné
''' prípady open the cases' grid page with the case type (Param O/S), each listing only its own type's cases. </summary>
<Collection(WebKolekcia.Meno)>
Public Class UlohyPripadyTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub ZoznamUlohAPripadovPodlaTypu()
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            WebEcoSun.ZoznamStlpcov(uow, GetType(tUloha), "Zadanie")
            WebEcoSun.ZoznamStlpcov(uow, GetType(tPripad), "Popis")
            Dim u As New tUloha(uow) With {.Zadanie = "Zavolať pánovi Hronovi"}
            Dim o As New tPripad(uow) With {.Typ = eTypPripadu.Obchod, .Popis = "Ponuka dreva"}
            Dim s As New tPripad(uow) With {.Typ = eTypPripadu.Servis, .Popis = "Oprava pílky"}
            uow.CommitChanges()
        End Using
        W.Prihlas()
        Dim domov = W.Text("default.aspx")
        Assert.Contains("Forms/GridUlohy.aspx", domov)
        Assert.Contains("Forms/GridProjekty.aspx?Param=O", domov)
        Assert.Contains("Zavolať pánovi Hronovi", W.Text("Forms/GridUlohy.aspx"))
        Dim obchodne = W.Text("Forms/GridProjekty.aspx?Param=O")
        Assert.Contains("Ponuka dreva", obchodne)
        Assert.DoesNotContain("Oprava pílky", obchodne)
        Dim servisne = W.Text("Forms/GridProjekty.aspx?Param=S")
        Assert.Contains("Oprava pílky", servisne)
        Assert.DoesNotContain("Ponuka dreva", servisne)
    End Sub
End Class
