' Sets up a test fixture that builds an EcoSun database on MariaDB, enters a web shop with its
' order document type, warehouse "00", own organisation and settings, then starts two ASP.NET host
' processes under mono. Each host serves a copy of one application folder on a free loopback port,
' and its data configuration points at the same database. The constructor commits every record and
' setting before either host starts. Ziskaj and Posli send blocking HTTP requests to the first
' host's address or to a given one, and return the status and body. Dispose kills each started
' host, then disposes the environment and the database server.
Imports System.Diagnostics
Imports System.Net
Imports System.Net.Http
Imports System.Net.Sockets

''' <summary>
''' The web services 045 (web shop) and 044 as their host serves them: each application folder (Global.asax, web.config,
''' bin/ of its build, App_Data/&lt;DataId&gt;.xml) under stubs/AspNetHost on 127.0.0.1, over one EcoSun database on
''' MariaDB that 041 made, with the records the test enters through 041's classes.
''' </summary>
Public Class SluzbaNetBizRAS
    Implements IDisposable

    ''' <summary>
    ''' Names both the configuration file App_Data/test.xml and the path segment of every API
    ''' address, so the two always match.
    ''' </summary>
    Public Const DataId As String = "test"
    ''' <summary>
    ''' Used as the web shop record's Kod and as KodWebObchod in both hosts' configurations, so the
    ''' services find the shop made in the constructor.
    ''' </summary>
    Public Const KodObchodu As String = "WEB"
    Public ReadOnly Server As ServerDatabazy = ServerDatabazy.MariaDb()
    Public ReadOnly Prostredie As EcoSunProstredie
    ''' <summary>
    ''' The "N" format gives 32 hex digits without dashes, so each instance gets its own folder; the
    ''' 044 host uses a sibling folder with "-ecosunras" appended.
    ''' </summary>
    Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "netbizras-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Url As String
    Public ReadOnly Obchod As Guid
    ''' <summary> The shop's warehouse "00": its cards are exported (KartyExpSklady) and orders and offers are taken from it (ObjImpSklad, CpImpSklad). </summary>
    Public ReadOnly Sklad As Guid
    ''' <summary>
    ''' One client serves both Ziskaj and Posli; a request fails with a timeout only after five
    ''' minutes.
    ''' </summary>
    Public ReadOnly Klient As New HttpClient With {.Timeout = TimeSpan.FromMinutes(5)}
    Public ReadOnly UrlEcoSunRAS As String
    ''' <summary> The pictures' folder of the program's settings (CestaPreObrazky): the catalogue's in Karty. </summary>
    Public ReadOnly Obrazky As String = Path.Combine(Adresar, "obrazky")
    ''' <summary>
    ''' Every process started by Spusti, killed in Dispose.
    ''' </summary>
    Private ReadOnly Hosty As New List(Of Process)

    Public Sub New()
        Prostredie = New EcoSunProstredie(eXPOProviders.MySQL, Server)
        Using uow As New UnitOfWorkEcoSun(Prostredie.App)
            Dim typ As New tDokladTyp(uow) With {.Kod = "OBJW", .TypPohybu = New tTypPohybu(uow) With {.Kod = eTpoh.OD_PFV, .Nazov = "Objednávka"},
                .CiselnyRad = New tCiselnyRad(uow) With {.Nazov = "Objednávky webu", .Tpoh = eTpoh.OD_PFV, .MinCislo = 1, .MaxCislo = 999999}}
            Dim hlavny As New tSklad(uow) With {.Cislo = "00", .Nazov = "Hlavný sklad"}
            ' The shop refers to the document type and the warehouse by their code strings, which
            ' the initializers above already set.
            Dim web As New tWebObchod(uow) With {.Kod = KodObchodu, .KartyExpCena = eAkaCenaTyp.Cena_1, .ObjImpTypDokladu = typ.Kod, .ObjImpSklad = hlavny.Cislo, .CpImpSklad = hlavny.Cislo}
            Dim firma As New tOrganizacia(uow) With {.Nazov = "Predajňa s.r.o.", .ICO = "35757442", .ICDPH = "SK2020202020"}
            uow.CommitChanges()
            Obchod = web.Oid
            Sklad = hlavny.Oid
            ' The warehouse's Oid is read after the first commit and stored as text, and the
            ' second commit saves it.
            web.KartyExpSklady = Sklad.ToString()
            uow.CommitChanges()
            ' The organisation is fetched by key into the settings' own session, not taken as the
            ' object of this unit of work.
            Prostredie.App.Nastavenia.Global.VlastnaOrganizacia = Prostredie.App.Nastavenia.Global.Session.GetObjectByKey(Of tOrganizacia)(firma.Oid)
            Prostredie.App.Nastavenia.Global.SaveAndCommit()
            ' The DorraTix scanner's warehouses: a setting of the computer (the services run on the test's), set before
            ' they start, as they keep the computer's settings once read.
            Prostredie.App.Nastavenia.Pocitac.AndroidDorraTixSklady = Sklad.ToString()
            Prostredie.App.Nastavenia.Pocitac.SaveAndCommit()
            ' The Karty subfolder exists before the path is saved, so the catalogue's pictures
            ' have somewhere to go.
            Directory.CreateDirectory(Path.Combine(Obrazky, "Karty"))
            Prostredie.App.NastaveniaFw.Global.CestaPreObrazky = Obrazky
            Prostredie.App.NastaveniaFw.Global.SaveAndCommit()
        End Using
        ' Four levels up from the test binaries is taken as the root that holds 045_NetBizRAS and
        ' 044_EcoSunRAS.
        Dim koren = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", ".."))
        Url = Spusti(Path.Combine(koren, "045_NetBizRAS", "src"), Adresar, New NetBizRAS.DataConfiguration With {.Rok = Now.Year.ToString(), .KodWebObchod = KodObchodu})
        UrlEcoSunRAS = Spusti(Path.Combine(koren, "044_EcoSunRAS", "src"), Adresar & "-ecosunras", New EcoSunRAS.DataConfiguration With {.Rok = Now.Year.ToString(), .KodWebObchod = KodObchodu})
    End Sub

    ''' <summary> Serves a copy of one application folder in <paramref name="adresar"/> over the test's database; gives its API address. </summary>
    Private Function Spusti(aplikacia As String, adresar As String, cs As NastaveniaCS) As String
        ' File.Copy does not overwrite, so a folder that already has these files throws; each
        ' folder is served only once.
        Directory.CreateDirectory(Path.Combine(adresar, "App_Data"))
        File.Copy(Path.Combine(aplikacia, "Global.asax"), Path.Combine(adresar, "Global.asax"))
        File.Copy(Path.Combine(aplikacia, "web.config"), Path.Combine(adresar, "web.config"))
        Kopiruj(Path.Combine(aplikacia, "bin"), Path.Combine(adresar, "bin"))
        ' The file name follows DataId, the same segment the returned address carries.
        cs.Subor = Path.Combine(adresar, "App_Data", DataId & ".xml")
        ' Each host connects to the test's MariaDB over loopback at that server's port, database
        ' "firma".
        cs.Provider = "mysql" : cs.Server = "127.0.0.1" : cs.Port = Server.Port : cs.Uzivatel = "root" : cs.Heslo = "" : cs.Databaza = "firma"
        cs.Uloz()
        Dim port = VolnyPort()
        ' Starts AspNetHost.exe from the test output folder, passing the served folder and the
        ' port; both output streams are redirected.
        Dim host = Process.Start(New ProcessStartInfo("mono", $"-O=-intrins ""{Path.Combine(AppContext.BaseDirectory, "AspNetHost.exe")}"" ""{adresar}"" {port}") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Hosty.Add(host)
        ' AutoFlush keeps host.log complete even when Dispose kills the process; stderr lines go
        ' in here, and so do later stdout lines.
        Dim log = File.AppendText(Path.Combine(adresar, "host.log"))
        log.AutoFlush = True
        AddHandler host.ErrorDataReceived, Sub(o, e) log.WriteLine(e.Data)
        host.BeginErrorReadLine()
        ' The first stdout line is the start signal and must begin with "listening"; Nothing means
        ' the host ended before writing. A host that writes nothing blocks here.
        Dim riadok = host.StandardOutput.ReadLine()
        If riadok Is Nothing OrElse Not riadok.StartsWith("listening") Then Throw New Exception("The host did not start: " & riadok)
        ' After the signal, the rest of stdout is drained into the log until the stream ends, so
        ' the host never stalls on a full pipe.
        Threading.Tasks.Task.Run(Sub()
                                     Dim l As String = host.StandardOutput.ReadLine()
                                     While l IsNot Nothing
                                         log.WriteLine(l)
                                         l = host.StandardOutput.ReadLine()
                                     End While
                                 End Sub)
        Return $"http://127.0.0.1:{port}/api/{DataId}/"
    End Function

    ''' <summary>
    ''' Copies only the files directly in zdroj, not its subfolders; an existing target file makes
    ''' File.Copy throw.
    ''' </summary>
    Private Shared Sub Kopiruj(zdroj As String, ciel As String)
        Directory.CreateDirectory(ciel)
        For Each subor In Directory.GetFiles(zdroj)
            File.Copy(subor, Path.Combine(ciel, Path.GetFileName(subor)))
        Next
    End Sub

    Private Shared Function VolnyPort() As Integer
        ' Port 0 lets the system pick a free port; the listener stops at once, which frees the
        ' port for the host.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ''' <summary>
    ''' cesta is appended to url, or to Url when url is Nothing. The call blocks on .Result, and
    ''' error statuses come back as values, not exceptions.
    ''' </summary>
    Public Function Ziskaj(cesta As String, Optional url As String = Nothing) As (Stav As HttpStatusCode, Telo As String)
        Dim odpoved = Klient.GetAsync(If(url, Me.Url) & cesta).Result
        Return (odpoved.StatusCode, odpoved.Content.ReadAsStringAsync().Result)
    End Function

    ''' <summary>
    ''' PUT unless metoda says otherwise; the body is sent as UTF-8 JSON. Pass UrlEcoSunRAS as url
    ''' to reach the 044 host.
    ''' </summary>
    Public Function Posli(cesta As String, json As String, Optional url As String = Nothing, Optional metoda As String = "PUT") As (Stav As HttpStatusCode, Telo As String)
        Dim poziadavka As New HttpRequestMessage(New HttpMethod(metoda), If(url, Me.Url) & cesta) With {.Content = New StringContent(json, Text.Encoding.UTF8, "application/json")}
        Dim odpoved = Klient.SendAsync(poziadavka).Result
        Return (odpoved.StatusCode, odpoved.Content.ReadAsStringAsync().Result)
    End Function

    ''' <summary>
    ''' Errors from Kill, such as a host that has already exited, are ignored, so the environment
    ''' and server are still disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each host In Hosty
            Try
                host.Kill()
            Catch
            End Try
        Next
        Prostredie.Dispose()
        Server.Dispose()
    End Sub
End Class
