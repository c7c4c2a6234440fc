' Enters and posts the same two-line internal document as the journal print test, then saves a
' closing statement with definition Pod2014 for periods 1 to 12 and runs "Nápočet výkazu" on it.
' Rule messages from posting, saving and computing go into pravidla, and message-box questions go
' into otazky; both lists must stay empty. The computed values are read straight from the window's
' grids: row 72's Netto on the balance sheet and row 5's AktStav on the income statement, both
' expected to be 100.00.
Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 Pu windows (issue 22): a closing statement computed from the posted journal.</summary>
Public Class PuUctZavierkaVypocetTesty

    ''' <summary>
    ''' An internal document 211000 debit 100 € / 602000 credit 100 € is entered in "Účtovná dávka" and posted with
    ''' "Zaúčtovať dávku" (as PuDennikTesty). In "Účtovné závierky" Nový opens EditUctZav: definition Pod2014, periods 1
    ''' to 12, Uložiť a zavrieť; the statements' panel's "Nápočet výkazu" computes it. The balance sheet's panel shows row
    ''' 72 "Peniaze (211+213)" at 100 €; on the Výsledovka tab, row 5 "Tržby z predaja služieb (602, 606)" at 100 €.
    ''' </summary>
    <Fact>
    Public Sub UctovneZavierky_Napocet_RiadkyZHlavnejKnihy()
        Using s As New EcoSunStart()
            Dim pravidla As New List(Of String)
            Dim otazky As New List(Of String)
            ' Both are set inside the callback. The ?. operator leaves a value Nothing when its
            ' row is not found, and the final assert then fails.
            Dim suvaha, vysledovka As String
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim druhOid, ucet211, ucet602 As Object
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' Reuses an existing "ID" kind or creates one, so the test does not
                            ' depend on the seeded data.
                            Dim druh = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'ID'")), New tDruhUctDokladu(uow) With {.Druh = "ID", .Nazov = "Interný doklad"})
                            ucet211 = PuDennikTesty.Ucet(uow, "211", "Pokladnica", "211000", "Hlavná pokladnica").Oid
                            ucet602 = PuDennikTesty.Ucet(uow, "602", "Tržby z predaja služieb", "602000", "Tržby za služby").Oid
                            ' The kind and both accounts are committed before any window opens.
                            uow.CommitChanges()
                            druhOid = druh.Oid
                        End Using
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        ' Skips InitMdiOkna when an earlier test in the same run already
                        ' registered the batch window.
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        menu.BarManager.Items("BarPUUctovneKnihyDavka").PerformClick()
                        Dim davka = DirectCast(PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDavka)().FirstOrDefault()).Controls.Find("UPanelGridDennik", True).First(), uPanelGrid)
                        Dim hotovo As Boolean
                        ' Debit 100 to 211000 on the first line and credit 100 to 602000 on a
                        ' second line added with NovyClick.
                        Using KedSaOtvori(Of EditDennik)(Sub(f)
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcDruh", druhOid)
                                                             PuDennikTesty.Zadaj(f, "BSpinEditCislo", 1D)
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet211)
                                                             PuDennikTesty.Zadaj(f, "BCalcEditMD", 100D)
                                                             Prvok(Of ucPolozkyTlacitka)(f, "UcPolozkyTlacitka1").NovyClick()
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet602)
                                                             PuDennikTesty.Zadaj(f, "BCalcEditDL", 100D)
                                                             f.BarButtonItemUlozZavri.PerformClick()
                                                             hotovo = True
                                                         End Sub)
                            davka.BarButtonItemNovy.PerformClick()
                            PuDennikTesty.Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of EditDennik)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' Only posting is captured here; entering the document ran outside
                        ' ZachytPravidla.
                        Using ZachytPravidla(pravidla)
                            davka.BarManagerGrid.Items("BarButtonZauctovanie").PerformClick()
                        End Using
                        menu.BarManager.Items("BarPUVykazyUctZavierka").PerformClick()
                        Dim grid As Form = PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = "GridUctZavVykaz"))
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridVykaz", True).First(), uPanelGrid)
                        ' The current delegate is kept so Finally can restore it. Until then every
                        ' question is recorded and answered Yes, so no modal box stops the test.
                        Dim odpoved = DevExpress.XtraEditors.XtraMessageBox.Answer
                        DevExpress.XtraEditors.XtraMessageBox.Answer = Function(t, c, b)
                                                                           otazky.Add(t)
                                                                           Return DialogResult.Yes
                                                                       End Function
                        Try
                            Using KedSaOtvori(Of EditUctZav)(Sub(f)
                                                                 Dim definicia = Prvok(Of DevExpress.XtraEditors.LookUpEditBase)(f, "BLookUpEditDefinicia")
                                                                 ' The definition is located by its description in
                                                                 ' the lookup's data source and written through the
                                                                 ' editor's bindings.
                                                                 definicia.ItemIndex = definicia.Properties.GetDataSourceRowIndex("Popis", "Účtovná závierka podnikateľov platná od 1.1.2014")
                                                                 For Each b As Binding In definicia.DataBindings
                                                                     b.WriteValue()
                                                                 Next
                                                                 PuDennikTesty.Zadaj(f, "BLookUpEditObdOd", 1)
                                                                 PuDennikTesty.Zadaj(f, "BLookUpEditObdDo", 12)
                                                                 Application.DoEvents()
                                                                 f.BarButtonItemUlozZavri.PerformClick()
                                                             End Sub)
                                Using ZachytPravidla(pravidla)
                                    panel.BarButtonItemNovy.PerformClick()
                                    ' Waits until no EditUctZav is visible, that is, until the
                                    ' statement is saved and its form has closed.
                                    PuDennikTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditUctZav)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                    ' Focuses the statement just saved, so "Nápočet výkazu"
                                    ' computes that one.
                                    panel.GridView.FocusedRowHandle = 0
                                    panel.BarManagerGrid.Items("BarButtonNapocet").PerformClick()
                                End Using
                            End Using
                        Finally
                            ' Restored even when a step throws, so later tests see the original
                            ' delegate.
                            DevExpress.XtraEditors.XtraMessageBox.Answer = odpoved
                        End Try
                        Application.DoEvents()
                        ' The invariant culture gives "100.00" on any machine, whatever its
                        ' decimal separator.
                        suvaha = Riadok(grid, "UPanelGridSuvaha", 72)?.Netto.ToString("0.00", Globalization.CultureInfo.InvariantCulture)
                        ' The income statement's tab is clicked.
                        Dim clen = Function(n As String) grid.GetType().GetProperty(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(grid)
                        clen("TabbedControlGroup1").SelectedTabPage = clen("grpVysledovka")
                        Application.DoEvents()
                        ' The tab is selected and messages are pumped first, so the income
                        ' statement's grid is loaded before row 5 is read.
                        vysledovka = Riadok(grid, "UPanelGridVysledovka", 5)?.AktStav.ToString("0.00", Globalization.CultureInfo.InvariantCulture)
                    End Sub)
            End Using
            ' Joining both lists lets a single assert show every captured message and question.
            Assert.Empty(pravidla.Concat(otazky))
            ' 100 debited to 211000 is expected under money on row 72, and 100 credited to 602000
            ' under service revenue on row 5.
            Assert.Equal({"100.00", "100.00"}, {suvaha, vysledovka})
        End Using
    End Sub

    ''' <summary>The statement's row with the given number, as the panel's grid lists it.</summary>
    Private Shared Function Riadok(grid As Form, panel As String, cislo As Decimal) As tUctZavRiadok
        Dim view = DirectCast(grid.Controls.Find(panel, True).First(), uPanelGrid).GridView
        ' Scans the view's rows by visible index and returns the first tUctZavRiadok whose
        ' definition has that row number. Rows of other types become Nothing and are skipped;
        ' Nothing is returned when no row matches.
        Return Enumerable.Range(0, view.RowCount).Select(Function(i) TryCast(view.GetRow(i), tUctZavRiadok)).FirstOrDefault(Function(r) r IsNot Nothing AndAlso r.Definicia.CisloRiadku = cislo)
    End Function
End Class
