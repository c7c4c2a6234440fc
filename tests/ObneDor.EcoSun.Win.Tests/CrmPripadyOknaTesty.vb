Option Strict Off

''' <summary>
''' 014's CRM business cases (issue 20), opened in the running main window as CrmOknaTesty opens its windows; a class of
''' its own, as each start of the program runs in its own process.
''' </summary>
Public Class CrmPripadyOknaTesty

    ''' <summary>
    ''' CRM -> Obchodné prípady opens the business cases' list (GridPripadObchod); Nový opens EditPripadObchod (the list's
    ''' panel knows its kind, so FormVyberNovehoPripadu is not asked); the user enters the description and presses
    ''' Uložiť a zavrieť. The case is then in the database.
    ''' </summary>
    <Fact>
    Public Sub ObchodnePripady_NovyPripad_UlozisaDoDatabazy()
        Dim s = New EcoSunStart()
        Using s
            Dim edit = CrmOknaTesty.OtvorNovyZMenu(s, "BarCrmAgendyObchodnePripady", "GridPripadObchod", "UPanelGridProjekt",
                Sub(f)
                    CrmOknaTesty.Zadaj(f, "BTextEditPopis", "Dodávka tepelného čerpadla")
                End Sub)
            Assert.Equal("EditPripadObchod", edit)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim pripad = New XPCollection(Of tPripad)(uow).FirstOrDefault(Function(o) o.Popis = "Dodávka tepelného čerpadla")
                Assert.NotNull(pripad)
            End Using
        End Using
    End Sub
End Class
