Option Strict Off

''' <summary>
''' 014's CRM letters (issue 20): the post's list (GridPosta) opened in the running main window from MenuCRM as
''' CrmOknaTesty opens its windows; a class of its own, as each start of the program runs in its own process.
''' </summary>
Public Class CrmPostaTesty

    ''' <summary>
    ''' With the CRM's letters module on, CRM -> Pošta opens GridPosta (all letters, the item the CRM menu offers); Nový
    ''' opens EditPosta, where the user enters the letter's date and subject and presses Uložiť a zavrieť. The letter is
    ''' found again in the list, and the database holds it as an incoming letter (the type a new record takes from the
    ''' list's view, Prijatá for all letters) of that date.
    ''' </summary>
    <Fact>
    Public Sub PrijataPosta_NovyList_NajdeSaVZoznameAVDatabaze()
        Dim datum As Date = Date.Today.AddDays(-2).AddHours(9)
        Using s As New EcoSunStart()
            Dim editOtvoreny As Boolean = False
            Dim vZozname As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The letters' module of the CRM is on (its parameter; a new database starts without it), and the
                        ' main window prepares its windows for the menu again (PripravOknaNaMenu), as it does at its start.
                        s.AppData.Nastavenia.Global.CrmModulyListovaPosta = True
                        okno.PripravOknaNaMenu()
                        Dim grid = CrmOknaTesty.OtvorZMenuCRM(okno, "BarCrmAgendyPosta", "GridPosta")
                        Dim panel = DirectCast(grid.Controls.Find("PanelGridPosta", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditPosta)(
                            Sub(f)
                                editOtvoreny = True
                                CrmOknaTesty.Zadaj(f, "BDateEditDatum", datum)
                                CrmOknaTesty.Zadaj(f, "BTextEditPredmet", "Objednávka osiva od Agrofarmy Hron")
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            CrmOknaTesty.Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditPosta)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        panel.RefreshGrid()
                        Application.DoEvents()
                        vZozname = Enumerable.Range(0, panel.GridView.RowCount).Any(Function(i) TryCast(panel.GridView.GetRow(i), tPosta)?.Predmet = "Objednávka osiva od Agrofarmy Hron")
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "the letter's edit window did not open")
            Assert.True(vZozname, "the letter is not in the list")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim posta = New XPCollection(Of tPosta)(uow).Single(Function(p) p.Predmet = "Objednávka osiva od Agrofarmy Hron")
                Assert.Equal(eTypPosty.Prijatá, posta.TypPosty)
                Assert.Equal(datum, posta.Datum)
            End Using
        End Using
    End Sub
End Class
