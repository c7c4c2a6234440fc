Partial Public NotInheritable Class ShellProstredie

    ''' <summary>What AplikaciaWin.Start does before its main window (log in the default user, data initialisation,
    ''' the user's rights); then the tables of the given classes are made as the data's first install makes its
    ''' base tables (a layer opened with DatabaseAndSchema, UpdateSchema per class).</summary>
    Public Sub PrihlasSTabulkami(ParamArray tabulky As Type())
        Assert.True(AppWin.PrihlasenieUzivatela(AppWin, True))
        AppWin.InicializujData(EcoSpustit.Startovacieparametre, False)
        AppData.NacitajOpravnenieAktualnehoUzivatela(False)
        AppData.NastavDefaultDataLayerSun(AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        Using uow As New UnitOfWorkSun(AppData)
            For Each t In tabulky
                uow.UpdateSchema(t)
            Next
        End Using
    End Sub
End Class
