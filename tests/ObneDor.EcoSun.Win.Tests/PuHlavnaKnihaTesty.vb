' Enters one balanced internal document through the journal batch window and posts the batch. It
' then opens the general ledger and the period overview for account 211000 and reads the
' overview's rows. Account and kind Oids are created in a unit of work and entered into the edit
' form. Rule messages, ledger account numbers and overview rows are gathered inside Spusti and
' asserted after it returns.
Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 Pu general ledger (issue 22): the posted journal in "Hlavná kniha" and its period overview.</summary>
Public Class PuHlavnaKnihaTesty

    ''' <summary>
    ''' An internal document of 15 March, 211000 debit 100 € / 602000 credit 100 €, is entered in "Účtovná dávka" and posted with
    ''' "Zaúčtovať dávku" (as PuDennikTesty). "Hlavná kniha" clicked in MenuPU (GridHlavnaKniha) lists both accounts (and the result account 710);
    ''' on the 211000 row the user clicks "Prehľad HK za obdobie": FormHlavnaKnihaPrehlady opens on its period overview
    ''' panel (uPanelHlKnihaPrehladZaObd): March shows 100 € debit and a balance of 100 €, the opening
    ''' balance nothing, the end balance 100 €.
    ''' </summary>
    <Fact>
    Public Sub HlavnaKniha_PrehladZaObdobie_ObratyAZostatok()
        Using s As New EcoSunStart()
            Dim pravidla As New List(Of String)
            Dim vKnihe As New List(Of String)
            Dim prehlad As New List(Of String)
            Dim datum As Date
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim druhOid, ucet211, ucet602 As Object
                        ' The date is 15 March of the application's current year, so the document
                        ' falls in period 03 of the opened year.
                        datum = New Date(CInt(s.AppData.ROT.AppRok.Rok), 3, 15)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' The ID document kind is reused when it already exists; the
                            ' two-operand If evaluates the New only when the lookup returns
                            ' Nothing.
                            Dim druh = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'ID'")), New tDruhUctDokladu(uow) With {.Druh = "ID", .Nazov = "Interný doklad"})
                            ucet211 = PuDennikTesty.Ucet(uow, "211", "Pokladnica", "211000", "Hlavná pokladnica").Oid
                            ucet602 = PuDennikTesty.Ucet(uow, "602", "Tržby z predaja služieb", "602000", "Tržby za služby").Oid
                            uow.CommitChanges()
                            druhOid = druh.Oid
                        End Using
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        menu.BarManager.Items("BarPUUctovneKnihyDavka").PerformClick()
                        Dim davka = DirectCast(PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDavka)().FirstOrDefault()).Controls.Find("UPanelGridDennik", True).First(), uPanelGrid)
                        Dim hotovo As Boolean
                        Using KedSaOtvori(Of EditDennik)(Sub(f)
                                                             ' Fields are entered in order: kind, number and
                                                             ' date, then line one, 211000 with debit 100.
                                                             ' NovyClick starts line two, which gets 602000 with
                                                             ' credit 100, so the document balances.
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcDruh", druhOid)
                                                             PuDennikTesty.Zadaj(f, "BSpinEditCislo", 1D)
                                                             PuDennikTesty.Zadaj(f, "BDateEditDatum", datum)
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet211)
                                                             PuDennikTesty.Zadaj(f, "BCalcEditMD", 100D)
                                                             Prvok(Of ucPolozkyTlacitka)(f, "UcPolozkyTlacitka1").NovyClick()
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet602)
                                                             PuDennikTesty.Zadaj(f, "BCalcEditDL", 100D)
                                                             f.BarButtonItemUlozZavri.PerformClick()
                                                             hotovo = True
                                                         End Sub)
                            davka.BarButtonItemNovy.PerformClick()
                            ' Waits until the handler has run and no EditDennik window is still
                            ' visible before posting.
                            PuDennikTesty.Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of EditDennik)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        ' Rule messages raised during posting are collected. The scenario
                        ' continues anyway, and Assert.Empty checks them at the end.
                        Using ZachytPravidla(pravidla)
                            davka.BarManagerGrid.Items("BarButtonZauctovanie").PerformClick()
                        End Using
                        menu.BarManager.Items("BarPUUctovneKnihyHlavnaKniha").PerformClick()
                        Dim kniha As Form = PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridHlavnaKniha)().FirstOrDefault())
                        Assert.NotNull(kniha)
                        Dim panel = DirectCast(kniha.Controls.Find("uPanelGridHlavnaKniha", True).First(), uPanelGrid)
                        Dim riadok211 As Integer = -1
                        ' Scans every row to record all account numbers and the index of 211000.
                        ' If the account is not found, the index stays -1 and the next assertion
                        ' fails.
                        For i = 0 To panel.GridView.RowCount - 1
                            Dim r = DirectCast(panel.GridView.GetRow(i), tHlavnaKniha)
                            vKnihe.Add(r.Ucet?.Ucet)
                            If r.Ucet?.Ucet = "211000" Then riadok211 = i
                        Next
                        Assert.NotEqual(-1, riadok211)
                        panel.GridView.FocusedRowHandle = riadok211
                        Dim zatvorene As Boolean
                        Using KedSaOtvori(Of FormHlavnaKnihaPrehlady)(
                            Sub(f)
                                ' Waits for a GridControl named GridControl1 that already has a
                                ' data source; an unbound grid does not count.
                                Dim obd = PuDennikTesty.Cakaj(Function() f.Controls.Find("GridControl1", True).OfType(Of DevExpress.XtraGrid.GridControl)().FirstOrDefault(Function(g) g.DataSource IsNot Nothing))
                                For Each r As DataRow In DirectCast(obd.DataSource, DataTable).Rows
                                    ' Rows with a blank MaDat are skipped. Each kept row becomes
                                    ' "Mesiac|MaDat|Dal|Zostatok" with trimmed values, for example
                                    ' "Obdobie 03|100.00|0.00|100.00" under a dot-decimal culture.
                                    If r("MaDat").ToString().Trim() <> "" Then prehlad.Add(String.Join("|", r("Mesiac").ToString().Trim(), r("MaDat").ToString().Trim(), r("Dal").ToString().Trim(), r("Zostatok").ToString().Trim()))
                                Next
                                f.Close()
                                zatvorene = True
                            End Sub)
                            panel.BarManagerGrid.Items("BarButtonPrehHKzaObdo").PerformClick()
                        End Using
                        Assert.True(zatvorene, "the ledger overview did not open")
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            ' The ledger also lists the result account (710) that its generation fills.
            Assert.Contains("211000", vKnihe)
            Assert.Contains("602000", vKnihe)
            ' The expected amounts use the current culture with "#,##0.00", so they match the
            ' overview's text whatever the machine's separators are.
            Dim sto = (100D).ToString("#,##0.00")
            Dim nula = (0D).ToString("#,##0.00")
            ' The document's month (March): 100 debit, closing balance 100;
            ' nothing in the opening balance (period 0); the end balance 100.
            Assert.Contains($"Poč.stav|{nula}|{nula}|", prehlad)
            Assert.Contains($"Obdobie 03|{sto}|{nula}|{sto}", prehlad)
            ' Only the start of the end-balance row is compared (its label and the debit of 100);
            ' the later columns are not checked.
            Assert.Contains(prehlad, Function(r) r.StartsWith("Koncový stav|" & sto & "|"))
        End Using
    End Sub
End Class
