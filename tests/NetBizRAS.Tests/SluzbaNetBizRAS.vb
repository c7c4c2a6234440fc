Imports System.Diagnostics
Imports System.Net
Imports System.Net.Http
Imports System.Net.Sockets

''' <summary>
''' The web shop service 045 as its host serves it: the application folder (Global.asax, web.config, bin/ of 045's
''' build, App_Data/&lt;DataId&gt;.xml) under stubs/AspNetHost on 127.0.0.1, over an EcoSun database on MariaDB that
''' 041 made, with the records the test enters through 041's classes.
''' </summary>
Public Class SluzbaNetBizRAS
    Implements IDisposable

    Public Const DataId As String = "test"
    Public Const KodObchodu As String = "WEB"
    Public ReadOnly Server As ServerDatabazy = ServerDatabazy.MariaDb()
    Public ReadOnly Prostredie As EcoSunProstredie
    Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "netbizras-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Url As String
    Public ReadOnly Obchod As Guid
    Public ReadOnly Klient As New HttpClient With {.Timeout = TimeSpan.FromMinutes(5)}
    Private ReadOnly Host As Process

    Public Sub New()
        Prostredie = New EcoSunProstredie(eXPOProviders.MySQL, Server)
        Using uow As New UnitOfWorkEcoSun(Prostredie.App)
            Dim web As New tWebObchod(uow) With {.Kod = KodObchodu, .KartyExpCena = eAkaCenaTyp.Cena_1}
            uow.CommitChanges()
            Obchod = web.Oid
        End Using
        Dim koren = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", ".."))
        Dim aplikacia = Path.Combine(koren, "045_NetBizRAS", "src")
        Directory.CreateDirectory(Path.Combine(Adresar, "App_Data"))
        File.Copy(Path.Combine(aplikacia, "Global.asax"), Path.Combine(Adresar, "Global.asax"))
        File.Copy(Path.Combine(aplikacia, "web.config"), Path.Combine(Adresar, "web.config"))
        Kopiruj(Path.Combine(aplikacia, "bin"), Path.Combine(Adresar, "bin"))
        Dim cs As New NetBizRAS.DataConfiguration With {.Subor = Path.Combine(Adresar, "App_Data", DataId & ".xml"), .Provider = "mysql", .Server = "127.0.0.1",
            .Port = Server.Port, .Uzivatel = "root", .Heslo = "", .Databaza = "firma", .Rok = Now.Year.ToString(), .KodWebObchod = KodObchodu}
        cs.Uloz()
        Dim port = VolnyPort()
        Host = Process.Start(New ProcessStartInfo("mono", $"-O=-intrins ""{Path.Combine(AppContext.BaseDirectory, "AspNetHost.exe")}"" ""{Adresar}"" {port}") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim log = File.AppendText(Path.Combine(Adresar, "host.log"))
        log.AutoFlush = True
        AddHandler Host.ErrorDataReceived, Sub(o, e) log.WriteLine(e.Data)
        Host.BeginErrorReadLine()
        Dim riadok = Host.StandardOutput.ReadLine()
        If riadok Is Nothing OrElse Not riadok.StartsWith("listening") Then Throw New Exception("The host did not start: " & riadok)
        Threading.Tasks.Task.Run(Sub()
                                     Dim l As String = Host.StandardOutput.ReadLine()
                                     While l IsNot Nothing
                                         log.WriteLine(l)
                                         l = Host.StandardOutput.ReadLine()
                                     End While
                                 End Sub)
        Url = $"http://127.0.0.1:{port}/api/{DataId}/"
    End Sub

    Private Shared Sub Kopiruj(zdroj As String, ciel As String)
        Directory.CreateDirectory(ciel)
        For Each subor In Directory.GetFiles(zdroj)
            File.Copy(subor, Path.Combine(ciel, Path.GetFileName(subor)))
        Next
    End Sub

    Private Shared Function VolnyPort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    Public Function Ziskaj(cesta As String) As (Stav As HttpStatusCode, Telo As String)
        Dim odpoved = Klient.GetAsync(Url & cesta).Result
        Return (odpoved.StatusCode, odpoved.Content.ReadAsStringAsync().Result)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Host.Kill()
        Catch
        End Try
        Prostredie.Dispose()
        Server.Dispose()
    End Sub
End Class
