Imports System.Net
Imports WebServers.StandIn

''' <summary>
''' t041b's environment: EcoSunProstredie's set-up up to the log-in (039 modMain's application data, the environment
''' record on SQLite through ConnectionSun, the year, the first users, the administrator logged in), without its
''' conversion step (KonverzieEcosun.Konvertuj stops on KonverziaV345 in this round). The maker's customer service
''' (RasServer stand-in, which refuses every customer) runs on this machine: the process's web proxy setting points
''' at the loopback proxy that answers for the service's host. All is removed on Dispose.
''' </summary>
Public Class T041bProstredie
    Implements IDisposable

    Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "ecosun-t041b-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly App As AplikaciaDataEcosun
    Public ReadOnly Ras As New RasServer()
    Private ReadOnly Proxy As New LoopbackProxy(Ras)
    Private ReadOnly povodnyProxy As IWebProxy = WebRequest.DefaultWebProxy
    Private ReadOnly Monitor As New EswMonitorStandIn.MonitorServer()
    Private ReadOnly AppDP As AplikaciaData

    Public Sub New()
        Environment.SetEnvironmentVariable("https_proxy", Proxy.Address.ToString())
        WebRequest.DefaultWebProxy = New WebProxy(Proxy.Address)
        Directory.CreateDirectory(Adresar)
        If MostikyDataEcoSun.Instance Is Nothing Then T041bMostiky.Zaregistruj()
        App = New AplikaciaDataEcosun(ObneDor.Fw.Base.Licencie.DefaultModul, New SpolocneAppDataEcoSun())
        App.AplikaciaCfg.EswWebServiceUrl = Monitor.Url
        App.AplikaciaCfg.HeartBeatAdresaPreIP = "127.0.0.1"
        App.SpolocneAppData.NoTimers = True
        AplikaciaBase.ZapniCultureInfo(App.SpolocneAppBase.SkratkaJazyka)
        Dim rok = Now.Year
        App.ROT = New AppRokObdobieTyp With {.AppRok = New AppRok With {.Rok = rok.ToString(), .RokuZaciatok = New Date(rok, 1, 1), .RokuKoniec = New Date(rok, 12, 31)},
            .Obdobie = Now.Month, .Aplikacia = ObneDor.Fw.Base.Licencie.DefaultModul}
        Dim dp = SQLiteConnectionProvider.GetConnectionString(Path.Combine(Adresar, "DatoveProstredia.db"))
        AppDP = New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData())
        AppDP.NastavDefaultDataLayerSun(dp, AutoCreateOption.DatabaseAndSchema)
        Dim uowDP As New UnitOfWorkSun(AppDP)
        Dim zaznam As New tDatoveProstredie(uowDP) With {.Nazov = "Test", .XpoProvider = eXPOProviders.SQLite, .Databaza = Path.Combine(Adresar, "firma")}
        uowDP.CommitChanges()
        App.AktualneDatoveProstredie = zaznam
        App.AktualneSDatoveProstredie.ConnectionStringPreDatoveProstredie = dp
        App.SpolocneAppData.ConnectStringSun = ConnectionSun.DajConnectionString(zaznam)
        App.NastavDefaultDataLayerSun(App.SpolocneAppData.ConnectStringSun, AutoCreateOption.DatabaseAndSchema)
        App.ResetDatalayer(True, Nothing)
        Inicializacia.DataVytvor(App)
        App.AktualnyUzivatel = New UnitOfWorkEcoSun(App).FindObject(Of tUzivatel)(CriteriaOperator.Parse("TypUzivatel = ?", eTypUzivatel.AdminUzivatel))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = povodnyProxy
        Environment.SetEnvironmentVariable("https_proxy", Nothing)
        Proxy.Dispose()
        Monitor.Dispose()
        Try
            App.Dispose()
            AppDP.Dispose()
        Catch
        End Try
    End Sub
End Class

''' <summary>
''' The data bridges as 039 MostikyDataMain registers 041's (PamDll = eAplikaciaTyp.Pam), published as MostikyDataEcoSun.Instance.
''' </summary>
Public NotInheritable Class T041bMostiky
    Inherits MostikyDataEcoSun

    Public Shared Sub Zaregistruj()
        Dim m As New T041bMostiky()
        m.Mostiky.Add(eAplikaciaTyp.Pam, New MostikDataPamDll())
        SetInstance(m)
    End Sub
End Class
