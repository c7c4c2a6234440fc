Partial Public NotInheritable Class ShellProstredie
    ''' <summary>
    ''' Makes a database server's environment (MariaDB or PostgreSQL, started by the test) the current one, as a
    ''' login into it leaves it: its record in the list of environments, the data layer on its connection (schema
    ''' of the data dictionary, the backup settings' table among it), its first data, the administrator logged in.
    ''' </summary>
    Public Sub PrepniNaServer(server As ServerDatabazy, provider As eXPOProviders, uzivatel As String, heslo As String)
        Dim appDP As New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData())
        appDP.NastavDefaultDataLayerSun(AppData.AktualneSDatoveProstredie.ConnectionStringPreDatoveProstredie, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        Dim uowDP As New UnitOfWorkSun(appDP)
        Dim zaznam As New tDatoveProstredie(uowDP) With {.Nazov = "Firma", .XpoProvider = provider, .Server = "127.0.0.1", .Databaza = "firma",
            .DbUzivatel = uzivatel, .DbHeslo = heslo, .DalsieNastavenie = $"port={server.Port}"}
        uowDP.CommitChanges()
        AppData.AktualneDatoveProstredie = zaznam
        AppData.SpolocneAppData.ConnectStringSun = ConnectionSun.DajConnectionString(zaznam)
        ZberTriedDat()
        AppData.NastavDefaultDataLayerSun(AppData.SpolocneAppData.ConnectStringSun, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        Inicializacia.DataVytvor(AppData)
        AppData.AktualnyUzivatel = Inicializacia.VratUzivatelPodlaLoginMena(New UnitOfWorkSun(AppData), "Administrátor")
        AppData.NacitajOpravnenieAktualnehoUzivatela(True)
    End Sub
End Class
