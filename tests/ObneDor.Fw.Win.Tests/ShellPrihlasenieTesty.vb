''' <summary>Log in and change password (issue 4, item 2), through SpravaDatovehoProstredia and its login dialog.</summary>
Public Class ShellPrihlasenieTesty

    ''' <summary>The password checks run as in a release build: the program's start sets developer mode (which lets any password in) from the build, and a test before may have left it on.</summary>
    Public Sub New()
        Systemove.VyvojarskyMod = False
    End Sub

    ''' <summary>The login dialog refuses a wrong password with a message, then logs the user in with the right one.</summary>
    <Fact>
    Public Sub PrihlasovaciDialog_ZleHesloOdmietne_SpravnePrihlasi()
        Using p As New ShellProstredie(autoLogin:=False)
            Dim hlasky As New List(Of String)
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                               hlasky.Add(text)
                                                               Return DialogResult.OK
                                                           End Function
            Try
                Using KedSaUkaze(Of PrihlasovaciForm)(
                    Sub(f)
                        f.TextMeno.Text = "Administrátor"
                        f.TextHeslo.Text = "zle-heslo"
                        f.ButtonPrihlasit.PerformClick()
                        f.TextHeslo.Text = ""
                        f.ButtonPrihlasit.PerformClick()
                    End Sub)
                    Assert.True(p.AppWin.PrihlasenieUzivatela(p.AppWin, False))
                End Using
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
            Assert.Single(hlasky)
            Assert.Equal("Administrátor", p.AppData.AktualnyUzivatel.LoginMeno)
        End Using
    End Sub

    ''' <summary>frmZmenaHesla takes a new password only when both entries match; the user then logs in with it.</summary>
    <Fact>
    Public Sub ZmenaHesla_LenPriZhode_PotomPlatiNoveHeslo()
        Using p As New ShellProstredie()
            Dim vysledok As DialogResult
            Dim vystrahy As Integer
            Dim zleHeslo, noveHeslo As Boolean
            p.Spusti(Sub(hlavne)
                         p.DoplnTabulkuNastaveni()
                         Dim uzivatel As tUzivatel = p.AppData.AktualnyUzivatel
                         Dim predtym = p.Hlasky.Count
                         Using f As New frmZmenaHesla(p.AppWin) With {.VybranyUzivatel = uzivatel}
                             Using KedSaUkaze(Of frmZmenaHesla)(
                                 Sub(okno)
                                     Prvok(Of Control)(okno, "BTextEditNoveHeslo").Text = "tajne1"
                                     Prvok(Of Control)(okno, "BTextEditOpakovaneHeslo").Text = "tajne2"
                                     Prvok(Of Button)(okno, "BSimpleButtonOK").PerformClick()
                                     Prvok(Of Control)(okno, "BTextEditOpakovaneHeslo").Text = "tajne1"
                                     Prvok(Of Button)(okno, "BSimpleButtonOK").PerformClick()
                                 End Sub)
                                 vysledok = f.ShowDialog()
                             End Using
                             vystrahy = p.Hlasky.Count - predtym
                             If vysledok <> DialogResult.OK Then Return
                             uzivatel.Heslo = Prvok(Of Control)(f, "BTextEditNoveHeslo").Text
                         End Using
                         uzivatel.Save()
                         uzivatel.Session.CommitTransaction()
                         Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
                         zleHeslo = sprava.ZistiCiJeHesloOK(False, "tajne2", uzivatel)
                         noveHeslo = sprava.ZistiCiJeHesloOK(False, "tajne1", uzivatel)
                     End Sub)
            Assert.Equal(DialogResult.OK, vysledok)
            Assert.Equal(1, vystrahy)
            Assert.False(zleHeslo)
            Assert.True(noveHeslo)
        End Using
    End Sub
End Class
