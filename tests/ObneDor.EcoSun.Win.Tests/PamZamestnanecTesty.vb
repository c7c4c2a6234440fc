Option Strict Off

Imports ObneDor.EcoSun.Win.Pam

''' <summary>The 003 payroll windows (issue 25): an employee and their employment entered from the PAM menu.</summary>
Public Class PamZamestnanecTesty

    ''' <summary>
    ''' The payroll module is on (its code lists filled as the conversions fill them for an on module, its edit forms and
    ''' windows registered as AplikaciaWinEcoSun and the main window do). The user switches the main window to PAM (its
    ''' module item) and opens Personalistika > Zamestnanci (GridKmenN): Nový opens EditKmen2; the user enters the name,
    ''' birth number, birth date and place, the social and health insurers and presses Uložiť a zavrieť. Then Personalistika >
    ''' Pracovné pomery (GridPracovnyPomerN): Nový opens EditPracovnyPomer2; the user picks the employee and presses Uložiť
    ''' with no start date: the form refuses it (its broken rules are shown, nothing is stored); the user enters the start
    ''' date and presses Uložiť a zavrieť. The employee and the employment are then in the database.
    ''' </summary>
    <Fact>
    Public Sub MenuPam_NovyZamestnanecAPracovnyPomer_UlozisaDoDatabazy()
        Using s As New EcoSunStart()
            Dim otvorene As New List(Of String)
            Dim pravidla As New List(Of String)
            Dim pravidlaBezZaciatku As New List(Of String)
            Dim ulozeneBezZaciatku As Integer = -1
            Using zaciatok = KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick()), sledovac = ZachytPravidla(pravidla)
                s.Spusti(
                    Sub(okno)
                        ' The code lists the forms pick from (the program fills them from its shipped data files, which are not here).
                        Using uow As New UnitOfWorkEcoSun(s.AppData)
                            Dim obec As New tObce(uow) With {.KodObce = "508438", .NazovObce = "Zvolen"}
                            Dim sp As New tSocPoistovna(uow) With {.Nazov = "Sociálna poisťovňa"}
                            Dim zp As New tZdravPoistovna(uow) With {.Nazov = "Všeobecná zdravotná poisťovňa", .ZpKodPoistovne = "25"}
                            Dim odvody As New tZdravPoistovnaOdvody(uow) With {.PlatnostOd = New Date(2026, 1, 1), .OdvodZamestnanec = 4, .OdvodZamestnavatel = 10}
                            Dim rlfo As New tcisDruhRLFO(uow) With {.TypZamestnancaSP = "ZEC", .TypZamestnancaSPcislo = 1, .Popis = "Zamestnanec s pravidelným príjmom"}
                            Dim funkcia As New tCisPracFunkciaPam(uow) With {.Kod = "f000", .Nazov = "Bez funkcie"}
                            Dim druh As New tcisDruhZamestnania(uow) With {.DruhZamestnania = "000", .Popis = "Zamestnanec"}
                            Dim kalendar As New tPlanovacieKalendare(uow) With {.PopisKalendara = "Základný plánovací kalendár", .Zakladny = True}
                            uow.CommitChanges()
                        End Using
                        Dim menu = ZapniPam(s, okno)
                        ' The employee.
                        Dim gridKmen = Otvor(menu, "BarPAMVstupyMzdove", "GridKmenN")
                        Dim zamestnanci = DirectCast(gridKmen.Controls.Find("UPanelGridKmenZamestnanci", True).First(), uPanelGrid)
                        Uloz(Of EditKmen2)(otvorene, Sub() zamestnanci.BarButtonItemNovy.PerformClick(),
                            Sub(f)
                                Zadaj(f, "BTextEditMeno", "Ján")
                                Zadaj(f, "BTextEditPriezvisko", "Novák")
                                Zadaj(f, "BTextEditRodneCislo", "8503120010")
                                Zadaj(f, "BDateEditDatumNarodenia", New Date(1985, 3, 12))
                                Zadaj(f, "BGridLookUpEditMiestoNarodenia", New XPCollection(Of tObce)(f.EditUnitOfWork).First())
                                Zadaj(f, "BGridLookUpEditSocialnaPoistovna", New XPCollection(Of tSocPoistovna)(f.EditUnitOfWork).First())
                                Zadaj(f, "BGridLookUpEditZdravotnaPoistovna", New XPCollection(Of tZdravPoistovna)(f.EditUnitOfWork).First(Function(z) z.ZpKodPoistovne = "25"))
                                f.BarButtonItemUlozZavri.PerformClick()
                            End Sub)
                        ' The employment: first saved with no start date, then with it.
                        Dim gridPomer = Otvor(menu, "BarPAMPracovnePomery", "GridPracovnyPomerN")
                        Dim pomery = DirectCast(gridPomer.Controls.Find("UPanelGridPracovnyPomer1", True).First(), uPanelGrid)
                        Uloz(Of EditPracovnyPomer2)(otvorene, Sub() pomery.BarButtonItemNovy.PerformClick(),
                            Sub(f)
                                Zadaj(f, "BSearchLookUpEditXnoZamestnanec", New XPCollection(Of tPamKmen)(f.EditUnitOfWork).Single())
                                f.BarButtonItemUloz.PerformClick()
                                Cakaj(Function() If(pravidla.Count > 0, "ukazane", Nothing))
                                pravidlaBezZaciatku.AddRange(pravidla)
                                Using uow As New UnitOfWorkEcoSun(s.AppData)
                                    ulozeneBezZaciatku = New XPCollection(Of tPamPracovnyPomer)(uow).Count
                                End Using
                                Zadaj(f, "BDateEditZaciatok", New Date(2026, 12, 1))
                            End Sub)
                    End Sub)
            End Using
            Assert.Equal({"EditKmen2", "EditPracovnyPomer2"}, otvorene)
            Assert.Contains("Critical: Dátum začiatku prac. pomeru musí byť zadaný!", pravidlaBezZaciatku)
            Assert.Equal(0, ulozeneBezZaciatku)
            Using uow As New UnitOfWorkEcoSun(s.AppData)
                Dim zamestnanec = New XPCollection(Of tPamKmen)(uow).Single()
                Assert.Equal("Ján", zamestnanec.Meno)
                Assert.Equal("Novák", zamestnanec.Priezvisko)
                Assert.Equal("8503120010", zamestnanec.RodneCislo)
                Assert.Equal(New Date(1985, 3, 12), zamestnanec.DatumNarodenia)
                Assert.Equal("25", zamestnanec.PamKmenParametre.ZdravotnaPoist.ZpKodPoistovne)
                Dim pomer = New XPCollection(Of tPamPracovnyPomer)(uow).Single()
                Assert.Equal(zamestnanec.Oid, pomer.Zamestnanec.Oid)
                Assert.Equal(New Date(2026, 12, 1), pomer.Zaciatok)
                Assert.Equal(1, pomer.Cislo)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The payroll module switched on as the program does for an on module (its rights catalogue given to the users, its
    ''' edit forms and windows registered); the user clicks the main window's PAM module item: its menu comes up.
    ''' </summary>
    Friend Shared Function ZapniPam(s As EcoSunStart, okno As frmMDIEcoSunMain) As MenuPAM
        ' The payroll rights catalogue (run by the payroll data set-up, InicializaciaPam), given to the users and groups
        ' as the conversions give new rights (Konverzie.NaplnOpravneniaUzivatelov).
        PamOpravnenia.VytvorCiselnikOpravneni(s.AppData)
        Using uow As New UnitOfWorkSun(s.AppData)
            For Each u As tUzivatelBase In New XPCollection(Of tUzivatelBase)(uow).ToList()
                Opravnenie.InicializujOpravneniaSolo(u, uow)
            Next
            uow.CommitChanges()
        End Using
        s.AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
        ' The payroll module is on: its edit forms and windows registered as AplikaciaWinEcoSun and the main window do.
        s.AppData.SpolocneAppData.Moduly.Pam = True
        MostikyWinEcosun.Instance.MostikPam.InicializujEditForm()
        okno.PripravOknaNaMenu()
        ' The module item of the main window, as the user clicks it.
        Dim modul = okno.BarManagerMdi.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = "BarHLAVNE_Pam")
        Console.WriteLine("Modul: " & modul.Caption)
        modul.PerformClick()
        Dim menu = Cakaj(Function() TryCast(okno.MenuMain, MenuPAM))
        Assert.NotNull(menu)
        Return menu
    End Function

    ''' <summary>Clicks the item of the PAM menu as the user does; the window of the given type comes up.</summary>
    Friend Shared Function Otvor(menu As MenuPAM, polozka As String, typOkna As String) As Form
        menu.BarManager.Items.Cast(Of DevExpress.XtraBars.BarItem)().First(Function(i) i.Name = polozka).PerformClick()
        Dim f As Form = Cakaj(Function() Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType.Name = typOkna))
        Assert.True(f IsNot Nothing, typOkna & " did not open from " & polozka)
        Return f
    End Function

    ''' <summary>Presses the button; when the edit form opens, vypln fills it and Uložiť a zavrieť is pressed; waits until it closes.</summary>
    Friend Shared Sub Uloz(Of T As _frmEditDetail)(otvorene As List(Of String), tlacidlo As Action, vypln As Action(Of T))
        Dim otvoreny As Boolean = False
        Using KedSaOtvori(Of T)(
            Sub(f)
                otvoreny = True
                otvorene.Add(f.GetType.Name)
                vypln(f)
                f.BarButtonItemUlozZavri.PerformClick()
            End Sub)
            tlacidlo()
            Cakaj(Function() If(otvoreny AndAlso Not Application.OpenForms.OfType(Of T)().Any(Function(x) x.Visible), "zatvorene", Nothing))
        End Using
    End Sub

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
