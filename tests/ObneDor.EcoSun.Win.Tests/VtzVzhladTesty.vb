' Drives the running program through the VTZ module under layout verzia2. It seeds an organization
' and a device type, saves the layout setting, registers the module's windows, opens the PHP list,
' creates a device through EditPHP and reads it back from a fresh unit of work. Forms are answered
' by handlers registered with KedSaOtvori inside Using blocks. Cakaj pumps the message loop until
' a form appears or closes. Zadaj sets an editor's value and writes its bindings, so the form's
' bound object gets the value without any focus change.
Option Strict Off

Imports ObneDor.EcoSun.Win.Vtz

''' <summary>The 035 Vtz windows under the layout setting 1 ("Verzia 2", issue 26): the bridge's second screen set.</summary>
Public Class VtzVzhladTesty

    ''' <summary>
    ''' The settings page (014 parVtz) binds TypVzhladuVTZ and frmParametre saves it with Nastavenia.Ulozit; the test
    ''' stores 1 so, then the main window registers the module's windows (InicializujEditForm, InitMdiOkna) and opens
    ''' "PHP" from the VTZ menu: GridZariadeniePHP. Nový there opens EditPHP; the user enters the register number,
    ''' organization, responsible person, the two dates and the type and presses Uložiť a zavrieť. The device is then in the database.
    ''' </summary>
    <Fact>
    Public Sub Vzhlad1_OknoPHP_NovyPristroj_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim editOtvoreny As Boolean = False
            Dim pravidla As New List(Of String)
            ' Both scopes stay open for the whole run: p gathers into pravidla, which must end
            ' empty, and z clicks BSimpleButtonZrusit on the ZaciatokEcoSun form when it opens.
            Using p = ZachytPravidla(pravidla), z = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(
                    Sub(okno)
                        ' The organization and the device type are committed before EditPHP opens,
                        ' because its handler looks them up by Nazov and Popis in the form's own
                        ' unit of work, where uncommitted objects would not be found.
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim org As New tOrganizacia(uow) With {.Nazov = "Hasičská stanica Brezno"}
                            Dim typ As New tDruhZariadeniaPHP(uow) With {.Popis = "Snehový 5 kg"}
                            uow.CommitChanges()
                        End Using
                        s.AppData.Nastavenia.Global.TypVzhladuVTZ = enumTypVzhladuVTZ.verzia2
                        s.AppData.Nastavenia.Ulozit(s.AppData)
                        s.AppData.SpolocneAppData.Moduly.Vtz = True
                        MostikyWinEcosun.Instance.MostikVtz.InicializujEditForm(s.AppData)
                        MostikyWinEcosun.Instance.MostikVtz.InitMdiOkna(s.AppWin)
                        ' The fresh BarButtonItem carries only its Name and belongs to no bar, so
                        ' BarVTZAgendyPHP is all ClickSpustForm has to choose the form by.
                        okno.ClickSpustForm(New DevExpress.XtraBars.ItemClickEventArgs(New DevExpress.XtraBars.BarButtonItem() With {.Name = "BarVTZAgendyPHP"}, Nothing))
                        ' The grid is matched by its type name as a string; Cakaj returns Nothing
                        ' on timeout, which the next assert catches.
                        Dim grid As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = "GridZariadeniePHP"))
                        Assert.NotNull(grid)
                        Dim panel = DirectCast(grid.Controls.Find("UPanelGridZariadeniePHP1", True).First(), uPanelGrid)
                        Using KedSaOtvori(Of EditPHP)(
                            Sub(f)
                                editOtvoreny = True
                                Zadaj(f, "BTextEditEvidCislo", "PHP-0107")
                                ' Lookup values are loaded through f.EditUnitOfWork because XPO
                                ' refuses a reference to an object that belongs to another
                                ' session.
                                Zadaj(f, "BGridLookUpEditXnoOrganizacia", f.EditUnitOfWork.FindObject(GetType(tOrganizacia), CriteriaOperator.Parse("Nazov = ?", "Hasičská stanica Brezno")))
                                ' This takes whichever user the collection yields first; First
                                ' throws if the database holds no users.
                                Zadaj(f, "BLookUpEditXnoZodpovedny", New DevExpress.Xpo.XPCollection(Of Fw.Data.tUzivatel)(f.EditUnitOfWork).First())
                                Zadaj(f, "BDateEditDatumZaradenia", New Date(2026, 4, 7))
                                Zadaj(f, "BDateEditDatumVyroby", New Date(2025, 10, 1))
                                Zadaj(f, "BLookUpEditXnoDruhZariadenia", f.EditUnitOfWork.FindObject(GetType(tDruhZariadeniaPHP), CriteriaOperator.Parse("Popis = ?", "Snehový 5 kg")))
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                            ' This click opens EditPHP and so runs the handler above; the
                            ' enclosing Using keeps that handler registered until the wait below
                            ' ends.
                            panel.BarButtonItemNovy.PerformClick()
                            ' The string is only a non-Nothing marker, since Cakaj takes a
                            ' reference type: the wait ends once the handler has run and no
                            ' visible EditPHP is left.
                            Cakaj(Function() If(editOtvoreny AndAlso Not Application.OpenForms.OfType(Of EditPHP)().Any(Function(x) x.Visible), "zatvorene", Nothing))
                        End Using
                    End Sub)
            End Using
            Assert.True(editOtvoreny, "EditPHP did not open")
            Assert.Empty(pravidla)
            ' A new unit of work reads from the database, so the device must have been committed
            ' by the form and not only held in its session.
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim php = New DevExpress.Xpo.XPCollection(Of tVtzZariadeniePHP)(uow).FirstOrDefault(Function(o) o.EvidencneCislo = "PHP-0107")
                Assert.NotNull(php)
                Assert.Equal("Hasičská stanica Brezno", php.Organizacia.Nazov)
            End Using
        End Using
    End Sub

    Private Shared Sub Zadaj(f As Form, meno As String, hodnota As Object)
        ' Controls.Find searches nested containers; First throws if the name is missing, and
        ' DirectCast throws if the control is no BaseEdit.
        Dim editor = DirectCast(f.Controls.Find(meno, True).First(), DevExpress.XtraEditors.BaseEdit)
        editor.EditValue = hodnota
        ' Setting EditValue alone leaves a WinForms binding's data source unchanged until the
        ' editor validates; WriteValue pushes the value at once.
        For Each b As Binding In editor.DataBindings
            b.WriteValue()
        Next
    End Sub

    Private Shared Function Cakaj(Of T As Class)(podmienka As Func(Of T)) As T
        ' Polls for up to 60 seconds in 50 ms steps, and the condition runs at least once.
        ' DoEvents lets queued window messages open or close forms between tries. Returns the
        ' first non-Nothing result, or Nothing on timeout.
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
