Imports System.Net
Imports WebServers.StandIn

''' <summary>
''' t041b's EcoSun environment on SQLite, joined as the program joins it (AplikaciaDataEcosun with
''' SpolocneAppDataEcoSun as 039 modMain creates it, a tDatoveProstredie record, ConnectionSun, the data
''' layer with the schema) and a logged-in user. The maker's monitor and customer service run on this
''' machine: Aplikacia.cfg points at the monitor stand-in, the process's web proxy at the loopback proxy.
''' </summary>
Public Class T041bProstredie
    Implements IDisposable

    Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "ecosun-t041b-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly App As AplikaciaDataEcosun
    Public ReadOnly Monitor As New EswMonitorStandIn.MonitorServer()
    Public ReadOnly Ras As New RasServer()
    Public ReadOnly Proxy As LoopbackProxy
    Private ReadOnly povodnyProxy As IWebProxy = WebRequest.DefaultWebProxy
    Private ReadOnly AppDP As AplikaciaData

    Public Sub New()
        Directory.CreateDirectory(Adresar)
        Proxy = New LoopbackProxy(Ras)
        Environment.SetEnvironmentVariable("https_proxy", Proxy.Address.ToString())
        WebRequest.DefaultWebProxy = New WebProxy(Proxy.Address)
        App = New AplikaciaDataEcosun(eAplikaciaTyp.EcoSun, New SpolocneAppDataEcoSun())
        App.AplikaciaCfg.EswWebServiceUrl = Monitor.Url
        App.AplikaciaCfg.HeartBeatAdresaPreIP = "127.0.0.1"
        App.ROT = New AppRokObdobieTyp With {.AppRok = New AppRok With {.Rok = Now.Year.ToString()}, .Obdobie = Now.Month, .Aplikacia = eAplikaciaTyp.EcoSun}
        Dim dp As String = SQLiteConnectionProvider.GetConnectionString(Path.Combine(Adresar, "DatoveProstredia.db"))
        AppDP = New AplikaciaData(eAplikaciaTyp.Data, New SpolocneAppData())
        AppDP.NastavDefaultDataLayerSun(dp, AutoCreateOption.DatabaseAndSchema)
        Dim uowDP As New UnitOfWorkSun(AppDP)
        Dim zaznam As New tDatoveProstredie(uowDP) With {.Nazov = "Test", .XpoProvider = eXPOProviders.SQLite, .Databaza = Path.Combine(Adresar, "firma")}
        uowDP.CommitChanges()
        App.AktualneDatoveProstredie = zaznam
        App.AktualneSDatoveProstredie.ConnectionStringPreDatoveProstredie = dp
        App.SpolocneAppData.ConnectStringSun = ConnectionSun.DajConnectionString(zaznam)
        App.NastavDefaultDataLayerSun(App.SpolocneAppData.ConnectStringSun, AutoCreateOption.DatabaseAndSchema)
        ' The login: the user's record becomes the application's current user.
        Using uow As New UnitOfWorkEcoSun(App)
            Dim u As New tUzivatel(uow) With {.LoginMeno = "admin"}
            uow.CommitChanges()
        End Using
        App.AktualnyUzivatel = New UnitOfWorkEcoSun(App).FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", "admin"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = povodnyProxy
        Environment.SetEnvironmentVariable("https_proxy", Nothing)
        Proxy.Dispose()
        Monitor.Dispose()
        Try
            App.Dispose()
        Catch
        End Try
    End Sub
End Class

''' <summary>
''' The data bridges registered as 039 MostikyDataMain.Init registers the payroll one (PamDll = eAplikaciaTyp.Pam)
''' and published as MostikyDataEcoSun.Instance, through which the program's menus call them.
''' </summary>
Public Class T041bMostiky
    Inherits MostikyDataEcoSun

    Public Shared Function Registruj() As MostikyDataEcoSun
        If MostikyDataEcoSun.Instance Is Nothing Then
            Dim m As New T041bMostiky()
            m.Mostiky.Add(eAplikaciaTyp.Pam, New MostikDataPamDll)
            SetInstance(m)
        End If
        Return MostikyDataEcoSun.Instance
    End Function
End Class
