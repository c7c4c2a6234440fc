''' <summary>Log in and change password (issue 4, item 2), through SpravaDatovehoProstredia and its login dialog.</summary>
Public Class ShellPrihlasenieTesty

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
            p.PrihlasSNastaveniamiUzivatela()
            Dim uzivatel As tUzivatel = p.AppData.AktualnyUzivatel
            Dim vystrahy As New List(Of String)
            DevExpress.XtraEditors.XtraMessageBox.Answer = Function(text, caption, buttons)
                                                               vystrahy.Add(text)
                                                               Return DialogResult.OK
                                                           End Function
            Dim vysledok As DialogResult
            Try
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
                    Assert.Equal(DialogResult.OK, vysledok)
                    uzivatel.Heslo = Prvok(Of Control)(f, "BTextEditNoveHeslo").Text
                End Using
            Finally
                DevExpress.XtraEditors.XtraMessageBox.Answer = Nothing
            End Try
            uzivatel.Save()
            uzivatel.Session.CommitTransaction()
            Assert.Single(vystrahy)
            Dim sprava As New SpravaDatovehoProstredia(p.AppWin)
            Assert.False(sprava.ZistiCiJeHesloOK(False, "tajne2", uzivatel))
            Assert.True(sprava.ZistiCiJeHesloOK(False, "tajne1", uzivatel))
        End Using
    End Sub
End Class
