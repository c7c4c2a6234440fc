Imports ObneDor.EcoSun.Win.Esc

''' <summary>The 016 Esc windows (issue 26): business trips, opened from the running main window through the Esc bridge.</summary>
Public Class EscOknaTesty

    ''' <summary>
    ''' The travel orders: the main window registers the Esc bridge's windows (VytvorZoznamOkien calls InitMdiOkna when
    ''' the licence has the module; here without a licence the test makes the same call) and opens the menu item's window
    ''' as a click on it does (ClickSpustForm -> ClickSpustFavMenu).
    ''' </summary>
    <Fact>
    Public Sub CestovnePrikazy_OtvoriZoznamSluzobnychCiest()
        Using s As New EcoSunStart()
            Dim otvorene As Form = Nothing
            Using KedSaOtvori(Of ZaciatokEcoSun)(Sub(f) Prvok(Of Button)(f, "BSimpleButtonZrusit").PerformClick())
                s.Spusti(Sub(okno)
                             MostikyWinEcosun.Instance.MostikEsc.InitMdiOkna(okno.AplikaciaWinEcoSun)
                             Dim kluc = "BarEscCestovnePrikazy"
                             okno.ClickSpustFavMenu(New TreeStruct With {.Key = kluc, .Typ = etypStruct.form, .TypApp = bMDIMain.Okna(kluc).TypApp, .rozlozenie = ""})
                             Application.DoEvents()
                             otvorene = okno.TabbedViewMain.Documents.Select(Function(d) TryCast(If(d.Control, d.Tag), Form)).FirstOrDefault(Function(f) TypeOf f Is GridSluzobnaCesta)
                         End Sub)
            End Using
            Assert.NotNull(otvorene)
        End Using
    End Sub
End Class
