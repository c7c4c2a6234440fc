Partial Public NotInheritable Class ShellProstredie

    ''' <summary>What AplikaciaWin.Start does before its main window: log in the default user of a fresh SQLite
    ''' environment, the data initialisation run as a requested conversion (schema of the classes in the data
    ''' dictionary - the given ones are registered there first -, code lists, rights), the user's rights read.</summary>
    Public Sub PrihlasSTabulkami(ParamArray tabulky As Type())
        ' A quit message an earlier test's program end (AplikaciaWin.Koniec: Application.Exit) left queued would end
        ' this test's first modal dialog at once; it is taken here.
        Application.DoEvents()
        Assert.True(AppWin.PrihlasenieUzivatela(AppWin, True))
        For Each t In tabulky
            AppData.DictionarySun.GetClassInfo(t)
        Next
        AppData.SpolocneAppData.VyziadanaKonverzia = eKonverzne.Konverzia
        AppWin.InicializujData(EcoSpustit.Startovacieparametre, False)
        AppData.SpolocneAppData.VyziadanaKonverzia = eKonverzne.Ziadna
        Using k As New Konverzie(AppData, EcoSpustit.LenNaplnanieOpravneni)
            k.PoNaplnenieDatPoPoradi(True)
        End Using
        AppData.NacitajOpravnenieAktualnehoUzivatela(False)
        AppData.AktualnyUzivatel.NacitajAktualneOpravnenia()
    End Sub
End Class
