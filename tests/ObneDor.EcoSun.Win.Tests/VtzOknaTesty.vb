Option Strict Off

Imports ObneDor.EcoSun.Win.Vtz

''' <summary>The 035 Vtz windows (issue 26): the fire extinguishers' grid opened as the main window opens a module's window.</summary>
Public Class VtzOknaTesty

    ''' <summary>
    ''' The main window registers the module's windows through its bridge (MostikyWinEcosun.MostikVtz.InicializujEditForm
    ''' and InitMdiOkna, as AplikaciaWinEcoSun and frmMDIEcoSunMain do when the module is on) and opens "PHP" as its menu
    ''' item does (ClickSpustForm; the default layout 3 gives GridZariadeniePHPV3). In the grid, Nový opens EditPHPV3; the
    ''' user enters the register number, organization, responsible person, the two dates and the extinguisher type and presses
    ''' Uložiť. The
    ''' device is then in the database. In the device's inspections panel, Nový opens EditPrehliadka; the user enters
    ''' the date and presses Uložiť a zavrieť. The inspection of the device is then in the database.
    ''' </summary>
    <Fact>
    Public Sub OknoPHP_NovyPristrojSPrehliadkou_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim editOtvoreny As Boolean = False
            Dim prehliadkaOtvorena As Boolean = False
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The organization that owns the device (a list the user keeps elsewhere).
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Hasičská stanica Zvolen"}
                            Dim typ As New tDruhZariadeniaPHP(uow) With {.Popis = "Práškový 6 kg"}
                            uow.CommitChanges()
                        End Using
                        ' The module is on, with its inspections (as the conversion KonverziaV175 switches them on).
                        s.AppData.SpolocneAppData.Moduly.Vtz = True
                        s.AppData.Nastavenia.Global.VtzModulyPrehliadky = True
                        MostikyWinEcosun.Instance.MostikVtz.InicializujEditForm(s.AppData)
                        If Not bMDIMain.Okna.ContainsKey("BarVTZAgendyPHP") Then
                            MostikyWinEcosun.Instance.MostikVtz.InitMdiOkna(s.AppWin)
                        End If
                        Dim polozka As New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarVTZAgendyPHP"}
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(polozka, Nothing))
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = "GridZariadeniePHPV3"))
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridZariadeniePHP1", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditPHPV3)(
                            Sub(f)
                                editOtvoreny = True
                                Zadaj(f, "BTextEditEvidCislo", "PHP-0042")
                                Zadaj(f, "BGridLookUpEditXnoOrganizacia", f.EditUnitOfWork.FindObject(GetType(tOrganizacia), CriteriaOperator.Parse("Nazov = ?", "Hasičská stanica Zvolen")))
                                Zadaj(f, "BLookUpEditXnoZodpovedny", New DevExpress.Xpo.XPCollection(Of Fw.Data.tUzivatel)(f.EditUnitOfWork).First())
                                ' The technical parameters are on their own tab: the user clicks it first.
                                Karta(f, "BLayoutControlGroup1")
                                Zadaj(f, "BDateEditDatumZaradenia", New Date(2026, 3, 2))
                                Zadaj(f, "BDateEditDatumVyroby", New Date(2025, 11, 20))
                                Zadaj(f, "BLookUpEditXnoDruhZariadenia", f.EditUnitOfWork.FindObject(GetType(tDruhZariadeniaPHP), CriteriaOperator.Parse("Popis = ?", "Práškový 6 kg")))
                                f.BarButtonItemUloz.PerformClick()
                                Dim prehliadky = DirectCast(f.Controls.Find("UPanelGridPrehliadky1", True).First(), uPanelGrid)
                                Using KedSaOtvori(Of EditPrehliadka)(
                                    Sub(p)
                                        prehliadkaOtvorena = True
                                        Zadaj(p, "BDateEditDatum", New Date(2026, 12, 14))
                                        p.BarButtonItemUlozZavri.PerformClick()
                                    End Sub)
                                    prehliadky.BarButtonItemNovy.PerformClick()
                                    Cakaj(Function() If(prehliadkaOtvorena AndAlso Not Application.OpenForms.OfType(Of EditPrehliadka)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                                End Using
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditPHPV3)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "the device's edit window did not open")
            Assert.True(prehliadkaOtvorena, "the inspection's edit window did not open")
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim php = New DevExpress.Xpo.XPCollection(Of tVtzZariadeniePHP)(uow).FirstOrDefault(Function(o) o.EvidencneCislo = "PHP-0042")
                Assert.NotNull(php)
                Assert.Equal("Hasičská stanica Zvolen", php.Organizacia.Nazov)
                Assert.Equal(New Date(2025, 11, 20), php.DatumVyroby)
                Dim prehliadka = php.Prehliadky.Cast(Of tPrehliadka)().FirstOrDefault(Function(p) p.Datum = New Date(2026, 12, 14))
                Assert.NotNull(prehliadka)
                Assert.Equal("Hasičská stanica Zvolen", prehliadka.Organizacia.Nazov)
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
