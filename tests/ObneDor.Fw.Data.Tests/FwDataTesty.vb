Public Class FwDataTesty

    <Fact>
    Public Sub DatoveProstredieUlozANacitajPouzivatela()
        Using p As New Prostredie()
            Using uow As New UnitOfWorkSun(p.App)
                Dim u As New tUzivatel(uow) With {.LoginMeno = "jano", .Heslo = "tajne"}
                uow.CommitChanges()
            End Using
            Using uow As New UnitOfWorkSun(p.App)
                Dim u = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "jano"))
                Assert.NotNull(u)
                Assert.Equal("tajne", u.Heslo)
            End Using
        End Using
    End Sub

End Class
