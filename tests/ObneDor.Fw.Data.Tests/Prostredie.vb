<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A SQLite data environment as the program joins it: a tDatoveProstredie record names the provider,
''' folder and database, ConnectionSun.DajConnectionString makes its connection string and
''' AplikaciaData.NastavDefaultDataLayerSun opens it and creates the schema.
''' </summary>
Public Class Prostredie
    Implements IDisposable

    Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "fwdata-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly App As AplikaciaData
    Public ReadOnly Zaznam As tDatoveProstredie
    Public ReadOnly AppDP As AplikaciaData
    Public ReadOnly UowDP As UnitOfWorkSun
    ' The maker's monitor service, here on this machine; Aplikacia.cfg points the program at it.
    Public ReadOnly Monitor As New EswMonitorStandIn.MonitorServer()

    Public Sub New()
        Me.New(eXPOProviders.SQLite, Nothing)
    End Sub

    ' An environment on a database server: its address, login and port go into the record as the user enters them.
    Public Sub New(provider As eXPOProviders, server As ServerDatabazy)
        Directory.CreateDirectory(Adresar)
        App = New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData())
        App.AplikaciaCfg.EswWebServiceUrl = Monitor.Url
        App.AplikaciaCfg.HeartBeatAdresaPreIP = "127.0.0.1"
        ' The year and period the user works in (chosen after login).
        App.ROT = New AppRokObdobieTyp With {.AppRok = New AppRok With {.Rok = Now.Year.ToString()}, .Obdobie = Now.Month, .Aplikacia = eAplikaciaTyp.Data}
        ' A SQLite environment keeps the database file's path in Databaza. Its own record lives in a unit of work of its own (DatoveProstredia.db).
        AppDP = New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData())
        AppDP.NastavDefaultDataLayerSun(SQLiteConnectionProvider.GetConnectionString(Path.Combine(Adresar, "DatoveProstredia.db")), AutoCreateOption.DatabaseAndSchema)
        UowDP = New UnitOfWorkSun(AppDP)
        If server Is Nothing Then
            Zaznam = New tDatoveProstredie(UowDP) With {.Nazov = "Test", .XpoProvider = provider, .Databaza = Path.Combine(Adresar, "firma")}
        Else
            Zaznam = New tDatoveProstredie(UowDP) With {.Nazov = "Test", .XpoProvider = provider, .Server = "127.0.0.1", .Databaza = "firma",
                .DbUzivatel = If(provider = eXPOProviders.PostgreSQL, "postgres", "root"), .DbHeslo = "", .DalsieNastavenie = $"port={server.Port}"}
        End If
        UowDP.CommitChanges()
        App.AktualneDatoveProstredie = Zaznam
        App.AktualneSDatoveProstredie.ConnectionStringPreDatoveProstredie = SQLiteConnectionProvider.GetConnectionString(Path.Combine(Adresar, "DatoveProstredia.db"))
        App.SpolocneAppData.ConnectStringSun = ConnectionSun.DajConnectionString(Zaznam)
        App.NastavDefaultDataLayerSun(App.SpolocneAppData.ConnectStringSun, AutoCreateOption.DatabaseAndSchema)
    End Sub

    ' The login: the user's record (created here) becomes the application's current user.
    Public Function Prihlas(login As String) As tUzivatel
        Using uow As New UnitOfWorkSun(App)
            Dim u As New tUzivatel(uow) With {.LoginMeno = login}
            uow.CommitChanges()
        End Using
        Dim uowPrihlasenia As New UnitOfWorkSun(App)
        App.AktualnyUzivatel = uowPrihlasenia.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", login))
        Return App.AktualnyUzivatel
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Monitor.Dispose()
        Try
            App.Dispose()
        Catch
        End Try
    End Sub
End Class
