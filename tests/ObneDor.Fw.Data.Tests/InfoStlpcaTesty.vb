' The grid's column info (uPanelGrid InfoStlpca): the caption of a column given as a member path.
Public Class InfoStlpcaTesty
    <Fact>
    Public Sub CestaStlpcaDaPoslednyClenANazvyOdKonca()
        Using p As New Prostredie()
            Using uow As New UnitOfWorkSun(p.App)
                Dim ci = uow.GetClassInfo(GetType(tStlpec))
                Dim nazov As String = "", text As String = ""
                Dim m = SpravaDefaultDatabazy.ParsujMember("ZoznamStlpcov.Tabulka", ci, uow, nazov, text, p.App, eTypJazyka.Slovensky)
                Assert.Equal("Tabulka", m.Name)
                Assert.Equal("Tabulka «ZoznamStlpcov", nazov)
                ' A member with a display name shows it; a step that is missing gives no member.
                SpravaDefaultDatabazy.GetLanguage(ci.GetMember("TypPola"), nazov, text, p.App, eTypJazyka.Slovensky)
                Assert.Equal("Typ poľa", nazov)
                Assert.Null(SpravaDefaultDatabazy.ParsujMember("ZoznamStlpcov.Neexistuje", ci, uow, nazov, text, p.App))
            End Using
        End Using
    End Sub
End Class
