''' <summary>
''' Checks XpViewSun over tUzivatel on a SQLite environment. Three users are saved, each with its
''' own commit so its Oid is known. A view with the Oid and LoginMeno columns and a StartsWith
''' criterion then selects the two logins beginning with "iv". Lookup by Oid finds only selected
''' rows. ToSql on a second view yields the SQL text, which names the table and inlines the literal.
''' </summary>
Public Class XpViewSunTesty
    <Fact>
    Public Sub XpViewSunVyberieRiadkyAUkazeSvojeSql()
        Using p As New Prostredie()
            Dim oidy As New Dictionary(Of String, Guid)
            Using uow As New UnitOfWorkSun(p.App)
                For Each meno In {"iva", "ivan", "olga"}
                    Dim u As New tUzivatel(uow) With {.LoginMeno = meno}
                    uow.CommitChanges()
                    oidy(meno) = u.Oid
                Next
                Dim kriterium = CriteriaOperator.Parse("StartsWith(LoginMeno, ?)", "iv")
                Dim view As New XpViewSun(uow, GetType(tUzivatel), "Oid;LoginMeno", kriterium)
                Assert.Equal(2, view.Count)
                Assert.Equal("ivan", view.FindViewRecordByOid(oidy("ivan"))("LoginMeno"))
                Assert.Null(view.FindViewRecordByOid(oidy("olga")))
                ' The SQL manager's view of the query: captured, not run.
                Dim sql = New XpViewSun(uow, GetType(tUzivatel), "Oid;LoginMeno", kriterium).ToSql()
                Assert.Contains("from ""tUzivatelBase""", sql)
                Assert.Contains("'iv'", sql)
            End Using
        End Using
    End Sub
End Class
