Imports System.Diagnostics
Imports System.Xml.Linq
Imports WebServers.StandIn

''' <summary>
''' The program's command line (039 Start.Main; 036 SpustacieParametreFw.PreverArgumenty; 014
''' SpustacieParametreEcoSun.SpustParametre and RunService): each job runs the built program (039's bin folder) as its own
''' process in one fresh copy of that folder, with the test's display, in Slovak culture as where the program is used. The
''' first run, a batch job, creates the data environment "ObneDor" (the shared fixture); the jobs read what the program
''' leaves: its exit code, its command-line log (LogFiles/CommandLine), the function logs and the files it writes.
''' </summary>
Public Class PrikazovyRiadokTesty
    Implements IClassFixture(Of PrikazovyRiadokTesty.Program)

    Private ReadOnly p As Program

    Public Sub New(program As Program)
        p = program
    End Sub

    ''' <summary>A fresh copy of the program's folder; its first run is the bank statement job of an unknown bank.</summary>
    Public NotInheritable Class Program
        Implements IDisposable

        Public ReadOnly Adresar As String = Path.Combine(Path.GetTempPath(), "ecosuncmd-" & Guid.NewGuid().ToString("N"))
        ''' <summary>The exit code of the first run: -APITBvypis:ObneDor 99 true false (no bank 99 in the new environment).</summary>
        Public ReadOnly VypisKod As Integer

        Public Sub New()
            Dim bin As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "039_ObneDorEcoSunExe", "src", "bin", "Release"))
            Directory.CreateDirectory(Adresar)
            For Each subor In Directory.GetFiles(bin).Where(Function(s) Not s.Contains(".db"))
                File.Copy(subor, Path.Combine(Adresar, Path.GetFileName(subor)))
            Next
            For Each subor In Directory.GetFiles(Path.Combine(bin, "Default"), "*", SearchOption.AllDirectories)
                Dim ciel = Path.Combine(Adresar, subor.Substring(bin.Length + 1))
                Directory.CreateDirectory(Path.GetDirectoryName(ciel))
                File.Copy(subor, ciel)
            Next
            Using proces = Spusti("-APITBvypis:ObneDor 99 true false")
                Assert.True(proces.WaitForExit(420000), "the first batch run did not end")
                VypisKod = proces.ExitCode
            End Using
        End Sub

        ''' <summary>Starts the program in its folder with the arguments (mono from PATH).</summary>
        Public Function Spusti(argumenty As String) As Process
            Dim info As New ProcessStartInfo("mono", """" & Path.Combine(Adresar, "ObneDor.EcoSun.exe") & """ " & argumenty) With {
                .WorkingDirectory = Adresar, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            info.EnvironmentVariables("MONO_IOMAP") = "all"
            info.EnvironmentVariables("LANG") = "sk_SK.UTF-8"
            Dim proces = Process.Start(info)
            AddHandler proces.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then Console.WriteLine("  | " & e.Data)
            AddHandler proces.ErrorDataReceived, Sub(s, e) If e.Data IsNot Nothing Then Console.WriteLine("  | " & e.Data)
            proces.BeginOutputReadLine()
            proces.BeginErrorReadLine()
            Return proces
        End Function

        ''' <summary>The newest command-line log of the switch (EcoSun-CMD_&lt;switch&gt;_*.log), empty before one is written.</summary>
        Public Function Log(prepinac As String) As String
            Dim adr = Path.Combine(Adresar, "LogFiles", "CommandLine")
            If Not Directory.Exists(adr) Then Return String.Empty
            Dim subor = Directory.GetFiles(adr, "EcoSun-CMD_" & prepinac & "_*.log").OrderBy(Function(s) File.GetLastWriteTimeUtc(s)).LastOrDefault()
            If subor Is Nothing Then Return String.Empty
            Using r As New StreamReader(New FileStream(subor, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                Return r.ReadToEnd()
            End Using
        End Function

        ''' <summary>Deletes the switch's earlier command-line logs (before a new run of it is watched).</summary>
        Public Sub VymazLogy(prepinac As String)
            Dim adr = Path.Combine(Adresar, "LogFiles", "CommandLine")
            If Directory.Exists(adr) Then
                For Each subor In Directory.GetFiles(adr, "EcoSun-CMD_" & prepinac & "_*.log")
                    File.Delete(subor)
                Next
            End If
        End Sub

        ''' <summary>Waits (at most sekund) until the switch's log holds the text.</summary>
        Public Function CakajNaLog(prepinac As String, text As String, sekund As Integer) As String
            Dim koniec = DateTime.Now.AddSeconds(sekund)
            Do
                Dim obsah = Log(prepinac)
                If obsah.Contains(text) OrElse DateTime.Now > koniec Then Return obsah
                Threading.Thread.Sleep(500)
            Loop
        End Function

        Public Shared Sub Ukonci(proces As Process)
            If Not proces.HasExited Then
                proces.Kill()
                proces.WaitForExit(10000)
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Try
                Directory.Delete(Adresar, True)
            Catch
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' The bank statement job (-APITBvypis with the environment after its colon, the bank's number and the two pairing
    ''' flags) logs in as the system user without a window and answers by its exit codes: 4 and a line in its function log
    ''' for a bank the environment does not have; 2 for missing arguments, before any log-in.
    ''' </summary>
    <Fact>
    Public Sub VypisBanky_NeznamaBankaKod4_ChybajuceArgumentyKod2()
        Assert.Equal(4, p.VypisKod)
        Assert.Contains("Prihlásené dátové prostredie: ObneDor. Prihlásený používateľ: Systém.", p.Log("-APITBvypis"))
        Dim funkcnyLog = File.ReadAllText(Path.Combine(p.Adresar, "Log", "ApiTatrabanky_BV_CommandLine.log"))
        Assert.Contains(" 99 ", funkcnyLog)
        Using proces = p.Spusti("-APITBvypis:ObneDor 99 true")
            Assert.True(proces.WaitForExit(60000))
            Assert.Equal(2, proces.ExitCode)
        End Using
    End Sub

    ''' <summary>
    ''' The bank statement job against the bank's API (the Tatra banka stand-in, its address in the program's setting
    ''' ApiTatrabanka.Url): a bank account linked to the API account (APITB_PlatnyPristup, APITB_AccountId, as the linking
    ''' leaves it) and the access token in the accounting settings (both stored through the program's own encryption
    ''' converter). -APITBvypis:ObneDor 7 true false ends with 0 and stores the booked movements since the last load as one
    ''' bank statement of that bank: amounts signed, the partner, the symbols from the end-to-end reference, the
    ''' transaction's id; a movement booked before the last load is not asked for.
    ''' </summary>
    <Fact>
    Public Sub VypisBanky_ZApiBankyUlozPohybyKod0()
        Dim server As New TatrabankaServer()
        Dim ucet = server.AddAccount("SK3111000000002612345678", "EUR", "ObneDor s.r.o.")
        server.GrantToken("at-7f3c", ucet)
        Dim dnes = DateTime.Today
        Dim bankaOid = Guid.NewGuid().ToString()
        Dim prijem = server.Book(ucet, 1234.5D, dnes.AddDays(-1), "Odberateľ a.s.", "SK8975000000000012345671", "Faktúra 2026017", "/VS2026017/SS11/KS0308")
        Dim platba = server.Book(ucet, -89.9D, dnes, "Dodávateľ s.r.o.", "SK6807200002891987426353", "Nájom december", "/VS555")
        server.Book(ucet, 10D, dnes.AddDays(-9), "Starý príjem", "SK0000000000000000000000", "pred posledným načítaním", "/VS1")

        Using proxy As New LoopbackProxy(server)
            ApiTatrabanky($"http://127.0.0.1:{proxy.Port}/premium", bankaOid, "7", ucet, "at-7f3c")

            Using proces = p.Spusti("-APITBvypis:ObneDor 7 true false")
                Dim skoncil = proces.WaitForExit(420000)
                If Not skoncil Then Program.Ukonci(proces)
                Assert.True(skoncil, "the bank statement run did not end")
                Assert.Equal(0, proces.ExitCode)
            End Using
            Assert.Contains(server.Requests, Function(r) r.Path = $"/premium/production/v3/accounts/{ucet}/transactions?dateFrom={dnes.AddDays(-3):yyyy-MM-dd}&dateTo={dnes:yyyy-MM-dd}&bookingStatus=booked" AndAlso r.Headers("Authorization") = "Bearer at-7f3c")
        End Using
        Assert.Contains("dokladov: 1.", File.ReadAllText(Path.Combine(p.Adresar, "Log", "ApiTatrabanky_BV_CommandLine.log")))

        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(p.Adresar, "EcosunDB.db"))
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = $"SELECT p.APITB_IdTransakcie, p.Ciastka, p.Komu, p.IBANPartnera, p.VS, p.SS, p.KS, p.Poznamka, d.CisloDokladu FROM ""{TabulkaRoka(c, "tBankovyDokladPol")}"" p " &
                    $"JOIN ""{TabulkaRoka(c, "tBankovyDoklad")}"" d ON d.Oid = p.BankovyDoklad WHERE d.Banka = @banka AND p.GCRecord IS NULL ORDER BY p.Polozka"
                cmd.Parameters.AddWithValue("@banka", bankaOid)
                Dim riadky As New List(Of String)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        riadky.Add(String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) If(r.IsDBNull(i), "", Convert.ToString(r.GetValue(i), Globalization.CultureInfo.InvariantCulture)))))
                    End While
                End Using
                Assert.Equal({$"{prijem}|1234.5|Odberateľ a.s.|SK8975000000000012345671|2026017|11|0308|Faktúra 2026017|1",
                              $"{platba}|-89.9|Dodávateľ s.r.o.|SK6807200002891987426353|555|||Nájom december|1"}, riadky.ToArray())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The bank statement job when the bank's server does not answer (ApiTatrabanka.Url at a closed port of this
    ''' machine): the statement's request fails, its error goes to the function log and the run ends with 5.
    ''' </summary>
    <Fact>
    Public Sub VypisBanky_ServerBankyNedostupnyKod5()
        Dim volny As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        volny.Start()
        Dim port = CType(volny.LocalEndpoint, Net.IPEndPoint).Port
        volny.Stop()
        ApiTatrabanky($"http://127.0.0.1:{port}/premium", Guid.NewGuid().ToString(), "8", "ucet-8", "at-8")
        Assert.Equal(5, Kod("-APITBvypis:ObneDor 8 false false"))
        Assert.Contains(" zlyhalo: ", File.ReadAllText(Path.Combine(p.Adresar, "Log", "ApiTatrabanky_BV_CommandLine.log")))
    End Sub

    ''' <summary>Runs the program with the arguments to its end (at most 7 minutes) and gives its exit code.</summary>
    Private Function Kod(argumenty As String) As Integer
        Using proces = p.Spusti(argumenty)
            Dim skoncil = proces.WaitForExit(420000)
            If Not skoncil Then Program.Ukonci(proces)
            Assert.True(skoncil, argumenty & ": the run did not end")
            Return proces.ExitCode
        End Using
    End Function

    ''' <summary>Runs the program to its end with the process's web proxy at a loopback proxy for the stand-ins; its exit code.</summary>
    Private Function KodCezProxy(argumenty As String, ParamArray servery As IHttpHost()) As Integer
        Using proxy As New LoopbackProxy(servery)
            Dim povodny = {Environment.GetEnvironmentVariable("https_proxy"), Environment.GetEnvironmentVariable("http_proxy")}
            Environment.SetEnvironmentVariable("https_proxy", proxy.Address.ToString())
            Environment.SetEnvironmentVariable("http_proxy", proxy.Address.ToString())
            Try
                Return Kod(argumenty)
            Finally
                Environment.SetEnvironmentVariable("https_proxy", povodny(0))
                Environment.SetEnvironmentVariable("http_proxy", povodny(1))
            End Try
        End Using
    End Function

    ''' <summary>
    ''' The bank's API as the settings window leaves it: the address in the program's setting ApiTatrabanka.Url, a bank
    ''' account (number cislo) linked to the API account ucet, loaded last three days ago, and the access token in the
    ''' accounting settings (both stored through the program's own encryption converter).
    ''' </summary>
    Private Sub ApiTatrabanky(url As String, bankaOid As String, cislo As String, ucet As String, token As String)
        Dim config = Path.Combine(p.Adresar, "ObneDor.EcoSun.exe.config")
        Dim xml = XDocument.Load(config)
        Dim nastavenia = xml.Root.Element("appSettings")
        If nastavenia Is Nothing Then
            nastavenia = New XElement("appSettings")
            xml.Root.Element("startup").AddAfterSelf(nastavenia)
        End If
        nastavenia.Elements("add").Where(Function(e) CStr(e.Attribute("key")) = "ApiTatrabanka.Url").Remove()
        nastavenia.Add(New XElement("add", New XAttribute("key", "ApiTatrabanka.Url"), New XAttribute("value", url)))
        xml.Save(config)

        Dim sifra = Function(t As Type, vlastnost As String, hodnota As String) CType(t.GetProperty(vlastnost).GetCustomAttributes(GetType(ValueConverterAttribute), True).Cast(Of ValueConverterAttribute)().Single().Converter.ConvertToStorageType(hodnota), Byte())
        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(p.Adresar, "EcosunDB.db"))
            c.Open()
            Dim tBanky = TabulkaRoka(c, "tBanka")
            Using cmd = c.CreateCommand()
                cmd.CommandText = $"INSERT INTO ""{tBanky}"" (Oid, CisloBanky, Nazov, BankaIBAN, Devizova, APITB_PlatnyPristup, APITB_AccountId, APITB_DatumPoslednehoNacitania, OptimisticLockField) " &
                    "VALUES (@oid, @cislo, 'Tatra banka', 'SK31 1100 0000 0026 1234 5678', 0, 1, @ucet, @od, 0)"
                cmd.Parameters.AddWithValue("@oid", bankaOid)
                cmd.Parameters.AddWithValue("@cislo", cislo)
                cmd.Parameters.AddWithValue("@ucet", sifra(GetType(tBanka), NameOf(tBanka.APITB_AccountId), ucet))
                cmd.Parameters.AddWithValue("@od", DateTime.Today.AddDays(-3).ToString("yyyy-MM-dd HH:mm:ss"))
                cmd.ExecuteNonQuery()
            End Using
            ' The settings record exists once a start has read it (the program keeps one); else it is made here.
            Using cmd = c.CreateCommand()
                cmd.CommandText = "UPDATE tNastaveniaPuGlobal SET APITB_AccessToken = @at, APITB_DatumPlatnostiAT = @doAT, APITB_DatumPlatnostiRT = @doRT"
                cmd.Parameters.AddWithValue("@at", sifra(GetType(tNastaveniaPuGlobal), NameOf(tNastaveniaPuGlobal.APITB_AccessToken), token))
                cmd.Parameters.AddWithValue("@doAT", DateTime.Today.AddDays(180).ToString("yyyy-MM-dd HH:mm:ss"))
                cmd.Parameters.AddWithValue("@doRT", DateTime.Today.AddDays(365).ToString("yyyy-MM-dd HH:mm:ss"))
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "INSERT INTO tNastaveniaPuGlobal (Oid, APITB_AccessToken, APITB_DatumPlatnostiAT, APITB_DatumPlatnostiRT, OptimisticLockField) VALUES (@oid, @at, @doAT, @doRT, 0)"
                    cmd.Parameters.AddWithValue("@oid", Guid.NewGuid().ToString())
                    cmd.ExecuteNonQuery()
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The EDI order import (-rImportEdiObj, the environment after its colon) logs in as the system user and imports each
    ''' text file of the EDI folder of the Oasis settings (Edi_cestaPreImport) as a received order of the EDI document type
    ''' (Edi_kodTypuDokladuPreImportObj) for the buyer found by its EAN, its lines on the cards of the EDI warehouse
    ''' (Edi_cisloSkladuPreImportPoloziekObj); the file is moved into "Spracovane" and the run ends with 0.
    ''' </summary>
    <Fact>
    Public Sub ImportEdiObjednavok_UlozObjednavkuSPolozkamiKod0()
        Dim edi = Path.Combine(p.Adresar, "edi")
        Directory.CreateDirectory(edi)
        Dim odberatel = Guid.NewGuid().ToString()
        Dim karta = Guid.NewGuid().ToString()
        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(p.Adresar, "EcosunDB.db"))
            c.Open()
            VlastnaOrganizacia(c)
            Dim sklad = Guid.NewGuid().ToString()
            Dim katalog = Guid.NewGuid().ToString()
            Vloz(c, "INSERT INTO tOrganizacia (Oid, Nazov, EAN, ObjectType, OptimisticLockField) VALUES (@oid, 'Odberateľ a.s.', '8588000000017', (SELECT OID FROM XPObjectType WHERE TypeName = 'ObneDor.EcoSun.Data.tOrganizacia'), 0)", odberatel)
            Vloz(c, $"INSERT INTO ""{TabulkaRoka(c, "tSklad")}"" (Oid, Cislo, Nazov, OptimisticLockField) VALUES (@oid, 'EDI', 'Sklad EDI', 0)", sklad)
            Vloz(c, $"INSERT INTO ""{TabulkaRoka(c, "tKatalog")}"" (Oid, Cislo, Nazov, DphSadzba, OptimisticLockField) VALUES (@oid, 'ML-100', 'Mlieko 1 l', (SELECT Oid FROM tDphSadzba WHERE Percento = 23), 0)", katalog)
            Vloz(c, $"INSERT INTO ""{TabulkaRoka(c, "tKarta")}"" (Oid, Katalog, Sklad, OptimisticLockField) VALUES (@oid, @p1, @p2, 0)", karta, katalog, sklad)
            Using cmd = c.CreateCommand()
                cmd.CommandText = "UPDATE tNastaveniaOasisGlobal SET Edi_cestaPreImport = @cesta, Edi_kodTypuDokladuPreImportObj = '400-00', Edi_cisloSkladuPreImportPoloziekObj = 'EDI'"
                cmd.Parameters.AddWithValue("@cesta", edi)
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using
        ' HDR: the order number at 3, its date at 18, the buyer's EAN at 60, the dispatch date at 111; LIN: the
        ' catalogue number at 32, the quantity at 59.
        File.WriteAllText(Path.Combine(edi, "obj42.txt"),
            "HDR" & "OBJ2026-0042".PadRight(15) & "20261215" & New String(" "c, 34) & "8588000000017".PadRight(17) & New String(" "c, 34) & "20261218" & vbCrLf &
            "LIN" & New String(" "c, 29) & "ML-100".PadRight(25) & "  " & "24.000".PadLeft(12) & vbCrLf & "COV" & vbCrLf)

        Using proces = p.Spusti("-rImportEdiObj:ObneDor")
            Dim skoncil = proces.WaitForExit(420000)
            If Not skoncil Then Program.Ukonci(proces)
            Assert.True(skoncil, "the EDI import run did not end")
            Assert.Equal(0, proces.ExitCode)
        End Using
        Assert.True(File.Exists(Path.Combine(edi, "Spracovane", "obj42.txt")), File.ReadAllText(Path.Combine(p.Adresar, "LogFiles", "EDI_import.txt")))

        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(p.Adresar, "EcosunDB.db"))
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = $"SELECT d.VS, d.CisloExternejOBJ, t.Kod, date(d.Datum), date(d.DatumExpedicie), CAST(d.OBJ AS INTEGER), p.SkladKarta, p.Vydaj FROM ""{TabulkaRoka(c, "tDokladOPF")}"" d " &
                    $"JOIN ""{TabulkaRoka(c, "tDokladTyp")}"" t ON t.Oid = d.Typ LEFT JOIN ""{TabulkaRoka(c, "tPolOPF")}"" p ON p.DokladODPFV = d.Oid AND p.GCRecord IS NULL " &
                    "WHERE d.Organizacia = @org AND d.GCRecord IS NULL"
                cmd.Parameters.AddWithValue("@org", odberatel)
                Dim riadky As New List(Of String)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        riadky.Add(String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) If(r.IsDBNull(i), "", Convert.ToString(r.GetValue(i), Globalization.CultureInfo.InvariantCulture)))))
                    End While
                End Using
                Assert.Equal({$"OBJ2026-0042|OBJ2026-0042|400-00|2026-12-15|2026-12-18|1|{karta}|24"}, riadky.ToArray())
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The receipt of e-invoices as the scheduled task runs it (014 parEFaktura: -rSpustiPrijatieEFaktur -dp="&lt;environment&gt;")
    ''' logs in as the system user and fetches, from the SAPI-SK access point (the stand-in, reached through the process's
    ''' web proxy) with the demo account of the e-invoice settings, the documents received for the own organisation's Peppol
    ''' address (0245:DIČ): each is stored as a received e-invoice (state Stiahnutá, the number, supplier, DIČ and total
    ''' from its UBL XML) and acknowledged at the access point; the run ends with 0.
    ''' </summary>
    <Fact>
    Public Sub PrijatieEFaktur_UlozPrijatuEfakturuAPotvrdKod0()
        Dim sapi As New SapiServer()
        sapi.AddClient("ecosun-demo", "demo-tajomstvo")
        Dim ubl = "<?xml version=""1.0"" encoding=""UTF-8""?>" &
            "<Invoice xmlns=""urn:oasis:names:specification:ubl:schema:xsd:Invoice-2"" xmlns:cac=""urn:oasis:names:specification:ubl:schema:xsd:CommonAggregateComponents-2"" xmlns:cbc=""urn:oasis:names:specification:ubl:schema:xsd:CommonBasicComponents-2"">" &
            "<cbc:CustomizationID>urn:cen.eu:en16931:2017#compliant#urn:fdc:peppol.eu:2017:poacc:billing:3.0</cbc:CustomizationID><cbc:ID>2026000117</cbc:ID>" &
            "<cbc:IssueDate>2026-12-14</cbc:IssueDate><cbc:DueDate>2026-12-28</cbc:DueDate><cbc:InvoiceTypeCode>380</cbc:InvoiceTypeCode><cbc:DocumentCurrencyCode>EUR</cbc:DocumentCurrencyCode>" &
            "<cac:AccountingSupplierParty><cac:Party><cbc:EndpointID schemeID=""0245"">2021111111</cbc:EndpointID><cac:PartyLegalEntity><cbc:RegistrationName>Dodávateľ s.r.o.</cbc:RegistrationName><cbc:CompanyID schemeID=""0245"">2021111111</cbc:CompanyID></cac:PartyLegalEntity></cac:Party></cac:AccountingSupplierParty>" &
            "<cac:AccountingCustomerParty><cac:Party><cbc:EndpointID schemeID=""0245"">2020000001</cbc:EndpointID><cac:PartyLegalEntity><cbc:RegistrationName>ObneDor s.r.o.</cbc:RegistrationName></cac:PartyLegalEntity></cac:Party></cac:AccountingCustomerParty>" &
            "<cac:LegalMonetaryTotal><cbc:LineExtensionAmount currencyID=""EUR"">100.00</cbc:LineExtensionAmount><cbc:TaxExclusiveAmount currencyID=""EUR"">100.00</cbc:TaxExclusiveAmount><cbc:TaxInclusiveAmount currencyID=""EUR"">123.00</cbc:TaxInclusiveAmount><cbc:PayableAmount currencyID=""EUR"">123.00</cbc:PayableAmount></cac:LegalMonetaryTotal>" &
            "</Invoice>"
        Dim id = sapi.Deliver("0245:2021111111", "0245:2020000001", "2026000117", ubl)
        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(p.Adresar, "EcosunDB.db"))
            c.Open()
            VlastnaOrganizacia(c)
            Using cmd = c.CreateCommand()
                cmd.CommandText = "UPDATE tNastaveniaOasisGlobal SET Efaktura = 1, eFakturyPrijimat = 1, eFakturaDemo = 1, eFakturaDemoClientID = 'ecosun-demo', eFakturaDemoClientSecret = 'demo-tajomstvo'"
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
        End Using

        Assert.Equal(0, KodCezProxy("-rSpustiPrijatieEFaktur -dp=""ObneDor""", sapi))
        Assert.Equal("ACKNOWLEDGED", CStr(sapi.Received(id)("status")))

        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(p.Adresar, "EcosunDB.db"))
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = $"SELECT Stav, CisloDokladu, NazovOrganizacie, DICOrganizacie, CelkovaSumaSDPH, CAST(DemoRezim AS INTEGER) FROM ""{TabulkaRoka(c, "tEfakturaPrijata")}"" WHERE DocumentId = @id AND GCRecord IS NULL"
                cmd.Parameters.AddWithValue("@id", id)
                Using r = cmd.ExecuteReader()
                    Assert.True(r.Read(), "no received e-invoice stored")
                    Assert.Equal("101|2026000117|Dodávateľ s.r.o.|2021111111|123|1", String.Join("|", Enumerable.Range(0, r.FieldCount).Select(Function(i) If(r.IsDBNull(i), "", Convert.ToString(r.GetValue(i), Globalization.CultureInfo.InvariantCulture)))))
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The sending of e-invoices as the scheduled task runs it (014 parEFaktura: -rSpustiOdosielanieEFaktur
    ''' -dp="&lt;environment&gt;"), with the automatic sending of invoices on (the last 3 days): today's issued invoice marked
    ''' for sending (Odoslať - určené používateľom), as its editor saves it, is converted to Peppol BIS 3 and validated
    ''' before it goes to the access point. The validation's structure layer needs the UBL 2.1 schemas and the CEN/Peppol
    ''' Schematron that 041 embeds, which are not in the source: here the validation refuses the invoice, the run records
    ''' its e-invoice in the state Chyba validácie pred odosielaním with the validation's message as its event, sends
    ''' nothing to the access point and ends with 1.
    ''' </summary>
    <Fact>
    Public Sub OdosielanieEFaktur_BezSchemValidacieZapiseOdmietnutieKod1()
        Dim sapi As New SapiServer()
        sapi.AddClient("ecosun-demo", "demo-tajomstvo")
        sapi.AddParticipant("0245:2020202020")
        Dim fa = Guid.NewGuid().ToString()
        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(p.Adresar, "EcosunDB.db"))
            c.Open()
            VlastnaOrganizacia(c)
            Dim adresa = Guid.NewGuid().ToString()
            Dim odberatel = Guid.NewGuid().ToString()
            Dim ucet = Guid.NewGuid().ToString()
            Dim mj = Guid.NewGuid().ToString()
            Vloz(c, "INSERT INTO tAdresa (Oid, Ulica, Mesto, PSC, Stat, OptimisticLockField) VALUES (@oid, 'Dlhá 3', 'Bratislava', '81101', (SELECT Oid FROM tStat WHERE Skratka2 = 'SK' LIMIT 1), 0)", adresa)
            Vloz(c, "INSERT INTO tOrganizacia (Oid, Nazov, ICO, DIC, ICDPH, FakturacnaAdresa, ObjectType, OptimisticLockField) VALUES (@oid, 'Stavby Horal s.r.o.', '35757442', '2020202020', 'SK2020202020', @p1, (SELECT OID FROM XPObjectType WHERE TypeName = 'ObneDor.EcoSun.Data.tOrganizacia'), 0)", odberatel, adresa)
            Vloz(c, "INSERT INTO tBankovyUcet (Oid, IBAN, Swift, OptimisticLockField) VALUES (@oid, 'SK3112000000198742637541', 'TATRSKBX', 0)", ucet)
            Vloz(c, "INSERT INTO tMJ (Oid, Kod, Nazov, OptimisticLockField) VALUES (@oid, 'hod', 'hodina', 0)", mj)
            Using cmd = c.CreateCommand()
                cmd.CommandText = "INSERT OR IGNORE INTO XPObjectType (TypeName, AssemblyName) VALUES ('ObneDor.EcoSun.Data.tDokladVE', 'ObneDor.EcoSun.Data');" &
                    "UPDATE tNastaveniaOasisGlobal SET Efaktura = 1, eFakturyOdosielat = 1, eFakturaAutoOdosielanieFaktury = 1, eFakturaAutoOdosielaniePocetDni = 3, eFakturaDemo = 1, eFakturaDemoClientID = 'ecosun-demo', eFakturaDemoClientSecret = 'demo-tajomstvo'"
                cmd.ExecuteNonQuery()
            End Using
            ' The invoice as its editor's Sumcen leaves it: 2 h at 100.00 EUR at 23 % (VT05: output VAT at home) and its VAT line.
            Dim dnes = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
            Vloz(c, $"INSERT INTO ""{TabulkaRoka(c, "tDokladFS")}"" (Oid, Typ, Tpoh, FA, CisloFa, VS, DatumV, DatumDanPln, DatumSplatnosti, Organizacia, OrganizaciaNazov, FakturacnaAdresa, ICDPH, VlastnyBU, Mena, " &
                "Zaklad, ZakladZakladna, Dph, DphZakladna, Celkom, CelkomZakladna, eFakturaPovinnostOdoslat, ObjectType, OptimisticLockField) " &
                $"VALUES (@oid, (SELECT Oid FROM ""{TabulkaRoka(c, "tDokladTyp")}"" WHERE Kod = '200-00'), 200, 1, 2026000017, '2026000017', @p1, @p1, @p2, @p3, 'Stavby Horal s.r.o.', @p4, 'SK2020202020', @p5, " &
                "(SELECT Oid FROM tMena WHERE KodMeny = 'EUR'), 200, 200, 46, 46, 246, 246, 3, (SELECT OID FROM XPObjectType WHERE TypeName = 'ObneDor.EcoSun.Data.tDokladVE'), 0)",
                fa, dnes, DateTime.Today.AddDays(14).ToString("yyyy-MM-dd HH:mm:ss"), odberatel, adresa, ucet)
            Vloz(c, $"INSERT INTO ""{TabulkaRoka(c, "tPolFS")}"" (Oid, DokladFS, Nazov, Vydaj, CenaBezDph, CenaDph, DphSadzba, DphPlnenie, MJ, OptimisticLockField) " &
                "VALUES (@oid, @p1, 'Murárske práce', 2, 100, 123, (SELECT Oid FROM tDphSadzba WHERE Percento = 23), (SELECT Oid FROM tDphPlnenie WHERE Kod = 'VT05'), @p2, 0)", Guid.NewGuid().ToString(), fa, mj)
            Vloz(c, $"INSERT INTO ""{TabulkaRoka(c, "tDph")}"" (Oid, DokladFS, DphSadzba, DphPlnenie, Zaklad, Dph, Celkom, DatumDanPln, OptimisticLockField) " &
                "VALUES (@oid, @p1, (SELECT Oid FROM tDphSadzba WHERE Percento = 23), (SELECT Oid FROM tDphPlnenie WHERE Kod = 'VT05'), 200, 46, 246, @p2, 0)", Guid.NewGuid().ToString(), fa, dnes)
        End Using

        Assert.Equal(1, KodCezProxy("-rSpustiOdosielanieEFaktur -dp=""ObneDor""", sapi))
        Assert.Empty(sapi.Requests)
        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(p.Adresar, "EcosunDB.db"))
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = $"SELECT o.Stav, o.CisloDokladu, u.ErrorMessage FROM ""{TabulkaRoka(c, "tDokladFS")}"" d JOIN ""{TabulkaRoka(c, "tEfakturaOdoslana")}"" o ON o.Oid = d.eFakturaOdoslanie " &
                    $"JOIN ""{TabulkaRoka(c, "tEfakturaUdalost")}"" u ON u.EfakturaUdalostOdoslana = o.Oid WHERE d.Oid = @fa"
                cmd.Parameters.AddWithValue("@fa", fa)
                Using r = cmd.ExecuteReader()
                    Assert.True(r.Read(), "no e-invoice record with its event")
                    Assert.Equal("200|2026000017", r.GetInt32(0) & "|" & r.GetString(1))
                    Assert.StartsWith("[PEPPOL][ERROR] Chýba vložený Peppol validačný resource: .UBL-Invoice-2.1.xsd", r.GetString(2))
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>The own organisation of the environment (once): a Slovak company with its DIČ (its Peppol address 0245:2020000001).</summary>
    Private Shared Sub VlastnaOrganizacia(c As System.Data.SQLite.SQLiteConnection)
        Using cmd = c.CreateCommand()
            cmd.CommandText = "SELECT VlastnaOrganizacia FROM tNastaveniaEcoSunGlobal"
            If Not IsDBNull(If(cmd.ExecuteScalar(), DBNull.Value)) Then Return
        End Using
        Dim stat = Guid.NewGuid().ToString()
        Dim adresa = Guid.NewGuid().ToString()
        Dim firma = Guid.NewGuid().ToString()
        Vloz(c, "INSERT INTO tStat (Oid, Stat, Skratka2, Skratka3, OptimisticLockField) VALUES (@oid, 'Slovensko', 'SK', 'SVK', 0)", stat)
        Vloz(c, "INSERT INTO tAdresa (Oid, Ulica, Mesto, PSC, Stat, OptimisticLockField) VALUES (@oid, 'Hlavná 1', 'Košice', '04001', @p1, 0)", adresa, stat)
        Vloz(c, "INSERT INTO tOrganizacia (Oid, Nazov, DIC, ICDPH, FakturacnaAdresa, ObjectType, OptimisticLockField) VALUES (@oid, 'ObneDor s.r.o.', '2020000001', 'SK2020000001', @p1, (SELECT OID FROM XPObjectType WHERE TypeName = 'ObneDor.EcoSun.Data.tOrganizacia'), 0)", firma, adresa)
        Using cmd = c.CreateCommand()
            cmd.CommandText = "UPDATE tNastaveniaEcoSunGlobal SET VlastnaOrganizacia = @oid"
            cmd.Parameters.AddWithValue("@oid", firma)
            Assert.Equal(1, cmd.ExecuteNonQuery())
        End Using
    End Sub

    ''' <summary>Runs the INSERT with the new row's Oid as @oid and the further values as @p1, @p2.</summary>
    Private Shared Sub Vloz(c As System.Data.SQLite.SQLiteConnection, sql As String, oid As String, ParamArray hodnoty As String())
        Using cmd = c.CreateCommand()
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@oid", oid)
            For i = 0 To hodnoty.Length - 1
                cmd.Parameters.AddWithValue("@p" & (i + 1), hodnoty(i))
            Next
            Assert.Equal(1, cmd.ExecuteNonQuery())
        End Using
    End Sub

    ''' <summary>The table of the class for the environment's year (tBanka_2026).</summary>
    Private Shared Function TabulkaRoka(c As System.Data.SQLite.SQLiteConnection, trieda As String) As String
        Using cmd = c.CreateCommand()
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type = 'table' AND name LIKE @meno ESCAPE '\' ORDER BY name DESC"
            cmd.Parameters.AddWithValue("@meno", trieda & "\_%")
            Return CStr(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' -ZAL: backs the named environment up as the system user and ends: the backup window counts down and backs up into
    ''' the backup folder set for the environment (tZalohovanie.DirZalohy, as the user sets it in the backup window), then
    ''' closes; the database's zip lies in &lt;folder&gt;\ObneDor\&lt;date&gt;\000.
    ''' </summary>
    <Fact>
    Public Sub Zaloha_ZapiseZipDatabazyASkonci()
        Dim ciel = Path.Combine(p.Adresar, "zalohy")
        Directory.CreateDirectory(ciel)
        Using c As New System.Data.SQLite.SQLiteConnection("Data Source=" & Path.Combine(p.Adresar, "EcosunDB.db"))
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = "INSERT INTO tZalohovanie (Oid, DirZalohy, OptimisticLockField) VALUES (@oid, @dir, 0)"
                cmd.Parameters.AddWithValue("@oid", Guid.NewGuid().ToString())
                cmd.Parameters.AddWithValue("@dir", ciel)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Using proces = p.Spusti("-ZAL:ObneDor")
            Dim skoncil = proces.WaitForExit(180000)
            If Not skoncil Then Program.Ukonci(proces)
            Assert.True(skoncil, "the backup run did not end")
            Assert.Equal(0, proces.ExitCode)
        End Using
        Dim zip = Path.Combine(ciel, "ObneDor", DateTime.Now.ToString("yyyyMMdd"), "000", "EcoSun_zaloha_databaza.zip")
        Assert.True(File.Exists(zip), zip)
        Assert.True(New FileInfo(zip).Length > 0)
    End Sub

    ''' <summary>-D: logs into the named data environment (as the system user) and goes on to the program's start.</summary>
    <Fact>
    Public Sub DatoveProstredie_PrihlasiDoMenovanehoProstredia()
        p.VymazLogy("-D")
        Using proces = p.Spusti("-D:ObneDor")
            Try
                Dim log = p.CakajNaLog("-D", "Prihlásené dátové prostredie:", 120)
                Assert.Contains("Prihlásené dátové prostredie: ObneDor. Prihlásený používateľ: Systém.", log)
                Assert.False(proces.HasExited)
            Finally
                Program.Ukonci(proces)
            End Try
        End Using
    End Sub

    ''' <summary>A switch the program does not know is written to its log as unhandled and the plain start goes on.</summary>
    <Fact>
    Public Sub NeznamyPrepinac_ZapiseSaAStartPokracuje()
        Using proces = p.Spusti("-NEZNAMY")
            Try
                Dim log = p.CakajNaLog("-NEZNAMY", "Pokračuje sa štartom používateľského rozhrania.", 60)
                Assert.Contains("Pre rozpoznaný prepínač sa nenašla obsluha v aplikácii.", log)
                Assert.Contains("Pokračuje sa štartom používateľského rozhrania.", log)
                Assert.False(proces.HasExited)
            Finally
                Program.Ukonci(proces)
            End Try
        End Using
    End Sub

    ''' <summary>A file EcoSun.kill created beside the running program (here started with -D:) ends it (039's watcher).</summary>
    <Fact>
    Public Sub EcoSunKill_UkonciBeziaciProgram()
        Dim kill = Path.Combine(p.Adresar, "EcoSun.kill")
        p.VymazLogy("-D")
        Using proces = p.Spusti("-D:ObneDor")
            Try
                ' The watcher is set before the arguments are read.
                Assert.Contains("Spracovanie argumentov.", p.CakajNaLog("-D", "Spracovanie argumentov.", 60))
                Assert.False(proces.HasExited, "the program ended by itself")
                File.WriteAllText(kill, String.Empty)
                Assert.True(proces.WaitForExit(20000), "EcoSun.kill did not end the program")
            Finally
                Program.Ukonci(proces)
                File.Delete(kill)
            End Try
        End Using
    End Sub

End Class
