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
End Class
