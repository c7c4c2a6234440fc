Option Strict Off

Imports ObneDor.EcoSun.Win.Pu

''' <summary>The 012 Pu windows (issue 22): a depreciated asset entered in "Odpisovaný majetok" and its depreciation plan.</summary>
Public Class PuMajetokTesty

    ''' <summary>
    ''' The main window holds 012's bridge under the PU key, which registers the module's windows (as PuOknaTesty), and
    ''' opens "Odpisovaný majetok" as its menu item does (GridOdpisovanyMajetok). Nový opens the asset card
    ''' (EditOdpisovanyMajetok): the user enters its name and kind (1-13, computers); on the card's "Pohyby" tab, Nový
    ''' opens EditPohybMajetok: the placing into use (01) on 15 April of the year, 3600.00, tax and accounting group 1,
    ''' straight-line, prorated first year. Saving the card lets it build its plan (tPohybMajetok.OnSaved,
    ''' tOdpisovanyMajetok.PrepocetOdpisov): group 1 depreciates over 4 years, so 900.00 a year, 9/12 of it (675.00) in
    ''' the first year from April and the remaining 225.00 in the fifth. (The accounting plan and its monthly records,
    ''' which the period's posting takes, are computed only with the PU licence; demo mode has none.)
    ''' </summary>
    <Fact>
    Public Sub OdpisovanyMajetok_Zaradenie_VytvoriOdpisovyPlan()
        Using s As New EcoSunStart()
            Dim rok As Integer = 0
            Dim pravidla As New List(Of String)
            Dim kartaUlozena As Boolean = False
            Dim pohybUlozeny As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        rok = s.AppData.ROT.AppRok.Rok
                        ' The own organisation (the first set-up names it; the card's places and persons are its own).
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim firma As New tOrganizacia(uow) With {.Nazov = "Vlastná firma s.r.o.", .ICO = "31333532"}
                            uow.CommitChanges()
                            s.AppData.Nastavenia.Global.VlastnaOrganizacia = s.AppData.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
                        End Using
                        s.AppData.Nastavenia.Global.PuModulyMajetok = True
                        MostikyWinEcosun.Instance.Mostiky(eAplikaciaTypEcosun.PuDll) = New MostikWinPuDll()
                        MostikyWinEcosun.Instance.MostikPu.InicializujEditForm()
                        If Not bMDIMain.Okna.ContainsKey("BarPUMajetokOdpisovany") Then
                            MostikyWinEcosun.Instance.MostikPu.InitMdiOkna(s.AppWin)
                        End If
                        Dim polozka As New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarPUMajetokOdpisovany"}
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(polozka, Nothing))
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = "GridOdpisovanyMajetok"))
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridMajetok", True).First(), uPanelGrid)
                        Using ZachytPravidla(pravidla)
                            Using KedSaOtvori(Of EditOdpisovanyMajetok)(
                                Sub(f)
                                    Zadaj(f, "BTextEditNazov", "Notebook")
                                    Vyber(f, "BLookUpEditDruh", "Polozka", "1-13")
                                    ' The card's "Pohyby" tab: Nový opens the movement form for this card.
                                    Dim karty = Prvok(Of DevExpress.XtraTab.XtraTabControl)(f, "BXtraTabControlZalozky")
                                    karty.SelectedTabPage = karty.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().First(Function(p) p.Name = "tabPohyby")
                                    Application.DoEvents()
                                    Dim pohyby = CrmOknaTesty.Vsetky(karty.SelectedTabPage).OfType(Of uPanelGrid)().First()
                                    Using KedSaOtvori(Of EditPohybMajetok)(
                                        Sub(fp)
                                            Vyber(fp, "BLookUpEditDruhPohybu", "Kod", "01")
                                            Zadaj(fp, "BDateEditDatum", New Date(rok, 4, 15))
                                            Zadaj(fp, "BCalcEditCiastka", 3600D)
                                            Zadaj(fp, "BCalcEditCiastkaUctovna", 3600D)
                                            Vyber(fp, "BLookUpEditDanovaSkupina", "OdpisovaSkupina", 1)
                                            Vyber(fp, "BLookUpEditUctovnaSkupina", "OdpisovaSkupina", 1)
                                            Zadaj(fp, "BImageComboBoxEditDanovyOdpis", eMajetokOdpis.Rovnomerný)
                                            Zadaj(fp, "BImageComboBoxEditUctovnyOdpis", eMajetokOdpis.Rovnomerný)
                                            Zadaj(fp, "BImageComboBoxEditDanovyOdpis1rok", eMajetokOdpis1rok.Alikvotne)
                                            Zadaj(fp, "BImageComboBoxEditUctovnyOdpis1rok", eMajetokOdpis1rok.Alikvotne)
                                            fp.BarButtonItemUlozZavri.PerformClick()
                                            pohybUlozeny = True
                                        End Sub)
                                        pohyby.BarButtonItemNovy.PerformClick()
                                        Cakaj(Function() If(pohybUlozeny AndAlso Not Application.OpenForms.OfType(Of EditPohybMajetok)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                    End Using
                                    f.BarButtonItemUlozZavri.PerformClick()
                                    kartaUlozena = True
                                End Sub)
                                panel.BarButtonItemNovy.PerformClick()
                                Cakaj(Function() If(kartaUlozena AndAlso Not Application.OpenForms.OfType(Of EditOdpisovanyMajetok)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                            End Using
                        End Using
                    End Sub)
            End Using
            Assert.True(kartaUlozena, "the asset card did not open")
            Assert.True(pohybUlozeny, "the movement's window did not open")
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim karta = New XPCollection(Of tOdpisovanyMajetok)(uow).Single()
                Assert.Equal("Notebook", karta.Nazov)
                Assert.Equal("1-13", karta.Druh.Polozka)
                Dim plan = New XPCollection(Of tOdpisRocnyMajetok)(uow).Where(Function(o) o.Karta Is karta AndAlso o.Rok > 0).OrderBy(Function(o) o.Rok).ToList()
                Assert.Equal({rok, rok + 1, rok + 2, rok + 3, rok + 4}, plan.Select(Function(o) o.Rok).ToArray())
                Assert.Equal({675D, 900D, 900D, 900D, 225D}, plan.Select(Function(o) o.OdpisDanovy).ToArray())
                Assert.Equal({2925D, 2025D, 1125D, 225D, 0D}, plan.Select(Function(o) o.ZostatokDanovy).ToArray())
            End Using
        End Using
    End Sub

    ''' <summary>Types a value into the form's editor and leaves it (the binding writes it to the record).</summary>
    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub

    ''' <summary>Picks the lookup's row whose column stlpec holds hodnota, as the user picks it from the list.</summary>
    Private Shared Sub Vyber(f As Form, meno As String, stlpec As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.LookUpEditBase)
        editor.ItemIndex = editor.Properties.GetDataSourceRowIndex(stlpec, hodnota)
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
