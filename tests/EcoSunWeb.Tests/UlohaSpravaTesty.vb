''' <summary> 019's task and message edit pages over HTTP: the tasks grid's edit page (DetailUlohy.aspx, new record)
''' saved as the browser posts it, then a message to the user (DetailSprava.aspx: recipient and text); the database
''' holds both and GridUlohy.aspx / GridSpravy.aspx list them. </summary>
<Collection(WebKolekcia.Meno)>
Public Class UlohaSpravaTesty
    Private ReadOnly W As WebEcoSun

    Public Sub New(web As WebEcoSun)
        W = web
    End Sub

    <Fact>
    Public Sub UlohaASpravaZEditu()
        Dim uzivatel As Guid
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            For Each t In {GetType(tUloha), GetType(tSprava)}
                If uow.FindObject(Of tZoznamStlpcov)(CriteriaOperator.Parse("Tabulka = ?", t.FullName)) Is Nothing Then
                    WebEcoSun.ZoznamStlpcov(uow, t, If(t Is GetType(tUloha), "Zadanie", "Popis"))
                End If
            Next
            uow.CommitChanges()
            uzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", WebEcoSun.Meno)).Oid
        End Using
        W.Prihlas()
        Dim detail As New OrganizaciaDetailTesty(W)
        detail.Uloz("Forms/DetailUlohy.aspx", New Dictionary(Of String, String) From {{"ASPxTextBoxEditZadanie", "Objednať guľatinu"}, {"BASPxMemoPopisUlohy", "Smrek 20 m3"}})
        detail.Uloz("Forms/DetailSprava.aspx", New Dictionary(Of String, String) From {{"bASPxGridLookup2", uzivatel.ToString()}, {"bASPxMemo2", "Guľatina príde v piatok"}})
        Using uow As New UnitOfWorkEcoSun(W.Prostredie.App)
            Dim u = uow.FindObject(Of tUloha)(CriteriaOperator.Parse("Zadanie = ?", "Objednať guľatinu"))
            Assert.NotNull(u)
            Assert.Equal("Smrek 20 m3", u.PopisUlohy)
            Dim s = uow.FindObject(Of tSprava)(CriteriaOperator.Parse("Popis = ?", "Guľatina príde v piatok"))
            Assert.NotNull(s)
            Assert.Equal(uzivatel, s.Prijemca.Oid)
        End Using
        Assert.Contains("Objednať guľatinu", W.Text("Forms/GridUlohy.aspx"))
        Assert.Contains("Guľatina príde v piatok", W.Text("Forms/GridSpravy.aspx"))
    End Sub
End Class
