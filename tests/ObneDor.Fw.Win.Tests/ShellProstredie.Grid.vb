Partial Public NotInheritable Class ShellProstredie
    ''' <summary>What AplikaciaWin.Start does before the main window: logs the default user into a fresh SQLite
    ''' environment, runs the data initialisation as a requested conversion (schema of every class in the data
    ''' dictionary - the framework's persistent classes are registered in it first, as a product's dictionary
    ''' does -, code lists, the rights catalogue), fills every user's and group's rights as a product's
    ''' conversion does after it (PoNaplnenieDatPoPoradi) and loads them.</summary>
    Public Sub PrihlasAInicializuj()
        ' A main window an earlier start in this test process left behind (closed, its data disposed) is no
        ' main window of this start: forms read the user's settings through AplikaciaWin.MainForm.
        If AplikaciaWin.MainForm IsNot Nothing AndAlso AplikaciaWin.MainForm.IsDisposed Then
            GetType(AplikaciaWin).GetField("_MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        End If
        Assert.True(AppWin.PrihlasenieUzivatela(AppWin, True))
        For Each t In GetType(tKraj).Assembly.GetTypes()
            If t.IsClass AndAlso Not t.IsAbstract AndAlso Not t.IsGenericTypeDefinition AndAlso GetType(DevExpress.Xpo.PersistentBase).IsAssignableFrom(t) _
               AndAlso Not t.IsDefined(GetType(NonPersistentAttribute), False) Then
                AppData.DictionarySun.GetClassInfo(t)
            End If
        Next
        AppData.SpolocneAppData.VyziadanaKonverzia = eKonverzne.Konverzia
        AppWin.InicializujData(EcoSpustit.Startovacieparametre, False)
        AppData.SpolocneAppData.VyziadanaKonverzia = eKonverzne.Ziadna
        Dim konverzie As New Konverzie(AppData, EcoSpustit.Vsetko)
        konverzie.PoNaplnenieDatPoPoradi(True)
        AppData.NacitajOpravnenieAktualnehoUzivatela(False)
    End Sub
End Class
