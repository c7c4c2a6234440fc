' Drives the PU journal print from end to end. It seeds a document kind, two accounts and the own
' organization, writes a minimal journal template, then enters and posts a two-line internal
' document through the batch window. Next it selects every row in the journal window and calls
' VolajTlacak for node 802. The TlacakForm handler, registered before that call, records which
' print panel appears, opens the preview and captures its page text, which the asserts then check.
Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 Pu print (issue 22): the journal printed from its window through the PU print tree.</summary>
Public Class PuTlacDennikaTesty

    ''' <summary>
    ''' An internal document 211000 debit 100 / 602000 credit 100 is entered in "Účtovná dávka" and posted (as
    ''' PuDennikTesty), the company's own organization set. "Denník" clicked in MenuPU (GridDennik) lists its lines; the user marks them and prints the journal
    ''' for its panel as AplikaciaWinEcoSun.VolajTlacak starts the PU print (012's MostikWinPuDll.SpustiTlacak, the print
    ''' tree TlacakObjektPu): "Účtovný denník" (802, its records "Aktuálny (vybrané záznamy)", TlacakPuUctovnyPredpis over the report RPT_PU_UctovnyDennik, whose
    ''' template the report folder holds as a product ships it), Náhľad. The preview's document holds the two lines.
    ''' </summary>
    <Fact>
    Public Sub Dennik_TlacUctovnehoDennika_NahladDrziZapis()
        Using s As New EcoSunStart()
            ' The TlacakForm handler fills these, and they are read after Spusti returns; they
            ' stay Nothing if the print window or the preview never opens.
            Dim tlacak As String = Nothing
            Dim text As String = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim druhOid, ucet211, ucet602 As Object
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            ' Reuses an "ID" kind if one already exists, otherwise creates it in
                            ' the same unit of work, so the test runs with or without one in the
                            ' seeded data.
                            Dim druh = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'ID'")), New tDruhUctDokladu(uow) With {.Druh = "ID", .Nazov = "Interný doklad"})
                            ucet211 = PuDennikTesty.Ucet(uow, "211", "Pokladnica", "211000", "Hlavná pokladnica").Oid
                            ucet602 = PuDennikTesty.Ucet(uow, "602", "Tržby z predaja služieb", "602000", "Tržby za služby").Oid
                            ' The company's own organization (the global settings' "Vlastná firma"), which the reports head with.
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            ' One commit persists the kind, both accounts and the organization.
                            ' VolajTlacak is then read back through the global settings' own
                            ' session, so the setting holds an object of that session rather than
                            ' of this unit of work.
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                            druhOid = druh.Oid
                        End Using
                        ' The template is written before the print runs, so VolajTlacak finds it
                        ' in the report folder.
                        Sablona(s)
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        ' InitMdiOkna is skipped when an earlier test in the same run already
                        ' registered the batch window.
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        menu.BarManager.Items("BarPUUctovneKnihyDavka").PerformClick()
                        Dim davka = DirectCast(PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDavka)().FirstOrDefault()).Controls.Find("UPanelGridDennik", True).First(), uPanelGrid)
                        Dim hotovo As Boolean
                        ' Fills the first line with the kind, number, account 211000 and debit
                        ' 100. NovyClick then adds a second line with account 602000 and credit
                        ' 100, so the document balances before it is saved.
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
                            ' Waits until the handler has run and no EditDennik is visible, so the
                            ' document is saved before the batch is posted.
                            PuDennikTesty.Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of EditDennik)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                        davka.BarManagerGrid.Items("BarButtonZauctovanie").PerformClick()
                        menu.BarManager.Items("BarPUUctovneKnihyDennik").PerformClick()
                        Dim dennik As Form = PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDennik)().FirstOrDefault())
                        Dim panel = DirectCast(dennik.Controls.Find("UPanelGridDennik", True).First(), uPanelGrid)
                        ' The report prints the selected records, so every row is selected first;
                        ' the row count is printed to help diagnose a failure.
                        panel.GridView.SelectAll()
                        Console.WriteLine("Denník: " & panel.GridView.RowCount & " riadkov")
                        ' The handler fires when VolajTlacak opens TlacakForm, so the Using has to
                        ' wrap that call.
                        Using KedSaOtvori(Of TlacakForm)(
                            Sub(f)
                                Try
                                    Console.WriteLine("Tlačák: " & f.Text)
                                    ' DoEvents lets the panel switch finish before the window's
                                    ' controls are searched for TlacakPuUctovnyPredpis.
                                    f.PrepniNod(802)
                                    Application.DoEvents()
                                    Dim p = CrmOknaTesty.Vsetky(f).OfType(Of TlacakPuUctovnyPredpis)().FirstOrDefault()
                                    tlacak = If(p Is Nothing, "none", p.GetType.Name)
                                    ' Náhľad (the window keeps its buttons locked after the switch of panels: its click).
                                    Try
                                        ' OnClick is protected, so it is invoked by reflection. An
                                        ' error in the preview arrives wrapped in
                                        ' TargetInvocationException; its inner exception is
                                        ' printed, and the test continues to its asserts.
                                        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Prvok(Of Control)(f, "cmdNahlad"), {EventArgs.Empty})
                                    Catch ex As Reflection.TargetInvocationException
                                        Console.WriteLine("Náhľad: " & ex.InnerException.ToString())
                                    End Try
                                    ' Cakaj gives Nothing after its 60-second timeout, so text
                                    ' stays Nothing and Assert.NotNull fails.
                                    Dim n = PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of frmReportPreview)().FirstOrDefault())
                                    If n IsNot Nothing Then
                                        Dim ps = Prvok(Of DevExpress.XtraPrinting.Control.PrintControl)(n, "PrintControl1").PrintingSystem
                                        ' Pages are joined with line feeds; the Contains asserts
                                        ' below rely on each row's cells arriving tab-separated.
                                        text = String.Join(vbLf, ps.Pages.Select(Function(x) x.GetText()))
                                        n.Close()
                                    End If
                                Finally
                                    ' Closes the print window even if the switch or the preview
                                    ' throws, so VolajTlacak can return.
                                    f.Close()
                                End Try
                            End Sub)
                            Try
                                ' Print errors are printed instead of rethrown, so the asserts
                                ' report what is missing.
                                s.AppWin.VolajTlacak(panel, 802, Nothing, eAplikaciaTyp.Pu)
                            Catch ex As Exception
                                Console.WriteLine("Tlač: " & ex.ToString())
                            End Try
                        End Using
                    End Sub)
            End Using
            Console.WriteLine("Náhľad: " & text & " / " & String.Join(" | ", s.Hlasky))
            Assert.Equal("TlacakPuUctovnyPredpis", tlacak)
            Assert.NotNull(text)
            ' The {0:N2} format under the current culture turns 100 into "100,00" and the empty
            ' side into "0,00".
            Assert.Contains("211000" & vbTab & "100,00" & vbTab & "0,00", text)
            Assert.Contains("602000" & vbTab & "0,00" & vbTab & "100,00", text)
        End Using
    End Sub

    ''' <summary>The journal report's template (the report folder's RPT_PU_UctovnyDennik.repx): a line per journal line with
    ''' its account, debit and credit.</summary>
    Private Shared Sub Sablona(s As EcoSunStart)
        Dim subor = s.AppData.Cesty.DefaultDir(Cesty.eTypDefault.Report, EnumDefDir.GlobalnyAdresar) & "RPT_PU_UctovnyDennik.repx"
        Using r As New DevExpress.XtraReports.UI.XtraReport()
            Dim detail As New DevExpress.XtraReports.UI.DetailBand With {.HeightF = 20}
            Dim x As Single = 0
            ' Places three 150-wide labels at x = 0, 150 and 300: the account number unformatted,
            ' then debit and credit with two decimals.
            For Each pole In {"Ucet.Ucet", "MaDat", "Dal"}
                Dim l As New DevExpress.XtraReports.UI.XRLabel With {.WidthF = 150, .HeightF = 20, .LeftF = x}
                l.DataBindings.Add("Text", Nothing, pole, If(pole = "Ucet.Ucet", "", "{0:N2}"))
                detail.Controls.Add(l)
                x += 150
            Next
            r.Bands.Add(detail)
            r.SaveLayout(subor)
        End Using
    End Sub
End Class
