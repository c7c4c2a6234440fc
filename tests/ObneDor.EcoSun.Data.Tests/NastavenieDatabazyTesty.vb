''' <summary>
''' The database set-up at the program's start (KonverzieEcosun.Konvertuj): a new database, a second start,
''' an older database, on SQLite and on MariaDB/PostgreSQL servers started by the test.
''' </summary>
Partial Public Class NastavenieDatabazyTesty

    Private Shared Function Euro(uow As UnitOfWorkEcoSun) As tMena
        Return uow.FindObject(Of tMena)(CriteriaOperator.Parse("KodMeny = ?", "EUR"))
    End Function

    Private Shared Function Oasis(uow As UnitOfWorkEcoSun) As tNastaveniaOasisGlobal
        Return If(uow.FindObject(Of tNastaveniaOasisGlobal)(Nothing), New tNastaveniaOasisGlobal(uow))
    End Function

    ' A new environment gets the EcoSun database: the tables from the classes, the code lists (Inicializacia*),
    ' the year (its row and its own tables) and the data version.
    <Theory>
    <InlineData(eXPOProviders.SQLite)>
    <InlineData(eXPOProviders.MySQL)>
    <InlineData(eXPOProviders.PostgreSQL)>
    Public Sub NoveProstredieDostaneDatabazuEcoSun(provider As eXPOProviders)
        Using server = If(provider = eXPOProviders.SQLite, Nothing, If(provider = eXPOProviders.MySQL, ServerDatabazy.MariaDb(), ServerDatabazy.PostgreSql())),
              p As New EcoSunProstredie(provider, server)
            Dim rok = p.App.ROT.AppRok.Rok
            Assert.Equal(3865, p.App.AktualnaVerziaDat)
            Using uow As New UnitOfWorkEcoSun(p.App)
                Assert.Equal("euro", Euro(uow).Nazov)
                Assert.Equal(129, uow.FindObject(Of tCiselnikyData)(CriteriaOperator.Parse("Rok = ?", "ROKUNI")).EcoSun_CISELNIKY)
                Assert.Equal(3865, uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", rok)).VerziaDat)
                Assert.Equal($"tCiselnyRad_{rok}", p.App.DictionarySun.GetClassInfo(GetType(tCiselnyRad)).TableName)
                Assert.NotEmpty(New XPCollection(Of tCiselnyRad)(uow))
            End Using
        End Using
    End Sub

    ' A database stored at version 3823 is brought up: KonverziaV3824 (after saving an order the stock cards
    ' are not recounted) runs, the version becomes the needed one.
    <Fact>
    Public Sub StarsiaDatabazaPrejdeKonverziami()
        Using p As New EcoSunProstredie()
            Using uow As New UnitOfWorkEcoSun(p.App)
                Oasis(uow).PoUlozeniObjPrepocitatKarty = True
                uow.FindObject(Of tNastaveniaGlobal)(Nothing).VerziaDat = 3823
                uow.CommitChanges()
            End Using
            Assert.Equal(3823, p.App.AktualnaVerziaDat)
            p.Nastav()
            Using uow As New UnitOfWorkEcoSun(p.App)
                Assert.False(Oasis(uow).PoUlozeniObjPrepocitatKarty)
            End Using
            Assert.Equal(3865, p.App.AktualnaVerziaDat)
        End Using
    End Sub

    ' A second start finds the version stored: no code list is filled again, no KonverziaV* rule runs again.
    <Fact>
    Public Sub DruheSpustenieNicNeopakuje()
        Using p As New EcoSunProstredie()
            Using uow As New UnitOfWorkEcoSun(p.App)
                Dim mena = Euro(uow)
                mena.Nazov = "vlastné"
                mena.Save()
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
