Option Strict Off

Imports System.Reflection
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 Ju windows (issues 22 and 27): the single-entry money journal opened from the JU menu.</summary>
Public Class JuOknaTesty

    ''' <summary>
    ''' The single-entry module is on (Moduly.Ju); the main window registers its windows through 039's JU bridge
    ''' (MostikWinJuDll: InicializujEditForm, InitMdiOkna) and every window item the JU menu shows is registered under
    ''' the key it carries. "Peňažný denník" is clicked in MenuJU: GridPenaznyDennikDoklad opens. The cash desk agenda
    ''' (its document kinds and number series) and the income movement "Tržba za tovar" (column 14) are the code lists the
    ''' user keeps elsewhere. In the grid the user picks the cash desk, Nový opens EditPenaznyDennik; the user enters the
    ''' date, 150 € income and the movement and presses Uložiť a zavrieť. The grid lists the document; the database holds
    ''' it as a cash receipt (PPD, the series' first number) of the month, with the program's classification: the
    ''' movement's kind (income raising the tax base), the 150 € split at the standard VAT rate (the fresh firm is a VAT
    ''' payer) into the base in the journal's column 14 and the VAT in column 25.
    ''' </summary>
    <Fact>
    Public Sub PenaznyDennik_NovyPrijem_UlozisaSKlasifikaciou()
        Using s As New EcoSunStart()
            Dim editOtvoreny As Boolean = False
            Dim pravidla As New List(Of String)
            Dim neregistrovane As New List(Of String)
            Dim vGride As New List(Of Decimal)
            Dim trzbaOid As Object = Nothing
            Dim datum As New Date(CInt(s.AppData.ROT.AppRok.RokuZaciatok.Year), 3, 12)
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim ppd = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'PPD'")), New tDruhUctDokladu(uow) With {.Druh = "PPD", .Nazov = "Príjmový pokladničný doklad"})
                            Dim vpd = If(uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = 'VPD'")), New tDruhUctDokladu(uow) With {.Druh = "VPD", .Nazov = "Výdavkový pokladničný doklad"})
                            Dim radPrijem As New tCiselnyRad(uow) With {.Nazov = "Príjmy pokladne", .MinCislo = 1001, .MaxCislo = 1999}
                            Dim radVydaj As New tCiselnyRad(uow) With {.Nazov = "Výdavky pokladne", .MinCislo = 2001, .MaxCislo = 2999}
                            Dim pokladna As New tAgendaPenaznyDennik(uow) With {.Kod = eJUagenda.Pokladna, .Cislo = "1", .Nazov = "Hlavná pokladňa",
                                .PrijemDruhDokladu = ppd, .VydajDruhDokladu = vpd, .PrijemCiselnyRad = radPrijem, .VydajCiselnyRad = radVydaj}
                            Dim trzba As New tPohybCleneniePenaznyDennik(uow) With {.DruhPohybu = "P01", .NazovPohybu = "Tržba za tovar"}
                            trzba.StlpecPohybu = eJUpohyb.PredajTovaru_14
                            uow.CommitChanges()
                            trzbaOid = trzba.Oid
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Ju = True
                        Assert.IsType(Of MostikWinJuDll)(MostikyWinEcosun.Instance.MostikJu)
                        MostikyWinEcosun.Instance.MostikJu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarJUUctovneKnihyDennik") Then
                            MostikyWinEcosun.Instance.MostikJu.InitMdiOkna(s.AppWin)
                        End If
                        Dim menu As New MenuJU(okno)
                        menu.NastavVisibility()
                        neregistrovane.AddRange(OknaMenuBezRegistracie(menu))
                        menu.BarManager.Items("BarJUUctovneKnihyDennik").PerformClick()
                        Dim grid As GridPenaznyDennikDoklad = Cakaj(Function() Application.OpenForms.OfType(Of GridPenaznyDennikDoklad)().FirstOrDefault())
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridPokDok", True).First(), uPanelGrid)
                        ' The cash desk is picked in the panel's agenda list.
                        Dim vyber = DirectCast(panel.BarManagerGrid.Items("BarEditItemVyberPokladne"), BarEditItem)
                        For Each polozka In DirectCast(vyber.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox).Items
                            If polozka.Value.ToString() = "1 Hlavná pokladňa" OrElse polozka.Value.ToString().Contains("Hlavná pokladňa") Then vyber.EditValue = polozka
                        Next
                        Using KedSaOtvori(Of EditPenaznyDennik)(
                            Sub(f)
                                editOtvoreny = True
                                Zadaj(f, "BDateEditDatum", datum)
                                Zadaj(f, "BCalcEditPrijem", 150D)
                                ' The movement is picked in its list (the row of "P01 - Tržba za tovar").
                                Zadaj(f, "BLookUpEditXpcPohyb", trzbaOid)
                                Application.DoEvents()
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            Using ZachytPravidla(pravidla)
                                panel.BarButtonItemNovy.PerformClick()
                                Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditPenaznyDennik)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                            End Using
                        End Using
                        Dim view = panel.GridView
                        For i = 0 To view.RowCount - 1
                            vGride.Add(DirectCast(view.GetRow(i), tPenaznyDennikDoklad).Prijem)
                        Next
                    End Sub)
            End Using
            Assert.Empty(neregistrovane)
            Assert.True(editOtvoreny, "the money journal's edit window did not open")
            Assert.Empty(pravidla)
            Assert.Equal({150D}, vGride)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim doklad = New XPCollection(Of tPenaznyDennikDoklad)(uow).Single()
                Assert.Equal("Hlavná pokladňa", doklad.AgendaDennik.Nazov)
                Assert.Equal("PPD", doklad.DruhDokladu.Druh)
                Assert.Equal(1001L, doklad.CisloDokladu)
                Assert.Equal(3, doklad.ObdobieMesiac)
                Assert.Equal(150D, doklad.Prijem)
                Dim pol = DirectCast(doklad.Polozky(0), tPenaznyDennik)
                Assert.Equal(datum, pol.Datum)
                Assert.Equal("P01", pol.PohybClenenie.DruhPohybu)
                Assert.Equal(eJUprijmyVydavky.PrijmyZvysujuceZakladDane, pol.PohybClenenie.PrijemVydaj)
                ' The fresh firm is a VAT payer: the 150 € hold 23 % VAT at the standard rate.
                Assert.Equal(121.95D, pol.Zaklad)
                Assert.Equal(28.05D, pol.Dph)
                Assert.Equal(121.95D, pol.S014)
                Assert.Equal(28.05D, pol.S025)
                Assert.Equal(0D, pol.S015)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The items of the JU menu that open a window (their click goes to the main window's ClickSpustForm) and that the
    ''' menu shows, whose key no window is registered under. "Definície SV DPH" is left out: no part holds a window for
    ''' the recapitulative statement's definitions (the PU menu shows the same item, unregistered too).
    ''' </summary>
    Private Shared Function OknaMenuBezRegistracie(menu As MenuJU) As List(Of String)
        Dim otvaraOkno As String() = {"BarPUCiselnikyOrganizacie_ItemClick", "BarPUv_ItemClick", "BarPU_ItemClick"}
        Dim rodic As New Dictionary(Of BarItem, BarItem)
        For Each i As BarItem In menu.BarManager.Items
            If TypeOf i Is BarCustomContainerItem Then
                For Each l As BarItemLink In DirectCast(i, BarCustomContainerItem).ItemLinks
                    rodic(l.Item) = i
                Next
            End If
        Next
        Dim udalost = GetType(BarItem).GetField("ItemClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim vysledok As New List(Of String)
        For Each i As BarItem In menu.BarManager.Items
            Dim d = DirectCast(udalost.GetValue(i), [Delegate])
            If d Is Nothing OrElse Not d.GetInvocationList().Any(Function(h) otvaraOkno.Contains(h.Method.Name)) Then Continue For
            Dim zobrazena = True
            Dim x As BarItem = i
            Do While x IsNot Nothing
                If x.Visibility = BarItemVisibility.Never Then zobrazena = False
                x = If(rodic.ContainsKey(x), rodic(x), Nothing)
            Loop
            If zobrazena AndAlso i.Name <> "BarJUDPHDefiniciaSV" AndAlso Not bMDIMain.Okna.ContainsKey(i.Name) Then vysledok.Add(i.Name)
        Next
        Return vysledok
    End Function

    ''' <summary>Types a value into the form's editor and leaves it (the binding writes it to the record).</summary>
    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub

    ''' <summary>Lets the window's messages run until podmienka gives something (up to a minute).</summary>
    Private Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T)) As T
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
