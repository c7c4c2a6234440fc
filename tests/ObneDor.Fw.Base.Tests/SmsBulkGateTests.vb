''' <summary>
''' Sends SMS through the BulkGate client against the local gateway: the settings for each
''' environment come from ECOSUN_BULKGATE_ variables keyed by the environment's Guid, numbers are
''' normalised to international form, and text is checked for length and validity. Each attempt is
''' logged under its attempt id without the token. Each test registers its own application id, so
''' the shared gateway keeps the tests apart.
''' </summary>
<Collection("Servery")>
Public Class SmsBulkGateTests

    Private ReadOnly S As Servery

    Public Sub New(pServery As Servery)
        S = pServery
    End Sub

    Private Shared Function LogText(pCesty As Cesty, pIdPokusu As Guid) As String
        ' Collects only the lines of one attempt by searching all BulkGate log files for its
        ' pokus= id written without dashes.
        Return String.Join(vbLf, Directory.GetFiles(pCesty.LogDir, "sms_bulkgate_*.log").SelectMany(Function(f) File.ReadAllLines(f)).Where(Function(r) r.Contains($"pokus={pIdPokusu:N}")))
    End Function

    <Fact>
    Public Sub Sms_PreProstredie_BranaPrijme_ZapiseLog()
        S.BulkGate.RegisterApp(4711, "tajny-token")
        Dim prostredie = Guid.NewGuid()
        ' The prefix holds the environment Guid in upper case without dashes; the Finally block
        ' removes both variables again.
        Dim prefix = $"ECOSUN_BULKGATE_{prostredie.ToString("N").ToUpperInvariant}_"
        Environment.SetEnvironmentVariable(prefix & "APPLICATION_ID", "4711")
        Environment.SetEnvironmentVariable(prefix & "APPLICATION_TOKEN", "tajny-token")
        Try
            Dim cesty As New Cesty
            ' Result blocks on the task; the number with spaces and the euro sign in the text must
            ' still be accepted.
            Dim vysledok = SmsBulkGate.OdosliPreProstredieAsync(cesty, prostredie, "0905 123 456", "Objednávka je pripravená €").Result

            Assert.Equal(SmsBulkGate.eStavOdoslania.Prijata, vysledok.Stav)
            Assert.Equal(200, vysledok.HttpStatus)
            Assert.StartsWith("tmp", vysledok.IdSpravy)
            Dim prijata = S.BulkGate.Accepted.Last()
            ' A local number starting with 0 is sent with 421 in place of the 0.
            Assert.Equal("421905123456", CStr(prijata("number")))
            Assert.Equal("gSystem", CStr(prijata("sender_id")))
            Assert.True(vysledok.LogZapisany)
            Assert.Contains($"stav=Prijata kod=prijata http=200 sms_id={vysledok.IdSpravy}", LogText(cesty, vysledok.IdPokusu))
            ' The token never reaches the log.
            Assert.DoesNotContain("tajny-token", LogText(cesty, vysledok.IdPokusu))
        Finally
            Environment.SetEnvironmentVariable(prefix & "APPLICATION_ID", Nothing)
            Environment.SetEnvironmentVariable(prefix & "APPLICATION_TOKEN", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub Sms_OdmietnutieBranouAChybneVstupy()
        S.BulkGate.RegisterApp(4712, "spravny")
        S.BulkGate.Blacklist.Add("421911000111")
        Dim log = New Cesty().LogDir
        ' A wrong token is refused by the gateway with 401 and unknown_identity, which comes back
        ' as Odmietnuta instead of an exception.
        Dim zly As New SmsBulkGate(4712, "iny", log)
        Dim r = zly.OdosliAsync("+421 905 123 456", "Ahoj").Result
        Assert.Equal((SmsBulkGate.eStavOdoslania.Odmietnuta, "unknown_identity", CType(401, Integer?)), (r.Stav, r.Kod, r.HttpStatus))

        Dim klient As New SmsBulkGate(4712, "spravny", log, 7)
        r = klient.OdosliAsync("0911 000 111", "Ahoj").Result
        ' The blacklist holds the number in international form, so the local number is normalised
        ' before the gateway sees it.
        Assert.Equal((SmsBulkGate.eStavOdoslania.Odmietnuta, "blacklisted_number"), (r.Stav, r.Kod))

        ' Too few digits and parentheses both count as an invalid number.
        Assert.Equal("neplatne_cislo", klient.OdosliAsync("0905 12", "Ahoj").Result.Kod)
        Assert.Equal("neplatne_cislo", klient.OdosliAsync("(0905) 123 456", "Ahoj").Result.Kod)
        Assert.Equal("prazdny_text", klient.OdosliAsync("0905123456", " ").Result.Kod)
        ' The limit does not depend on the character count alone: 307 euro signs or 269 of "ž" are
        ' too long, while 612 plain letters pass.
        Assert.Equal("dlhy_text", klient.OdosliAsync("0905123456", New String("€"c, 307)).Result.Kod)
        Assert.Equal("dlhy_text", klient.OdosliAsync("0905123456", New String("ž"c, 269)).Result.Kod)
        ' A lone surrogate half is rejected as invalid text.
        Assert.Equal("neplatny_text", klient.OdosliAsync("0905123456", "a" & ChrW(&HD800)).Result.Kod)
        Assert.Equal(SmsBulkGate.eStavOdoslania.Prijata, klient.OdosliAsync("0905123456", New String("a"c, 612)).Result.Stav)
    End Sub

    <Fact>
    Public Sub Sms_NastaveniaProstredia()
        Dim cesty As New Cesty
        ' An empty environment Guid is refused with its own code; an environment without variables
        ' counts as BulkGate switched off.
        Assert.Equal("chyba_datove_prostredie", SmsBulkGate.OdosliPreProstredieAsync(cesty, Guid.Empty, "0905123456", "x").Result.Kod)
        Dim prostredie = Guid.NewGuid()
        Assert.Equal("bulkgate_neaktivny", SmsBulkGate.OdosliPreProstredieAsync(cesty, prostredie, "0905123456", "x").Result.Kod)
        Dim prefix = $"ECOSUN_BULKGATE_{prostredie.ToString("N").ToUpperInvariant}_"
        ' An application id of "+12" marks the loaded settings as faulty, and sending is then
        ' blocked with a code of its own.
        Environment.SetEnvironmentVariable(prefix & "APPLICATION_ID", "+12")
        Environment.SetEnvironmentVariable(prefix & "APPLICATION_TOKEN", "t")
        Try
            Assert.True(SmsBulkGateNastavenia.Nacitaj(prostredie).Chybne)
            Assert.Equal("neplatne_nastavenie_bulkgate", SmsBulkGate.OdosliPreProstredieAsync(cesty, prostredie, "0905123456", "x").Result.Kod)
        Finally
            Environment.SetEnvironmentVariable(prefix & "APPLICATION_ID", Nothing)
            Environment.SetEnvironmentVariable(prefix & "APPLICATION_TOKEN", Nothing)
        End Try
        Dim n = New SmsBulkGateNastavenia().Zmen(True, 5, "t1", Nothing)
        ' A blank token keeps the earlier one while the application id stays 5; changing the id to
        ' 6 without a new token throws ArgumentException.
        Assert.Equal("{""povolene"":true,""application_id"":5,""application_token"":""t1"",""sender_profile_id"":null}", n.Zmen(True, 5, " ", Nothing).Serializuj())
        Assert.Throws(Of ArgumentException)(Function() n.Zmen(True, 6, " ", Nothing))
    End Sub

End Class
