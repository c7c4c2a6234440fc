<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' An EcoSun data environment as the program has it after log-in: 039 modMain's application data
''' (AplikaciaDataEcosun on SpolocneAppDataEcoSun), a tDatoveProstredie record (a SQLite file, or a
''' MariaDB/PostgreSQL server started by the test) opened through ConnectionSun, the year the user works in,
''' the logged-in user, then 014 AplikaciaWinEcoSun.InicializujData's set-up (KonverzieEcosun.Konvertuj).
''' </summary>
Public Class EcoSunProstredie
    Implements IDisposable

    Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "ecosun-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly App As AplikaciaDataEcosun
    ' The maker's monitor service, here on this machine; Aplikacia.cfg points the program at it.
    Private ReadOnly Monitor As New EswMonitorStandIn.MonitorServer()
    Private ReadOnly AppDP As AplikaciaData

    ''' <param name="predNastavenim">Runs after the log-in, before the set-up (e.g. the licensed modules switched on).</param>
    Public Sub New(Optional provider As eXPOProviders = eXPOProviders.SQLite, Optional server As ServerDatabazy = Nothing, Optional predNastavenim As Action(Of AplikaciaDataEcosun) = Nothing)
        Directory.CreateDirectory(Adresar)
        MostikyProgramu.Zaregistruj()
        App = New AplikaciaDataEcosun(ObneDor.Fw.Base.Licencie.DefaultModul, New SpolocneAppDataEcoSun())
        App.AplikaciaCfg.EswWebServiceUrl = Monitor.Url
        App.AplikaciaCfg.HeartBeatAdresaPreIP = "127.0.0.1"
        App.SpolocneAppData.NoTimers = True
        ' The user's language and its culture (036 SpravaDatovehoProstredia on choosing the environment).
        AplikaciaBase.ZapniCultureInfo(App.SpolocneAppBase.SkratkaJazyka)
        ' The year and period the user chose after log-in (a calendar year).
        Dim rok = Now.Year
        App.ROT = New AppRokObdobieTyp With {.AppRok = New AppRok With {.Rok = rok.ToString(), .RokuZaciatok = New Date(rok, 1, 1), .RokuKoniec = New Date(rok, 12, 31)},
            .Obdobie = Now.Month, .Aplikacia = ObneDor.Fw.Base.Licencie.DefaultModul}
        ' The list of environments (DatoveProstredia.db) and the environment's record.
        Dim dp = SQLiteConnectionProvider.GetConnectionString(Path.Combine(Adresar, "DatoveProstredia.db"))
        AppDP = New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData())
        AppDP.NastavDefaultDataLayerSun(dp, AutoCreateOption.DatabaseAndSchema)
        Dim uowDP As New UnitOfWorkSun(AppDP)
        Dim zaznam As tDatoveProstredie
        If server Is Nothing Then
            zaznam = New tDatoveProstredie(uowDP) With {.Nazov = "Test", .XpoProvider = provider, .Databaza = Path.Combine(Adresar, "firma")}
        Else
            zaznam = New tDatoveProstredie(uowDP) With {.Nazov = "Test", .XpoProvider = provider, .Server = "127.0.0.1", .Databaza = "firma",
                .DbUzivatel = If(provider = eXPOProviders.PostgreSQL, "postgres", "root"), .DbHeslo = "", .DalsieNastavenie = $"port={server.Port}"}
        End If
        uowDP.CommitChanges()
        App.AktualneDatoveProstredie = zaznam
        App.AktualneSDatoveProstredie.ConnectionStringPreDatoveProstredie = dp
        App.SpolocneAppData.ConnectStringSun = ConnectionSun.DajConnectionString(zaznam)
        App.NastavDefaultDataLayerSun(App.SpolocneAppData.ConnectStringSun, AutoCreateOption.DatabaseAndSchema)
        ' The year opened (036 SpolocneAppWin): the data layer made anew with the year's tables in its dictionary.
        App.ResetDatalayer(True, Nothing)
        ' The environment's first users (036 SpravaDatovehoProstredia: administrators' group, administrator, system),
        ' then the log-in: the administrator becomes the application's current user.
        Inicializacia.DataVytvor(App)
        App.AktualnyUzivatel = New UnitOfWorkEcoSun(App).FindObject(Of tUzivatel)(CriteriaOperator.Parse("TypUzivatel = ?", eTypUzivatel.AdminUzivatel))
        predNastavenim?.Invoke(App)
        Nastav()
    End Sub

    ''' <summary>
    ''' The start's data set-up as 014 AplikaciaWinEcoSun.InicializujData runs it (without its progress window):
    ''' the years known, then the conversion (schema, KonverziaV* rules, code lists, version), then the base's parameters.
    ''' </summary>
    Public Sub Nastav()
        App.ZmenaStlpcovTypePam()
        SpolocneAppDataEcoSun.NaplnZoznamRokov(New UnitOfWorkEcoSun(App), App)
        Using konverzie As New KonverzieEcosun(App, EcoSpustit.Startovacieparametre)
            konverzie.Konvertuj(eNaplnenieCiselnikov.nedefinovane)
        End Using
        App.InitParametre()
        App.NaplnParametre(Nothing)
    End Sub

    ''' <summary>
    ''' The data bridges as 039 MostikyDataMain registers them before the data is made; of them only PAM's
    ''' (MostikDataPamDll) is part 041's, the others live in parts the tests do not load.
    ''' </summary>
    Private NotInheritable Class MostikyProgramu
        Inherits MostikyDataEcoSun

        Public Shared Sub Zaregistruj()
            If MostikyDataEcoSun.Instance IsNot Nothing Then Return
            Dim m As New MostikyProgramu()
            m.Mostiky.Add(eAplikaciaTyp.Pam, New MostikDataPamDll())
            SetInstance(m)
        End Sub
    End Class

    Public Sub Dispose() Implements IDisposable.Dispose
        Monitor.Dispose()
        Try
            App.Dispose()
            AppDP.Dispose()
        Catch
        End Try
    End Sub
End Class
