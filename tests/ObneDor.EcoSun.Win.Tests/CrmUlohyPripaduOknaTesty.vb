Option Strict Off

''' <summary>
''' 014's CRM business case with its tasks (issue 20), opened in the running main window as CrmOknaTesty opens its
''' windows; a class of its own, as each start of the program runs in its own process.
''' </summary>
Public Class CrmUlohyPripaduOknaTesty

    ''' <summary>
    ''' CRM -> Obchodné prípady, Nový: the user enters the case's description, clicks its "Úlohy" tab and there adds two
    ''' tasks (Nový in the tab's task list opens EditUlohaN): the first stays open, the second is ticked done. Uložiť a
    ''' zavrieť on the case. The case is not done; its task list holds both tasks, one of them done (its activities).
    ''' </summary>
    <Fact>
    Public Sub ObchodnyPripad_DveUlohyJednaDokoncena_StavPripaduSedisUlohami()
        Dim s = New EcoSunStart()
        Using s
            Dim riadky As Integer = -1
            Dim edit = CrmOknaTesty.OtvorNovyZMenu(s, "BarCrmAgendyObchodnePripady", "GridPripadObchod", "UPanelGridProjekt",
                Sub(f)
                    CrmOknaTesty.Zadaj(f, "BTextEditPopis", "Rekonštrukcia kotolne")
                    Dim karty = Prvok(Of DevExpress.XtraTab.XtraTabControl)(f, "BXtraTabControl1")
                    karty.SelectedTabPage = karty.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().First(Function(p) p.Name = "tabUlohy")
                    Application.DoEvents()
                    Dim ulohy = CrmOknaTesty.Vsetky(karty.SelectedTabPage).OfType(Of uPanelGridUloha)().First()
                    NovaUloha(ulohy, "Obhliadka kotolne", False)
                    NovaUloha(ulohy, "Ponuka na kotol", True)
                    riadky = ulohy.GridView.RowCount
                End Sub)
            Assert.Equal("EditPripadObchod", edit)
            Assert.Equal(2, riadky)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim pripad = New XPCollection(Of tPripad)(uow).First(Function(o) o.Popis = "Rekonštrukcia kotolne")
                Assert.False(pripad.Dokoncene)
                Assert.True(pripad.MaUlohy)
                Assert.Equal({"Obhliadka kotolne", "Ponuka na kotol"}, pripad.Ulohy.Cast(Of tUloha)().Select(Function(u) u.Zadanie).OrderBy(Function(z) z))
                Assert.Equal({"Ponuka na kotol"}, pripad.Aktivity.Select(Function(u) u.Zadanie))
            End Using
        End Using
    End Sub

    ''' <summary>Nový in the case's task list; in EditUlohaN the user enters the task and, for a closed one, ticks it done; Uložiť a zavrieť.</summary>
    Private Shared Sub NovaUloha(ulohy As uPanelGrid, zadanie As String, dokoncena As Boolean)
        Dim otvorena As Boolean = False
        Using KedSaOtvori(Of EditUlohaN)(
            Sub(u)
                otvorena = True
                CrmOknaTesty.Zadaj(u, "BTextEditZadanie", zadanie)
                If dokoncena Then CrmOknaTesty.Zadaj(u, "BCheckDokoncena", True)
                u.BarButtonItemUlozZavri.PerformClick()
            End Sub)
            ulohy.BarButtonItemNovy.PerformClick()
            CrmOknaTesty.Cakaj(Function() If(otvorena AndAlso Not Application.OpenForms.OfType(Of EditUlohaN)().Any(Function(x) x.Visible), "zatvorena", Nothing))
        End Using
        Assert.True(otvorena, "EditUlohaN did not open from the case's task list")
    End Sub
End Class
