''' <summary>Users and groups, rights, stand-in users and external access (issue 4, item 2), opened as the program opens them.</summary>
Public Class UzivateliaOpravneniaTesty

    ''' <summary>System > Users opens GridUzivatel as a tab of the main window.</summary>
    <Fact>
    Public Sub SystemPouzivatelia_OtvoriZoznamPouzivatelov()
        Using p As New ShellProstredie()
            Dim grid As GridUzivatel = Nothing
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.RegistrujSystemoveOkna()
                         Try
                             p.PolozkaSystemu(okno, "BarSYSTEMSystemUzivatelia").PerformClick()
                             grid = p.OtvoreneOkno(Of GridUzivatel)(okno)
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Assert.NotNull(grid)
        End Using
    End Sub

    ''' <summary>Users > New opens EditUzivatel; the login name and group entered are saved as a new user with his rights.</summary>
    <Fact>
    Public Sub NovyPouzivatel_UlozisaSoSkupinouAOpravneniami()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.RegistrujSystemoveOkna()
                         Try
                             ' Edit forms open modal (the user's setting): under Mono a closing modeless form validates every editor again.
                             p.AppData.NastaveniaFw.Uzivatel.ModalneEditFormy = True
                             Dim grid = p.OtvorZMenu(Of GridUzivatel)(okno, "BarSYSTEMSystemUzivatelia")
                             Dim panel = Prvok(Of uPanelGridUzivatel)(grid, "uPanelGridUzivatelia")
                             p.ObsluzFormu(Of EditUzivatel)(Sub() p.TlacidloPanela(panel, "BarButtonItemNovy").PerformClick(),
                                                            Sub(f)
                                                                Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BTextEditLoginMeno").EditValue = "Novak"
                                                                Dim skupiny = Prvok(Of DevExpress.XtraEditors.LookUpEdit)(f, "BLookUpEditXnoSkupina")
                                                                skupiny.EditValue = CType(skupiny.Properties.DataSource, IEnumerable).Cast(Of tUzivatelSkupina)().First()
                                                                f.BarButtonItemUlozZavri.PerformClick()
                                                            End Sub)
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim novak = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "Novak"))
                Assert.NotNull(novak)
                Assert.Equal("Administrátori", novak.Skupina.LoginMeno)
                Assert.NotEmpty(novak.Opravnenia.Cast(Of tOpravnenie)())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Groups > New opens EditUzivatelSkupina; the group saved gets every right of the catalogue at its default
    ''' (refused), so its user is refused what the administrators' group is allowed.
    ''' </summary>
    <Fact>
    Public Sub NovaSkupina_MaOpravneniaKatalogu_JejPouzivatelJeOdmietnuty()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.RegistrujSystemoveOkna()
                         Try
                             p.AppData.NastaveniaFw.Uzivatel.ModalneEditFormy = True
                             Dim grid = p.OtvorZMenu(Of GridUzivatelSkupina)(okno, "BarSYSTEMSystemSkupiny")
                             Dim panel = Prvok(Of uPanelGridUzivatel)(grid, "uPanelGridUzivatelSkupina")
                             p.ObsluzFormu(Of EditUzivatelSkupina)(Sub() p.TlacidloPanela(panel, "BarButtonItemNovy").PerformClick(),
                                                                   Sub(f)
                                                                       Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BTextEditLoginMeno").EditValue = "Obchod"
                                                                       Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BImageComboBoxEditTypSkupiny").EditValue = eTypUzivatel.UzivatelSkupinaUroven0
                                                                       f.BarButtonItemUlozZavri.PerformClick()
                                                                   End Sub)
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim obchod = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Obchod"))
                Assert.NotNull(obchod)
                Assert.Equal(New XPCollection(Of tOpravnenieTyp)(uow).Count, obchod.Opravnenia.Count)
                Dim jana As New tUzivatel(uow) With {.LoginMeno = "Jana", .Skupina = obchod}
                uow.CommitChanges()
                Assert.Equal(ePristup.Zakázané, jana.Pristup("NastavitOpravnenia"))
                Assert.Equal(ePristup.Povolené, p.AppData.AktualnyUzivatel.Pristup("NastavitOpravnenia"))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' In Groups, the group's right selected in its rights panel is changed through EditZmenaOpravnenia; the
    ''' group's user reads it allowed afterwards, the other rights stay refused.
    ''' </summary>
    <Fact>
    Public Sub ZmenaOpravneniaSkupiny_PlatiPreJejPouzivatela()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.VytvorSkupinuSPouzivatelom("Obchod", "Jana")
                         p.RegistrujSystemoveOkna()
                         Try
                             Dim grid = p.OtvorZMenu(Of GridUzivatelSkupina)(okno, "BarSYSTEMSystemSkupiny")
                             p.ZamerajRiadok(Prvok(Of uPanelGridUzivatel)(grid, "uPanelGridUzivatelSkupina"), Function(r) CType(r, tUzivatelSkupina).LoginMeno = "Obchod")
                             Dim prava = Prvok(Of UpanelGridOpravnenia)(grid, "UPanelGridOpravnenia")
                             p.ZamerajRiadok(prava, Function(r) CType(r, tOpravnenie).Typ.Id = "ExportDoExcelu")
                             p.ObsluzFormu(Of EditZmenaOpravnenia)(Sub() p.TlacidloPanela(prava, "BarButtonItemZmenaOpr").PerformClick(),
                                                                   Sub(f)
                                                                       Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BImageComboBoxEditPristup").EditValue = ePristup.Povolené
                                                                       Prvok(Of Button)(f, "BSimpleButtonZmenitOpravnenia").PerformClick()
                                                                   End Sub)
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Assert.Equal(ePristup.Povolené, p.PristupPouzivatela("Jana", "ExportDoExcelu"))
            Assert.Equal(ePristup.Zakázané, p.PristupPouzivatela("Jana", "Zalohovanie"))
        End Using
    End Sub

    ''' <summary>
    ''' In Groups, KopirujOpravnenia copies the administrators' rights onto a group: the group's user is then allowed
    ''' what they were, but the management of users is never copied from the administrators.
    ''' </summary>
    <Fact>
    Public Sub KopirovanieOpravneniOdAdministratorov_BezSpravyPouzivatelov()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.VytvorSkupinuSPouzivatelom("Obchod", "Jana")
                         p.RegistrujSystemoveOkna()
                         Try
                             Dim grid = p.OtvorZMenu(Of GridUzivatelSkupina)(okno, "BarSYSTEMSystemSkupiny")
                             p.ZamerajRiadok(Prvok(Of uPanelGridUzivatel)(grid, "uPanelGridUzivatelSkupina"), Function(r) CType(r, tUzivatelSkupina).LoginMeno = "Obchod")
                             Dim prava = Prvok(Of UpanelGridOpravnenia)(grid, "UPanelGridOpravnenia")
                             Assert.Equal("Obchod", CType(prava.ParentObject, tUzivatelSkupina).LoginMeno)
                             p.ObsluzFormu(Of KopirujOpravnenia)(Sub() p.TlacidloPanela(prava, "BarButtonItemCopyOpr").PerformClick(),
                                                                 Sub(f)
                                                                     Dim odKoho = prava.ParentObject.Session.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Administrátori"))
                                                                     Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BGridLookUpEditUzivBase").EditValue = odKoho
                                                                     Prvok(Of Button)(f, "cmdOK").PerformClick()
                                                                 End Sub)
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Assert.Equal(ePristup.Povolené, p.PristupPouzivatela("Jana", "ExportDoExcelu"))
            Assert.Equal(ePristup.Povolené, p.PristupPouzivatela("Jana", "NastavitOpravnenia"))
            Assert.Equal(ePristup.Zakázané, p.PristupPouzivatela("Jana", "SpravaPouzivatelov"))
        End Using
    End Sub

    ''' <summary>
    ''' In Users, the stand-in of a user is changed (Zastupovanie, then EditZmenaZastupujuceho) once the user's own
    ''' password is confirmed; the user is then stood in for by the one chosen.
    ''' </summary>
    <Fact>
    Public Sub ZmenaZastupujuceho_PoPotvrdeniHeslaPouzivatela()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.VytvorSkupinuSPouzivatelom("Obchod", "Jana", "jh")
                         p.RegistrujSystemoveOkna()
                         Try
                             Dim grid = p.OtvorZMenu(Of GridUzivatel)(okno, "BarSYSTEMSystemUzivatelia")
                             Dim panel = Prvok(Of uPanelGridUzivatel)(grid, "uPanelGridUzivatelia")
                             p.ZamerajRiadok(panel, Function(r) CType(r, tUzivatel).LoginMeno = "Jana")
                             Using KedSaOtvori(Of EditZmenaZastupujuceho)(
                                 Sub(f)
                                     Dim zastupca = Prvok(Of DevExpress.XtraEditors.LookUpEdit)(f, "BLookUpEditXnoZatupujuci")
                                     zastupca.EditValue = CType(zastupca.Properties.DataSource, IEnumerable).Cast(Of tUzivatel)().First(Function(u) u.LoginMeno = "Administrátor")
                                     Prvok(Of Button)(f, "BSimpleButtonZmenitZastupujuceho").PerformClick()
                                 End Sub)
                                 p.ObsluzFormu(Of LoginFormDP)(Sub() p.TlacidloPanela(panel, "BarButtonItemZmenaZastupujuceho").PerformClick(),
                                                               Sub(f)
                                                                   Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BTextEditZadaneHeslo").EditValue = "jh"
                                                                   Prvok(Of Button)(f, "BSimpleButtonPrihlasit").PerformClick()
                                                               End Sub)
                             End Using
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim jana = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "Jana"))
                Assert.True(Zastupovanie.JeZastupovanyInymUzivatelom(jana))
                Assert.Equal("Administrátor", jana.Zastupujuci.LoginMeno)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A user whose group lacks ZmenaZastupovania is refused (with a warning) the change of another user's stand-in,
    ''' may change his own, and is allowed the other's once his group gets the right.
    ''' </summary>
    <Fact>
    Public Sub ZmenaZastupujuceho_BezOpravneniaOdmietnuta()
        Using p As New ShellProstredie()
            Dim vysledky As New List(Of Boolean)
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         Dim admin = p.AppData.AktualnyUzivatel
                         Dim uow As New UnitOfWorkSun(p.AppData)
                         p.VytvorSkupinuSPouzivatelom("Obchod", "Jana")
                         Dim jana = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "Jana"))
                         Dim spravca = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Oid = ?", admin.Oid))
                         ' Jana logged in: her rights are read as a login reads them.
                         p.AppData.AktualnyUzivatel = jana
                         p.AppData.NacitajOpravnenieAktualnehoUzivatela(True)
                         Try
                             vysledky.Add(New Zastupovanie(p.AppWin).PreverOpravnenieNaZmenuZastupujuceho(spravca))
                             vysledky.Add(New Zastupovanie(p.AppWin).PreverOpravnenieNaZmenuZastupujuceho(jana))
                             Dim obchod = CType(jana.Skupina, tUzivatelSkupina)
                             Opravnenie.NajdiOpravnenie(obchod, "ZmenaZastupovania").Pristup = ePristup.Povolené
                             uow.CommitChanges()
                             p.AppData.NacitajOpravnenieAktualnehoUzivatela(True)
                             vysledky.Add(New Zastupovanie(p.AppWin).PreverOpravnenieNaZmenuZastupujuceho(spravca))
                         Finally
                             p.AppData.AktualnyUzivatel = admin
                             p.AppData.NacitajOpravnenieAktualnehoUzivatela(True)
                             uow.Dispose()
                         End Try
                     End Sub)
            Assert.Equal({False, True, True}, vysledky.ToArray())
            Assert.Contains(p.Hlasky, Function(h) h.Contains("Nemáte oprávnenie zmeniť zastupujúceho"))
        End Using
    End Sub

    ''' <summary>The external accesses (System > web access) open in GridExternyPristup; New saves the outside user's access.</summary>
    <Fact>
    Public Sub ExternyPristup_NovyUlozi()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.RegistrujSystemoveOkna()
                         Try
                             p.AppData.NastaveniaFw.Uzivatel.ModalneEditFormy = True
                             Dim grid = p.OtvorZMenu(Of GridExternyPristup)(okno, "BarButtonItemWebID")
                             Dim panel = Prvok(Of uPanelGrid)(grid, "UPanelGridHS")
                             p.ObsluzFormu(Of EditExternyPristup)(Sub() p.TlacidloPanela(panel, "BarButtonItemNovy").PerformClick(),
                                                                  Sub(f)
                                                                      f.BTextEditMeno.EditValue = "Partner"
                                                                      f.BTextEditEmail.EditValue = "partner@example.sk"
                                                                      f.BTextEditHeslo.EditValue = "ph"
                                                                      f.BCheckEditTrvaly.EditValue = True
                                                                      f.BarButtonItemUlozZavri.PerformClick()
                                                                  End Sub)
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim pristup = uow.FindObject(Of tExternyPristup)(CriteriaOperator.Parse("Meno = ?", "Partner"))
                Assert.NotNull(pristup)
                Assert.Equal("partner@example.sk", pristup.Email)
                Assert.Equal("ph", pristup.HesloExt)
                Assert.True(pristup.Trvaly)
            End Using
        End Using
    End Sub

    ''' <summary>In Users, the web access of a user (ExternyPristupHeslo) stores his web name and password.</summary>
    <Fact>
    Public Sub WebPristupPouzivatela_UloziMenoAHeslo()
        Using p As New ShellProstredie()
            p.Spusti(Sub(okno)
                         p.NaplnOpravnenia()
                         p.VytvorSkupinuSPouzivatelom("Obchod", "Jana")
                         p.RegistrujSystemoveOkna()
                         Try
                             Dim grid = p.OtvorZMenu(Of GridUzivatel)(okno, "BarSYSTEMSystemUzivatelia")
                             Dim panel = Prvok(Of uPanelGridUzivatel)(grid, "uPanelGridUzivatelia")
                             p.ZamerajRiadok(panel, Function(r) CType(r, tUzivatel).LoginMeno = "Jana")
                             p.ObsluzFormu(Of ExternyPristupHeslo)(Sub() p.TlacidloPanela(panel, "BarButtonItemWebUdaje").PerformClick(),
                                                                   Sub(f)
                                                                       Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BTextEditMenoUzi").EditValue = "jana.web"
                                                                       Prvok(Of DevExpress.XtraEditors.BaseEdit)(f, "BTextEditHesUzi").EditValue = "wh"
                                                                       f.ValidateChildren()
                                                                       Prvok(Of Button)(f, "BSimpleButtonAktivacia14").PerformClick()
                                                                   End Sub)
                         Finally
                             p.OdregistrujSystemoveOkna()
                         End Try
                     End Sub)
            Using uow As New UnitOfWorkSun(p.AppData)
                Dim jana = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "Jana"))
                Assert.Equal("jana.web", jana.WebMeno)
                Assert.Equal("wh", jana.WebHeslo)
            End Using
        End Using
    End Sub
End Class
