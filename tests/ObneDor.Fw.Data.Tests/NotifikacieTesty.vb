''' <summary>
''' Creates a general notification through tUdalostZaznam.VytvorAUlozNotifikaciu and reads back
''' every record flagged JeNotifikacia.
''' </summary>
Public Class NotifikacieTesty

    ' A general notice: one unseen event record flagged as a notice for each user the setting names (unknown logins skipped).
    <Fact>
    Public Sub VseobecnaNotifikacia_PreKazdehoMenovanehoPouzivatela()
        Using p As New Prostredie()
            p.Prihlas("jana")
            p.Prihlas("peter")
            ' The user list mixes semicolons and commas with spaces. Two records result, for jana
            ' and peter, so both separators split the list and the spaces are trimmed.
            Dim prva = tUdalostZaznam.VytvorAUlozNotifikaciu(p.App, True, eUdalostZaznamuTyp.Ziadna, eUdalostZaznamu.Import, "Tabulka", "Chyba importu", "jana; nikto,peter")
            Assert.NotNull(prva)
            Using uow As New UnitOfWorkSun(p.App)
                Dim notifikacie = New XPCollection(Of tUdalostZaznam)(uow, CriteriaOperator.Parse("JeNotifikacia = ?", True)).ToList()
                Assert.Equal(2, notifikacie.Count)
                ' Sorting the logins makes the check independent of load order.
                Assert.Equal({"jana", "peter"}, notifikacie.Select(Function(n) n.Uzivatel.LoginMeno).OrderBy(Function(l) l).ToArray())
                Assert.All(notifikacie, Sub(n)
                                            Assert.False(n.Zobrazene)
                                            Assert.Equal("Chyba importu", n.Poznamka)
                                            Assert.Equal(eUdalostZaznamu.Import, n.Udalost)
                                        End Sub)
            End Using
        End Using
    End Sub
End Class
