' Runs the electrical-devices window end to end under VTZ layout 2. The layout is saved, the
' module is switched on, and the bridge registers its windows before the menu click opens
' GridZariadenieElektricke. The handler for EditElektricke fills the form through Zadaj and saves
' it. It also sets editOtvoreny, so the closing wait and the asserts can tell that the form really
' opened. Afterwards the test expects nothing in pravidla and reads the new device back from the
' database.
Option Strict Off

Imports ObneDor.EcoSun.Win.Vtz

''' <summary>The 035 Vtz windows under the layout setting 2 (issue 26): the bridge's first screen set (GridZariadenie*).</summary>
Public Class VtzVzhlad2Testy

    ''' <summary>
    ''' The settings page (014 parVtz) binds TypVzhladuVTZ and frmParametre saves it with Nastavenia.Ulozit; the test
    ''' stores 2 so, then the main window registers the module's windows (InicializujEditForm, InitMdiOkna) and opens
    ''' "Elektrické zariadenia" from the VTZ menu: GridZariadenieElektricke. Nový there opens EditElektricke; the user enters the register number,
    ''' name, kind (with its group), organization, responsible person and the date and presses Uložiť a zavrieť. The device is then in the database.
    ''' </summary>
    <Fact>
    Public Sub Vzhlad2_OknoElektricke_NovyPristroj_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim editOtvoreny As Boolean = False
            Dim pravidla As New List(Of String)
            ' Both are Using resources, so they stay active for the whole Spusti call. The start
            ' dialog is dismissed through its Zrusit button.
            Using p = ZachytPravidla(pravidla), z = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Hasičská stanica Brezno"}
                            ' The group's code EI and its type Elektrický_rozvod are the same
                            ' values the edit window later selects and looks up.
                            Dim sk As New tSkupinaVtz(uow) With {.DruhVtz = EnumDruhVTZ.Elektrické, .TypZariadeniaElektricke = EnumTypCiselnika.Elektrický_rozvod, .SkupinaKod = "EI"}
                            uow.CommitChanges()
                        End Using
                        ' The layout value is stored through Ulozit, as the settings page does,
                        ' before the bridge registers the module's windows.
                        s.AppData.Nastavenia.Global.TypVzhladuVTZ = 2
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        s.AppData.SpolocneAppData.Moduly.Vtz = True
                        MostikyWinEcosun.Instance.MostikVtz.InicializujEditForm(s.AppData)
                        MostikyWinEcosun.Instance.MostikVtz.InitMdiOkna(s.AppWin)
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarVTZAgendyElektricke"}, Nothing))
                        ' The grid is matched by its type name. If it never opens, Cakaj gives
                        ' Nothing after its minute and Assert.NotNull fails.
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = "GridZariadenieElektricke"))
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridZariadenieElektricke1", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditElektricke)(
                            Sub(f)
                                ' Without this flag, the closing wait below would succeed at once,
                                ' because no visible EditElektricke exists before Nový opens one.
                                editOtvoreny = True
                                Zadaj(f, "BTextEditEvidencneCislo", "EZ-0207")
                                Zadaj(f, "BTextEditNazov", "Rozvádzač R1")
                                Zadaj(f, "BEnumGridLookUpEditTypElektrickehoZariadenia", EnumTypCiselnika.Elektrický_rozvod)
                                Zadaj(f, "BLookUpEditXnoSkupinaDruh", f.EditUnitOfWork.FindObject(GetType(tSkupinaVtz), CriteriaOperator.Parse("SkupinaKod = ?", "EI")))
                                Zadaj(f, "BGridLookUpEditXnoOrganizacia", f.EditUnitOfWork.FindObject(GetType(tOrganizacia), CriteriaOperator.Parse("Nazov = ?", "Hasičská stanica Brezno")))
                                Zadaj(f, "BLookUpEditXnoZodpovedny", New DevExpress.Xpo.XPCollection(Of Fw.Data.tUzivatel)(f.EditUnitOfWork).First())
                                Zadaj(f, "BDateEditDatumZaradenia", New Date(2026, 4, 7))
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            panel.BarButtonItemNovy.PerformClick()
                            ' "zatvorene" only serves as a non-null result that ends the wait.
                            Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditElektricke)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "EditElektricke did not open")
            ' Any entry collected into pravidla during the run fails the test.
            Assert.Empty(pravidla)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                ' A fresh unit of work reads only what the edit window committed.
                Dim php = New DevExpress.Xpo.XPCollection(Of tVtzZariadenieElektricke)(uow).FirstOrDefault(Function(o) o.EvidencneCislo = "EZ-0207")
                Assert.NotNull(php)
                Assert.Equal("Hasičská stanica Brezno", php.Organizacia.Nazov)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' First throws if no control has that name, and DirectCast throws if the control is not a
    ''' BaseEdit. WriteValue pushes the value to the bound record without waiting for focus to
    ''' leave.
    ''' </summary>
    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub

    ''' <summary>
    ''' The condition is checked before each pause, so a ready result returns without pumping
    ''' messages. With 50 ms sleeps, a condition that never holds is tried roughly 1200 times before
    ''' Nothing is returned.
    ''' </summary>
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
