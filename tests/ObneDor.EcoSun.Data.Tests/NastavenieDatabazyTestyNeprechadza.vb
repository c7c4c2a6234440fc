' The set-up cases that do not pass yet (out of the test build, t041c item group): the second start on SQLite
' (the code lists come back filled: EUR is "euro" again) and the new environment on a PostgreSQL server.
Partial Public Class NastavenieDatabazyTesty

    <Theory>
    <InlineData(eXPOProviders.PostgreSQL)>
    Public Sub NoveProstredieDostaneDatabazuEcoSunNaServeri(provider As eXPOProviders)
        NoveProstredieDostaneDatabazuEcoSun(provider)
    End Sub

    ' A second start finds the version stored: no code list is filled again, no KonverziaV* rule runs again.
    <Fact>
    Public Sub DruheSpustenieNicNeopakuje()
        Using p As New EcoSunProstredie()
            Using uow As New UnitOfWorkEcoSun(p.App)
                Euro(uow).Nazov = "vlastné"
                Oasis(uow).PoUlozeniObjPrepocitatKarty = True
                uow.CommitChanges()
            End Using
            p.Nastav()
            Using uow As New UnitOfWorkEcoSun(p.App)
                Assert.Equal("vlastné", Euro(uow).Nazov)
                Assert.True(Oasis(uow).PoUlozeniObjPrepocitatKarty)
            End Using
            Assert.Equal(3865, p.App.AktualnaVerziaDat)
        End Using
    End Sub

End Class
