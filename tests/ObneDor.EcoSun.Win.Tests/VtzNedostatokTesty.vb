Option Strict Off

Imports ObneDor.EcoSun.Win.Vtz

''' <summary>The 035 Vtz windows (issue 26): a fire extinguisher with a done inspection and a defect of it.</summary>
Public Class VtzNedostatokTesty

    ''' <summary>
    ''' The module's windows registered and "PHP" opened as in VtzOknaTesty. In the grid, Nový opens EditPHPV3; the user
    ''' enters the register number, organization, responsible person, the two dates and the type and presses Uložiť. In the inspections
    ''' panel, Nový opens EditPrehliadka: the user ticks Dokončená, enters the date and presses Uložiť a zavrieť. The
    ''' defects' Nový is on only when the form opens on a done inspection: the user opens it again (Oprava); in its
    ''' defects panel Nový opens EditNedostatok, where the user picks the defect's kind, writes its text and presses
    ''' Uložiť a zavrieť, then Uložiť a zavrieť on the inspection and the device. The defect is then in the database,
    ''' on the device's inspection.
    ''' </summary>
    <Fact>
    Public Sub OknoPHP_PrehliadkaSNedostatkom_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim nedostatokOtvoreny As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The lists the user keeps elsewhere: the organization, the extinguisher type, the defect kind.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Obecný úrad Sliač"}
                            Dim typ As New tDruhZariadeniaPHP(uow) With {.Popis = "Snehový 5 kg"}
                            Dim druh As New tDruhNedostatku(uow) With {.KodNedostatku = "N-01", .PopisNedostatku = "Chýba plomba", .DruhVtz = EnumDruhVTZ.PHP}
                            uow.CommitChanges()
                        End Using
                        s.AppData.SpolocneAppData.Moduly.Vtz = True
                        s.AppData.Nastavenia.Global.VtzModulyPrehliadky = True
                        ' The defects' tab, which the settings window (014 parVtzModuly, "Nedostatky") switches on.
                        s.AppData.Nastavenia.Global.VtzModulyNedostatky = True
                        MostikyWinEcosun.Instance.MostikVtz.InicializujEditForm(s.AppData)
                        If Not bMDIMain.Okna.ContainsKey("BarVTZAgendyPHP") Then MostikyWinEcosun.Instance.MostikVtz.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarVTZAgendyPHP"}, Nothing))
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = "GridZariadeniePHPV3"))
                        Assert.NotNull(grid)
                        Using KedSaOtvori(Of EditPHPV3)(
                            Sub(f)
                                Zadaj(f, "BTextEditEvidCislo", "PHP-0077")
                                Zadaj(f, "BGridLookUpEditXnoOrganizacia", f.EditUnitOfWork.FindObject(GetType(tOrganizacia), CriteriaOperator.Parse("Nazov = ?", "Obecný úrad Sliač")))
                                Zadaj(f, "BLookUpEditXnoZodpovedny", New XPCollection(Of Fw.Data.tUzivatel)(f.EditUnitOfWork).First())
                                ' The dates are on the technical parameters' tab: the user clicks it first.
                                Karta(f, "BLayoutControlGroup1")
                                Zadaj(f, "BDateEditDatumZaradenia", New Date(2026, 1, 12))
                                Zadaj(f, "BDateEditDatumVyroby", New Date(2025, 9, 30))
                                Zadaj(f, "BLookUpEditXnoDruhZariadenia", f.EditUnitOfWork.FindObject(GetType(tDruhZariadeniaPHP), CriteriaOperator.Parse("Popis = ?", "Snehový 5 kg")))
                                f.BarButtonItemUloz.PerformClick()
                                Dim prehliadky = Prvok(Of uPanelGrid)(f, "UPanelGridPrehliadky1")
                                ' The inspection, done on its date.
                                Using KedSaOtvori(Of EditPrehliadka)(
                                    Sub(p)
                                        Zadaj(p, "BCheckDokoncena", True)
                                        Zadaj(p, "BDateEditDatum", New Date(2026, 12, 10))
                                        p.BarButtonItemUlozZavri.PerformClick()
                                    End Sub)
                                    prehliadky.BarButtonItemNovy.PerformClick()
                                    Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditPrehliadka)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                End Using
                                ' Opened again (the planned inspection the program adds is another row): its defect.
                                prehliadky.GridView.FocusedRowHandle = prehliadky.GridView.LocateByValue("Datum", New Date(2026, 12, 10))
                                Using KedSaOtvori(Of EditPrehliadka)(
                                    Sub(p)
                                        Dim nedostatky = Prvok(Of uPanelGrid)(p, "uPanelGridNedostatok_Polozky")
                                        Using KedSaOtvori(Of EditNedostatok)(
                                            Sub(n)
                                                nedostatokOtvoreny = True
                                                Zadaj(n, "BGridLookUpEditXnoDruhNedostatku", n.EditUnitOfWork.FindObject(GetType(tDruhNedostatku), CriteriaOperator.Parse("KodNedostatku = ?", "N-01")))
                                                Zadaj(n, "BMemoEditTextNedostatku", "Chýba plomba na poistke")
                                                n.BarButtonItemUlozZavri.PerformClick()
                                            End Sub)
                                            nedostatky.BarButtonItemNovy.PerformClick()
                                            Cakaj(Function() If(nedostatokOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditNedostatok)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                        End Using
                                        p.BarButtonItemUlozZavri.PerformClick()
                                    End Sub)
                                    prehliadky.BarButtonItemOprava.PerformClick()
                                    Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditPrehliadka)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                End Using
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            Prvok(Of uPanelGrid)(grid, "UPanelGridZariadeniePHP1").BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(Not Application.OpenForms.OfType(Of EditPHPV3)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.True(nedostatokOtvoreny, "the defect's edit window did not open")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim php = New XPCollection(Of tVtzZariadeniePHP)(uow).FirstOrDefault(Function(o) o.EvidencneCislo = "PHP-0077")
                Assert.NotNull(php)
                Dim prehliadka = php.Prehliadky.Cast(Of tPrehliadka)().FirstOrDefault(Function(p) p.Datum = New Date(2026, 12, 10))
                Assert.NotNull(prehliadka)
                Assert.True(prehliadka.Dokoncene)
                Dim nedostatok = prehliadka.Nedostatky.Cast(Of tNedostatok)().Single()
                Assert.Equal("Chýba plomba na poistke", nedostatok.TextNedostatku)
                Assert.Equal("N-01", nedostatok.DruhNedostatku.KodNedostatku)
                Assert.False(String.IsNullOrEmpty(nedostatok.Cislo))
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

    ''' <summary>Selects the tab page of the form's layout, as the user clicks its header (the page's editors come up).</summary>
    Private Shared Sub Karta(f As Form, stranka As String)
        For Each lc In f.Controls.Find("BLayoutControl1", True).OfType(Of DevExpress.XtraLayout.LayoutControl)()
            Dim strana = lc.Items.OfType(Of DevExpress.XtraLayout.LayoutGroup)().FirstOrDefault(Function(i) i.Name = stranka)
            If strana Is Nothing Then Continue For
            lc.Items.OfType(Of DevExpress.XtraLayout.TabbedGroup)().First(Function(t) t.TabPages.Contains(strana)).SelectedTabPage = strana
            Application.DoEvents()
            Return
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
