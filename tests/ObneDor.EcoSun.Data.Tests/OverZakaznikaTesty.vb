''' <summary>
''' AplikaciaDataEcosun.OverZakaznika asks the maker's customer service (DajApiUrl, reached through the
''' machine's web proxy) about the own organisation's ICO; the stand-in refuses every customer, and the
''' program's answer is that refusal, which the update window shows instead of opening.
''' </summary>
Public Class OverZakaznikaTesty

    <Fact>
    Public Sub ZamietnutyZakaznikDostaneOdmietnutie()
        Using p As New T041bProstredie()
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "35757442"}
                uow.CommitChanges()
                p.App.Nastavenia.Global.VlastnaOrganizacia = p.App.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
            End Using

            Dim vysledok = p.App.OverZakaznika()

            Assert.False(vysledok.Item1)
            Assert.Equal("Zákazník nie je overený.", vysledok.Item2)
            Dim poziadavka = Assert.Single(p.Ras.Requests)
            Assert.EndsWith("/overzakaznika?ico=35757442", poziadavka.Path)
        End Using
    End Sub
End Class
