Imports System.Diagnostics
Imports System.Net
Imports System.Net.Http
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

''' <summary>
''' The CRM web application 019 as its host serves it: a copy of its application folder (Global.asax, web.config, the
''' pages' markup, bin/ of its build, App_Data/cs.xml) under stubs/AspNetHost on 127.0.0.1, over one EcoSun database on
''' MariaDB that 041 made, with a user the test enters through 029's classes. The client keeps the session's cookie
''' and does not follow redirects, so each answer is seen as the browser gets it.
''' </summary>
Public Class WebEcoSun
    Implements IDisposable

    Public Const Meno As String = "obchodnik"
    Public Const Heslo As String = "Jar2026"
    Public ReadOnly Server As ServerDatabazy = ServerDatabazy.MariaDb()
    Public ReadOnly Prostredie As EcoSunProstredie
    Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "ecosunweb-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Url As String
    Public Property Klient As HttpClient = NovyKlient()
    Private ReadOnly Host As Process

    Public Sub New()
        Prostredie = New EcoSunProstredie(eXPOProviders.MySQL, Server)
        Using uow As New UnitOfWorkEcoSun(Prostredie.App)
            Dim u As New tUzivatel(uow) With {.LoginMeno = Meno, .Heslo = Heslo}
            uow.CommitChanges()
        End Using
        Dim aplikacia = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "019_EcoSun", "src"))
        Kopiruj(aplikacia, Adresar)
        Dim cs As New NastaveniaCS With {.Subor = Path.Combine(Adresar, "App_Data", "cs.xml"), .Provider = "mysql", .Server = "127.0.0.1",
            .Port = Server.Port, .Uzivatel = "root", .Heslo = "", .Databaza = "firma"}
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
        Url = $"http://127.0.0.1:{port}/"
    End Sub

    ''' <summary> The application folder without its sources and build leftovers: markup, configuration, themes, bin/. </summary>
    Private Shared Sub Kopiruj(zdroj As String, ciel As String)
        Directory.CreateDirectory(ciel)
        For Each subor In Directory.GetFiles(zdroj)
            If Not subor.EndsWith(".vb", StringComparison.OrdinalIgnoreCase) AndAlso Not subor.EndsWith(".vbproj", StringComparison.OrdinalIgnoreCase) Then
                File.Copy(subor, Path.Combine(ciel, Path.GetFileName(subor)))
            End If
        Next
        For Each podadresar In Directory.GetDirectories(zdroj)
            Dim meno = Path.GetFileName(podadresar)
            If meno = "obj" OrElse meno = "My" OrElse meno = "EcoSun" OrElse meno = "SelneRix" Then Continue For
            Kopiruj(podadresar, Path.Combine(ciel, meno))
        Next
    End Sub

    Private Shared Function VolnyPort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    Private Shared Function NovyKlient() As HttpClient
        Return New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer()}) With {.Timeout = TimeSpan.FromMinutes(5)}
    End Function

    ''' <summary> The list of columns the grids show for the type (tZoznamStlpcov, as the program keeps it per table). </summary>
    Public Shared Sub ZoznamStlpcov(uow As UnitOfWorkEcoSun, typ As Type, ParamArray stlpce As String())
        Dim zoznam As New tZoznamStlpcov(uow) With {.Tabulka = typ.FullName, .Prednastaveny = 0}
        For Each s In stlpce
            zoznam.Stlpce.Add(New tStlpec(uow) With {.Stlpec = s, .GridCaptionSK = s})
        Next
    End Sub

    ''' <summary> A new browser: no cookie, so the next request starts a new session (each test starts with one). </summary>
    Public Sub NovaRelacia()
        Klient = NovyKlient()
    End Sub

    ''' <summary> Logs the user in through the log-in page (a new session). </summary>
    Public Sub Prihlas()
        NovaRelacia()
        Dim odpoved = PosliFormular("Forms/Login.aspx", New Dictionary(Of String, String) From {
            {"ASPxTextBoxLoginMeno", Meno}, {"ASPxTextBoxHeslo", Heslo}, {"ASPxButtonPrihlasit", "Prihlásiť"}})
        If odpoved.StatusCode <> HttpStatusCode.Found Then Throw New Exception("Not logged in: " & odpoved.Content.ReadAsStringAsync().Result)
    End Sub

    ''' <summary> The page's answer as text, its HTML entities decoded (the grid encodes á as &amp;#225;); an answer other
    ''' than 200 fails with its text. </summary>
    Public Function Text(cesta As String) As String
        Dim odpoved = Ziskaj(cesta)
        Dim telo = odpoved.Content.ReadAsStringAsync().Result
        Assert.True(HttpStatusCode.OK = odpoved.StatusCode, cesta & ": " & odpoved.StatusCode.ToString() & vbLf & telo)
        Return WebUtility.HtmlDecode(telo)
    End Function

    Public Function Ziskaj(cesta As String) As HttpResponseMessage
        Return Klient.GetAsync(Url & cesta).Result
    End Function

    ''' <summary> Posts the page's form back as a browser does: its hidden fields (view state …) with the given fields. </summary>
    Public Function PosliFormular(cesta As String, polia As Dictionary(Of String, String)) As HttpResponseMessage
        Dim stranka = Ziskaj(cesta).Content.ReadAsStringAsync().Result
        Dim hodnoty As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(stranka, "<input[^>]*type=""hidden""[^>]*>")
            Dim meno = Regex.Match(m.Value, "name=""([^""]*)""").Groups(1).Value
            hodnoty(meno) = WebUtility.HtmlDecode(Regex.Match(m.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        For Each p In polia
            hodnoty(p.Key) = p.Value
        Next
        Return Klient.PostAsync(Url & cesta, New FormUrlEncodedContent(hodnoty)).Result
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

''' <summary> One database and one host for all the test classes (making the database takes minutes). </summary>
<CollectionDefinition(WebKolekcia.Meno)>
Public Class WebKolekcia
    Implements ICollectionFixture(Of WebEcoSun)
    Public Const Meno As String = "EcoSunWeb"
End Class
