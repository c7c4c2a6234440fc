' Exercises the mail layer against the local servers shared through the Servery collection:
' MailParam validation, the choice of sending method, sending through Microsoft Graph with a large
' attachment, Google OAuth2 token refresh followed by SMTP delivery, and the new Outlook path,
' which fails at known points under Mono. The shared servers keep messages from earlier tests, so
' each test counts them before sending and reads its own message at that index.
Imports Newtonsoft.Json.Linq

''' <summary>
''' Joining the Servery collection means the servers and the proxy settings exist before the first
''' test and are shared with the other classes of that collection.
''' </summary>
<Collection("Servery")>
Public Class MailTests

    Private ReadOnly S As Servery

    Public Sub New(pServery As Servery)
        S = pServery
    End Sub

    ''' <summary>
    ''' Builds a valid message whose copy list starts with an empty address, so the tests can check
    ''' that blanks are skipped; each call returns a new object that a test may change.
    ''' </summary>
    Private Shared Function Parametre() As MailParam
        Return New MailParam With {.OdosMeno = "Účtáreň", .AdresaKomu = {"jana@firma.sk"}, .AdresaKopia = {"", "peter@firma.sk"},
                                   .AdresaSkrytaKopia = {"archiv@firma.sk"}, .Predmet = "Faktúra 2026001", .Telo = "<p>Dobrý deň</p>",
                                   .FormatTelo = eMailyFormatTela.Html, .MailImportance = eMailyImportance.High}
    End Function

    <Fact>
    Public Sub MailParam_Validuj_PrijemcaFormatPredmet()
        ' A valid message gives (True, Nothing); each failing case below changes one field of a
        ' fresh copy and checks only the error text.
        Assert.Equal((True, CType(Nothing, String)), Parametre().Validuj())
        Dim p = Parametre()
        ' A recipient made only of spaces, with no copy lists, counts as no recipient at all.
        p.AdresaKomu = {" "} : p.AdresaKopia = Nothing : p.AdresaSkrytaKopia = Nothing
        Assert.Equal("Nie je definovaný žiadny príjemca!", p.Validuj().Item2)
        ' A display name in angle brackets is rejected; only bare addresses pass.
        p = Parametre() : p.AdresaKopia = {"Jana <jana@firma.sk>"}
        Assert.Contains("nemá správny formát", p.Validuj().Item2)
        p = Parametre() : p.Predmet = "a" & vbLf & "b"
        Assert.Equal("Text predmetu je viacriadkový", p.Validuj().Item2)
    End Sub

    <Fact>
    Public Sub SposobOdoslania_PodlaNastaveniaUrovne()
        ' PodlaNastavenia with the flag True gives NovyOutlookGlobal, and with False and 1 as the
        ' next number it gives Outlook; PodlaNastaveniaSystem depends on the last number; an
        ' explicit method, here Smtp, comes back unchanged.
        Assert.Equal(eMailySposobOdoslania.NovyOutlookGlobal, MailySposobOdoslaniaHelper.VratSposob(eMailySposobOdoslania.PodlaNastavenia, True, 0, 3, 0))
        Assert.Equal(eMailySposobOdoslania.Outlook, MailySposobOdoslaniaHelper.VratSposob(eMailySposobOdoslania.PodlaNastavenia, False, 1, 3, 0))
        Assert.Equal(eMailySposobOdoslania.PodlaNastavenia, MailySposobOdoslaniaHelper.VratSposob(eMailySposobOdoslania.PodlaNastaveniaSystem, False, 0, 0, 1))
        Assert.Equal(eMailySposobOdoslania.GoogleSys, MailySposobOdoslaniaHelper.VratSposob(eMailySposobOdoslania.PodlaNastaveniaSystem, False, 0, 0, 4))
        Assert.Equal(eMailySposobOdoslania.Smtp, MailySposobOdoslaniaHelper.VratSposob(eMailySposobOdoslania.Smtp, True, 5, 5, 5))
        Assert.True(MailySposobOdoslaniaHelper.JeNovyOutlook(eMailySposobOdoslania.NovyOutlookAll))
        ' The two new-Outlook values are not interchangeable: only NovyOutlookAll counts as new
        ' Outlook here.
        Assert.False(MailySposobOdoslaniaHelper.JeNovyOutlook(eMailySposobOdoslania.NovyOutlookGlobal))
        Assert.Equal(eMailySposobOdoslania.NovyOutlook, MailySposobOdoslaniaHelper.VratSposobMailingu(4))
    End Sub

    <Fact>
    Public Sub Microsoft365_PosielaCezGraphSPrilohouPoCastiach()
        ' The 40-character secret is registered with the Graph server so that the client's token
        ' request is accepted.
        S.Graph.RegisterApp("tenant-1", "app-1", New String("s"c, 40))
        Dim priloha = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".bin")
        ' Dim data(700000) gives 700001 bytes, and the fixed seed 1 makes the content the same on
        ' every run.
        Dim data(700000) As Byte
        Call New Random(1).NextBytes(data)
        File.WriteAllBytes(priloha, data)
        Try
            Dim p = Parametre()
            ' The Nothing entry among the attachments must be skipped, not sent and not thrown on.
            p.Prilohy = {New FileInfo(priloha), Nothing}
            ' AkaChyba is shared state, so it is cleared first; otherwise a leftover error would
            ' fail the Null check.
            MailyMicrosoft365.AkaChyba = Nothing
            Dim pocetPred = S.Graph.Sent.Count
            MailyMicrosoft365.Posli(p, New MailyMicrosoft365Settings With {.TenantId = "tenant-1", .ClientId = "app-1", .SecretValue = New String("s"c, 40), .SenderEmail = "uctaren@firma.sk"})

            Assert.Null(MailyMicrosoft365.AkaChyba)
            ' Indexing with the earlier count picks this test's message even when other tests have
            ' already sent some.
            Dim odoslane = S.Graph.Sent(pocetPred)
            Assert.Equal("uctaren@firma.sk", odoslane.Sender)
            Assert.Equal("Faktúra 2026001", CStr(odoslane.Message.Json("subject")))
            Assert.Equal("HTML", CStr(odoslane.Message.Json("body")("contentType")))
            Assert.Equal({"peter@firma.sk"}, odoslane.Message.Json("ccRecipients").Select(Function(r) CStr(r("emailAddress")("address"))).ToArray())
            Assert.Equal(data, odoslane.Message.Attachments(Path.GetFileName(priloha)))
            Assert.Equal(0, S.Graph.DraftCount)
        Finally
            File.Delete(priloha)
        End Try
    End Sub

    <Fact>
    Public Sub Microsoft365_KratkyKlucNeprejdeOverenim()
        S.Graph.RegisterApp("tenant-2", "app-2", "kratky")
        MailyMicrosoft365.AkaChyba = Nothing
        ' A six-character secret fails when the token is requested, and the error text keeps the
        ' server's invalid_client code.
        MailyMicrosoft365.Posli(Parametre(), New MailyMicrosoft365Settings With {.TenantId = "tenant-2", .ClientId = "app-2", .SecretValue = "kratky", .SenderEmail = "a@firma.sk"})
        Assert.StartsWith("Nepodarilo sa overiť token", MailyMicrosoft365.AkaChyba)
        Assert.Contains("invalid_client", MailyMicrosoft365.AkaChyba)
    End Sub

    <Fact>
    Public Sub Google_OAuth2TokenSaObnoviAMailIdeCezSmtp()
        ' RegisterAccount returns the refresh token that the stored content below carries.
        Dim refresh = S.Google.RegisterAccount("uctaren@gmail.com", "Účtáreň Firma")
        ' Stored token content as the sign-in left it: access token long expired, refresh token kept.
        Dim ulozeny = New JObject From {{"access_token", "ya29.stary"}, {"token_type", "Bearer"}, {"expires_in", 3599},
                                        {"refresh_token", refresh}, {"Issued", "2020-01-01T10:00:00"}, {"IssuedUtc", "2020-01-01T10:00:00Z"}}.ToString()

        ' The account's address and display name are recovered from the stored token content.
        Assert.Equal("uctaren@gmail.com", MailyGoogle.VratLoginMail(ulozeny))
        Assert.Equal("Účtáreň Firma", MailyGoogle.VratLoginMeno(ulozeny))

        ' Start must come before Posli and Koniec after it; ZapnutToEmlString also keeps the sent
        ' message as text in MailyGoogle.Eml, which is checked at the end.
        MailyGoogle.Start(True)
        MailyGoogle.ZapnutToEmlString = True
        Dim p = Parametre()
        Dim pocetPred = S.Smtp.Messages.Count
        ' The expired access token forces a refresh with the stored refresh token before the SMTP
        ' login; if sending fails, AkaChyba becomes the assertion message.
        Assert.True(MailyGoogle.Posli(ulozeny, "uctaren@gmail.com", p.AdresaKomu, p.AdresaKopia, p.AdresaSkrytaKopia, p.Predmet, p.Telo, p.FormatTelo, 2), MailyGoogle.AkaChyba)
        MailyGoogle.Koniec()

        Dim sprava = S.Smtp.Messages(pocetPred)
        Assert.Equal("uctaren@gmail.com", sprava.User)
        ' The envelope lists every recipient, blind copy included, and the empty copy address is
        ' dropped.
        Assert.Equal({"jana@firma.sk", "peter@firma.sk", "archiv@firma.sk"}, sprava.Recipients.ToArray())
        ' High importance is written as X-Priority 1, while the blind copy stays out of the
        ' headers.
        Assert.Contains("X-Priority: 1", sprava.Data)
        Assert.DoesNotContain("archiv@firma.sk", sprava.Data)
        Assert.Contains("Subject:", MailyGoogle.Eml)
    End Sub

    <Fact>
    Public Sub Google_BezTokenuAleboPrijemcu()
        MailyGoogle.Start(True)
        ' The two failures are reported differently: an empty token returns False with a message,
        ' but a missing recipient throws.
        Assert.False(MailyGoogle.Posli("", "a@gmail.com", {"b@firma.sk"}, {}, {}, "x", "y", eMailyFormatTela.PlainText, 1))
        Assert.Equal("Neprihlásený Google účet!", MailyGoogle.AkaChyba)
        Dim ex = Assert.Throws(Of Exception)(Function() MailyGoogle.Posli("x", "a@gmail.com", {}, {}, {}, "x", "y", eMailyFormatTela.PlainText, 1))
        Assert.Equal("Nie je definovaný žiadny príjemca!", ex.Message)
        Assert.Equal("", MailyGoogle.VratLoginMail(""))
        MailyGoogle.Koniec()
    End Sub

    <Fact>
    Public Sub NovyOutlook_NaPozadiOdmietne_AMonoZastaviHladanieAplikacieAEml()
        ' Mono's System.Net.Mail has no BodyTransferEncoding, so the .eml cannot be built here.
        Assert.Throws(Of NotImplementedException)(Function() MailyNovyOutlook.VytvorEml(Parametre(), "uctaren@firma.sk"))

        Dim adresar = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        ' With True for background sending, Priprav refuses and says so in its error message.
        Dim naPozadi = MailyNovyOutlook.Priprav(Parametre(), "uctaren@firma.sk", adresar, True)
        Assert.False(naPozadi.Status)
        Assert.Contains("na pozadí", naPozadi.GetErrorMessage())
        ' The new Outlook is looked up among the Windows app packages (kernel32), which Mono lacks.
        Dim kontext = MailyNovyOutlook.Priprav(Parametre(), "uctaren@firma.sk", adresar, False)
        Assert.False(kontext.Status)
        Assert.StartsWith("Nepodarilo sa pripraviť správu v novom Outlooku.", kontext.GetErrorMessage())
        ' A failed preparation leaves no working folder behind.
        Assert.False(Directory.Exists(adresar))
    End Sub

End Class
