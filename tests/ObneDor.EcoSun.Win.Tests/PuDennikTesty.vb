Option Strict Off

Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 Pu windows (issue 22): an accounting document entered in the batch, posted and shown in the journal.</summary>
Public Class PuDennikTesty

    ''' <summary>
    ''' The main window holds 012's bridge under the PU key (as PuOknaTesty). The chart of accounts holds 211000 (cash)
    ''' and 602000 (revenue) under their synthetic accounts, and the document kinds an internal document "ID": the code
    ''' lists the user keeps in "Účtovný rozvrh" and "Druhy účt. dokladov". "Účtovná dávka" is clicked in MenuPU
    ''' (GridDavka); Nový opens EditDennik. The user picks the kind, number 1, account 211000 and 100 € debit, adds a line
    ''' (the lines' strip's Nový), types the account 999999: the chart holds none, so the account lookup takes nothing and
    ''' the line has no account. The user picks 602000, enters 100 € credit and saves. "Zaúčtovať dávku" posts the batch;
    ''' "Denník" clicked in MenuPU (GridDennik) lists the two posted lines. The database holds the posted document,
    ''' balanced at 100 €, and the general ledger (generated on posting) the two accounts' year turnovers.
    ''' </summary>
    <Fact>
    Public Sub Dennik_InternyDokladZauctovany_ZobrazenyVDenniku()
        Using s As New EcoSunStart()
            Dim pravidla As New List(Of String)
            Dim odmietnute As New List(Of String)
            Dim vDenniku As New List(Of String)
            Dim druhOid, ucet211, ucet602 As Object
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim druh = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'ID'")), New tDruhUctDokladu(uow) With {.Druh = "ID", .Nazov = "Interný doklad"})
                            ucet211 = Ucet(uow, "211", "Pokladnica", "211000", "Hlavná pokladnica").Oid
                            ucet602 = Ucet(uow, "602", "Tržby z predaja služieb", "602000", "Tržby za služby").Oid
                            uow.CommitChanges()
                            druhOid = druh.Oid
                        End Using
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then
                            MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        End If
                        Dim menu As New MenuPU(okno)
                        menu.BarManager.Items("BarPUUctovneKnihyDavka").PerformClick()
                        Dim davka As Form = Cakaj(Function() Application.OpenForms.OfType(Of GridDavka)().FirstOrDefault())
                        Assert.NotNull(davka)
                        Dim panel = DirectCast(davka.Controls.Find("UPanelGridDennik", True).First(), uPanelGrid)
                        ' The document: 211000 debit, a new line (the lines' strip's Nový, F6), 602000 credit; posted.
                        Zapis(panel, Sub(f)
                                         Zadaj(f, "BLookUpEditXpcDruh", druhOid)
                                         Zadaj(f, "BSpinEditCislo", 1D)
                                         Zadaj(f, "BLookUpEditXpcUcet", ucet211)
                                         Zadaj(f, "BCalcEditMD", 100D)
                                         Prvok(Of ucPolozkyTlacitka)(f, "UcPolozkyTlacitka1").NovyClick()
                                         ' 999999 typed into the account: the chart holds no such account, the line gets none.
                                         CrmOknaTesty.Napis(f, "BLookUpEditXpcUcet", "999999")
                                         odmietnute.Add(If(f.EditObjectPol.Ucet?.Ucet, "-") & " " & If(Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BLookUpEditXpcUcet").EditValue, "-").ToString())
                                         Zadaj(f, "BLookUpEditXpcUcet", ucet602)
                                         Zadaj(f, "BCalcEditDL", 100D)
                                     End Sub)
                        Using ZachytPravidla(pravidla)
                            panel.BarManagerGrid.Items("BarButtonZauctovanie").PerformClick()
                        End Using
                        menu.BarManager.Items("BarPUUctovneKnihyDennik").PerformClick()
                        Dim dennik As Form = Cakaj(Function() Application.OpenForms.OfType(Of GridDennik)().FirstOrDefault())
                        Assert.NotNull(dennik)
                        Dim view = DirectCast(dennik.Controls.Find("UPanelGridDennik", True).First(), uPanelGrid).GridView
                        For i = 0 To view.RowCount - 1
                            Dim r = DirectCast(view.GetRow(i), tDennik)
                            vDenniku.Add(String.Format(Globalization.CultureInfo.InvariantCulture, "{0} {1:0.00} {2:0.00}", r.Ucet?.Ucet, r.MaDat, r.Dal))
                        Next
                    End Sub)
            End Using
            Assert.Empty(pravidla)
            Assert.Equal({"- -"}, odmietnute)
            Assert.Equal({"211000 100.00 0.00", "602000 0.00 100.00"}, vDenniku.OrderBy(Function(x) x))
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim doklad = New XPCollection(Of tDennikDoklad)(uow).Single()
                Assert.True(doklad.Zauctovane)
                Assert.Equal("ID", doklad.DruhDokladu.Druh)
                Assert.Equal(1L, doklad.CisloDokladu)
                Assert.Equal(100D, doklad.MaDat)
                Assert.Equal(100D, doklad.Dal)
                Assert.Equal(2, doklad.Polozky.Count)
                Dim kniha = New XPCollection(Of tHlavnaKniha)(uow).ToList()
                Assert.Contains(kniha, Function(k) k.Ucet.Ucet = "211000" AndAlso k.MaDatRok = 100D)
                Assert.Contains(kniha, Function(k) k.Ucet.Ucet = "602000" AndAlso k.DalRok = 100D)
            End Using
        End Using
    End Sub

    ''' <summary>Nový in the batch's panel opens EditDennik; vyplnit fills it in and Uložiť a zavrieť stores it.</summary>
    Private Shared Sub Zapis(panel As uPanelGrid, vyplnit As Action(Of EditDennik))
        Dim hotovo As Boolean = False
        Using KedSaOtvori(Of EditDennik)(Sub(f)
                                             vyplnit(f)
                                             f.BarButtonItemUlozZavri.PerformClick()
                                             hotovo = True
                                         End Sub)
            panel.BarButtonItemNovy.PerformClick()
            Cakaj(Function() If(hotovo AndAlso Not Application.OpenForms.OfType(Of EditDennik)().Any(Function(x) x.Visible), "zatvorene", Nothing))
        End Using
        Assert.True(hotovo, "the journal document's edit window did not open")
    End Sub

    ''' <summary>An analytic account under its synthetic account, as the chart of accounts holds it.</summary>
    Friend Shared Function Ucet(uow As UnitOfWorkEcoSun, synt As String, syntNazov As String, cislo As String, nazov As String) As tUcetAnalytika
        Dim s = If(uow.FindObject(Of tUcetSyntetika)(CriteriaOperator.Parse("Ucet = ?", synt)), New tUcetSyntetika(uow) With {.Ucet = synt, .Nazov = syntNazov})
        Return If(uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet = ?", cislo)), New tUcetAnalytika(uow) With {.Syntetika = s, .Ucet = cislo, .Nazov = nazov})
    End Function

    ''' <summary>Types a value into the form's editor and leaves it (the binding writes it to the record).</summary>
    Friend Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub

    ''' <summary>Lets the window's messages run until podmienka gives something (up to a minute).</summary>
    Friend Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T)) As T
        Dim koniec = Date.Now.AddSeconds(60)
        Do
            Dim v = podmienka()
            If v IsNot Nothing Then Return v
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop While Date.Now < koniec
        Return Nothing
    End Function
End Class

''' <summary>The journal line's account rule (issue 22), in a process of its own as every program start.</summary>
Public Class PuDennikUctyTesty

    ''' <summary>
    ''' A document whose second line is left without an account (211000 debit 100, a new line with 100 credit): Uložiť
    ''' a zavrieť is refused with the journal line's rule "Účet musí byť zadaný", the form stays open; closed without
    ''' saving, the database holds no document and no line.
    ''' </summary>
    <Fact>
    Public Sub Dennik_PolozkaBezUctu_Odmietnuta()
        Using s As New EcoSunStart()
            Dim pravidla As New List(Of String)
            Dim otvoreny As Boolean
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Dim druhOid, ucet211 As Object
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim druh = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'ID'")), New tDruhUctDokladu(uow) With {.Druh = "ID", .Nazov = "Interný doklad"})
                            ucet211 = PuDennikTesty.Ucet(uow, "211", "Pokladnica", "211000", "Hlavná pokladnica").Oid
                            uow.CommitChanges()
                            druhOid = druh.Oid
                        End Using
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUUctovneKnihyDavka") Then MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        Dim menu As New MenuPU(okno)
                        menu.BarManager.Items("BarPUUctovneKnihyDavka").PerformClick()
                        Dim panel = DirectCast(PuDennikTesty.Cakaj(Function() Application.OpenForms.OfType(Of GridDavka)().FirstOrDefault()).Controls.Find("UPanelGridDennik", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditDennik)(Sub(f)
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcDruh", druhOid)
                                                             PuDennikTesty.Zadaj(f, "BSpinEditCislo", 1D)
                                                             PuDennikTesty.Zadaj(f, "BLookUpEditXpcUcet", ucet211)
                                                             PuDennikTesty.Zadaj(f, "BCalcEditMD", 100D)
                                                             Prvok(Of ucPolozkyTlacitka)(f, "UcPolozkyTlacitka1").NovyClick()
                                                             PuDennikTesty.Zadaj(f, "BCalcEditDL", 100D)
                                                             Using ZachytPravidla(pravidla)
                                                                 f.BarButtonItemUlozZavri.PerformClick()
                                                                 PuDennikTesty.Cakaj(Function() If(pravidla.Count > 0, pravidla, Nothing))
                                                             End Using
                                                             otvoreny = f.Visible
                                                             ' Closed without saving: the question to save is answered No.
                                                             Dim odpoved = DevExpress.XtraEditors.XtraMessageBox.Answer
                                                             DevExpress.XtraEditors.XtraMessageBox.Answer = Function(t, c, b) DialogResult.No
                                                             f.Close()
                                                             DevExpress.XtraEditors.XtraMessageBox.Answer = odpoved
                                                         End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            PuDennikTesty.Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditDennik)().Any(), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.Contains("Critical: Účet musí byť zadaný", pravidla)
            Assert.True(otvoreny)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Assert.Empty(New XPCollection(Of tDennikDoklad)(uow))
                Assert.Empty(New XPCollection(Of tDennik)(uow))
            End Using
        End Using
    End Sub
End Class
