''' <summary>
''' Starts a HeartBeat for the logged-in user and polls the database every 100 ms, for up to ten
''' seconds, for the tHeartBeat row it writes in the background. Koniec then leaves a single row
''' whose sPcName is "*" and whose time is earlier than the live row's.
''' </summary>
Public Class HeartBeatTesty
    <Fact>
    Public Sub HeartBeatZapiseRiadokAKoniecHoOznaci()
        Using p As New Prostredie()
            Dim ja = p.Prihlas("admin")
            Dim hb As New HeartBeat(p.App)
            ' PcName carries the machine's IP in brackets; here it is the loopback address.
            Assert.Contains("[IP:127.0.0.1]", HeartBeat.PcName)
            hb.Start()
            Dim riadok As tHeartBeat = Nothing
            Dim koniec = Now.AddSeconds(10)
            While riadok Is Nothing AndAlso Now < koniec
                Threading.Thread.Sleep(100)
                Using uow As New UnitOfWorkSun(p.App)
                    riadok = uow.FindObject(Of tHeartBeat)(CriteriaOperator.Parse("UzivatelOid = ?", ja.Oid))
                End Using
            End While
            Assert.NotNull(riadok)
            Assert.Equal(HeartBeat.PcName, riadok.sPcName)
            hb.Koniec(p.App)
            Using uow As New UnitOfWorkSun(p.App)
                Dim vsetky = New XPCollection(Of tHeartBeat)(uow).ToList()
                Assert.Equal("*", Assert.Single(vsetky).sPcName)
                Assert.True(vsetky(0).DatumCas < riadok.DatumCas)
            End Using
        End Using
    End Sub
End Class
