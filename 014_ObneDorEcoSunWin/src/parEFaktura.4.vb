' Runs the demo e-invoicing registration from a settings form and checks by tax ID whether a
' production registration is prepared. RegistrujDemo builds a request from the own organization's
' name, tax ID and mail. It either starts a registration or fetches finished OAuth credentials,
' tests them against the test hosting endpoint, and stores them. ZobrazDemoPoverenia writes shown
' credentials to both the settings object and the edit boxes, and remembers the pair so
' PripravDemoDokaz can detect user edits. The TrebaObnovitDemoPoverenia flag makes RegistrujDemo's
' Finally block redisplay stored values through ObnovDemoPoverenia.
Option Compare Text

Imports System.Text.RegularExpressions
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class parEFaktura
    Inherits _parEcoSun


    ''' <summary>
    ''' When nacitatPoverenia is True it only fetches credentials for an earlier registration; when
    ''' False it requests registration, asking for a new request only if no usable proof exists.
    ''' </summary>
    Private Sub RegistrujDemo(nacitatPoverenia As Boolean)
        Dim dokoncene = False

        Try
            Dim nazov = ADE?.Nastavenia?.GlobalOasis?.VlastnaOrganizacia?.Nazov
            Dim dic = ADE?.Nastavenia?.GlobalOasis?.VlastnaOrganizacia?.DIC?.Trim()
            If ADE Is Nothing OrElse String.IsNullOrWhiteSpace(nazov) OrElse String.IsNullOrWhiteSpace(dic) Then
                Info.Zakaz("Vyplňte názov a DIČ vlastnej organizácie.")

                Exit Sub
            End If

            ' mail is Nothing when the organization has no mail record.
            Dim mail = CType(ADE?.Nastavenia.Global.VlastnaOrganizacia, tOrganizaciaBase)?.Mail?.Cislo

            ' Registration always prompts for the feedback mail; loading prompts only when the
            ' stored mail fails validation, and cancelling exits before any state changes.
            If Not nacitatPoverenia OrElse Not Retazce.EmailJeSpravny(mail) Then
                If Not Info.ZadajText("E-mail na notifikáciu po zaregistrovaní", "E-mail", mail, mail, False) Then
                    Exit Sub
                End If
            End If

            ' Set before any display change so every later exit, including exceptions, reloads
            ' stored credentials in Finally.
            TrebaObnovitDemoPoverenia = True
            Dim ulozene = eFakturaDemoRegistracia.NacitajPoverenia(ADE, NastaveniaOasisGlobal.Oid)
            Dim req As New eFakturaDemoRegistracia.eFakturaDemoRegistraciaReq()
            req.IbaNacitat = nacitatPoverenia
            req.ProtocolVersion = 3
            req.ZakaznikNazov = nazov
            req.ZakaznikDIC = dic
            req.ZakaznikFeedbackMail = mail
            Dim service As New eFakturaDemoRegistracia()
            ' A False result means no existing proof could be placed into req, so a new request
            ' with a fresh key is required.
            Dim potrebaNoveDokazy = Not PripravDemoDokaz(req, ulozene.Item1, ulozene.Item2)
            If nacitatPoverenia AndAlso potrebaNoveDokazy Then
                Info.Oznam("Najprv použite tlačidlo 'Požiadať o registráciu'.")

                Exit Sub
            End If

            ' A new request takes its scope from the checkbox; reuse keeps the stored scope so it
            ' matches the existing registration.
            req.IbaOdosielanie = If(potrebaNoveDokazy, Convert.ToBoolean(BCheckEditDemoIbaOdosielanie.EditValue), ulozene.Item3)
            If potrebaNoveDokazy Then
                If Not PripravNovuDemoZiadost(req, ulozene.Item1, ulozene.Item2) Then
                    ' Declining happens before anything is displayed, so the reload in Finally is
                    ' skipped.
                    TrebaObnovitDemoPoverenia = False

                    Exit Sub
                End If
                ' The pair later saved by UlozPoverenia becomes an empty id plus the prefixed
                ' registration key.
                ulozene = (String.Empty, "obnedor-demo-registration:v2:" & req.RegistrationKey, req.IbaOdosielanie)
            Else
                ' Without a registration key the existing client id and secret are shown;
                ' otherwise an empty id and the prefixed key.
                ZobrazDemoPoverenia(If(req.RegistrationKey Is Nothing, req.ExistingClientID, String.Empty),
                    If(req.RegistrationKey Is Nothing, req.ExistingClientSecret, "obnedor-demo-registration:v2:" & req.RegistrationKey),
                    req.IbaOdosielanie)
            End If

            Dim rsp = service.DemoRegistraciaWrapper(ADE, FindForm(), req)

            ' A reply requiring new registration stops load mode, but in registration mode it
            ' leads, after confirmation, to a single resend with a fresh key.
            If rsp.Ok AndAlso rsp.RequiresNewRegistration Then
                If nacitatPoverenia Then
                    Info.Oznam("Pre aktuálne testovacie prostredie treba použiť tlačidlo 'Požiadať o registráciu'.")

                    Exit Sub
                End If
                If Not PripravNovuDemoZiadost(req, ulozene.Item1, ulozene.Item2) Then Exit Sub
                ulozene = (String.Empty, "obnedor-demo-registration:v2:" & req.RegistrationKey, req.IbaOdosielanie)
                rsp = service.DemoRegistraciaWrapper(ADE, FindForm(), req)
            End If

            If Not rsp.Ok Then
                Info.Zakaz(rsp.Message)

                Exit Sub
            End If
            ' Option Compare Text makes this comparison case-insensitive, so "ready" also counts
            ' as finished.
            If rsp.Phase <> "READY" Then
                Info.Oznam(If(String.IsNullOrWhiteSpace(rsp.Message),
                    "Registrácia prebieha. Po notifikácii použite tlačidlo 'Načítať meno a heslo'.", rsp.Message))

                Exit Sub
            End If
            ' Registration mode ends here even when ready; credentials are fetched only in load
            ' mode.
            If Not nacitatPoverenia Then
                Info.Oznam("Registrácia je dokončená. Použite tlačidlo 'Načítať meno a heslo'.")

                Exit Sub
            End If
            ' The returned scope must equal the requested one before anything is stored.
            If rsp.IbaOdosielanie <> req.IbaOdosielanie Then Throw New InvalidOperationException("Server vrátil iný rozsah demo registrácie.")
            ' Both values must be non-blank and at most 100 characters, and the secret must not be
            ' a prefixed registration key, so only real OAuth credentials pass.
            If String.IsNullOrWhiteSpace(rsp.ClientID) OrElse String.IsNullOrWhiteSpace(rsp.ClientSecret) OrElse
                rsp.ClientID.Length > 100 OrElse rsp.ClientSecret.Length > 100 OrElse
                rsp.ClientSecret.StartsWith("obnedor-demo-registration:v2:", StringComparison.Ordinal) Then
                Throw New InvalidOperationException("Server nevrátil platné zákaznícke OAuth poverenia.")
            End If

            Dim hosting = New SAPILHosting(New LHostingEndpointsConfig("https://test-sapisk.datahosting.sk/sapi/"),
                New Credential(rsp.ClientID, rsp.ClientSecret), ADE)
            Dim priamyOverene As Boolean
            Try
                AplikaciaWin.WaitKolieskoAKratkyTextStart("Demo registrácia",
                    "Overenie priameho prístupu k ePoštárovi...", FindForm())
                ' Blocks on the async check; the wait indicator is closed in Finally even if the
                ' call throws.
                priamyOverene = hosting.OverPriamyPristupAsync("0245:" & dic, req.IbaOdosielanie).GetAwaiter().GetResult()
            Finally
                AplikaciaWin.WaitKolieskoAKratkyTextEnd()
            End Try
            ' Nothing has been saved yet, so the stored registration key survives for a later
            ' retry.
            If Not priamyOverene Then
                Info.Zakaz("Priamy prístup k testovaciemu ePoštárovi sa nepodarilo overiť. " &
                    "Pôvodný registračný kľúč zostáva uložený; zopakujte načítanie neskôr.")

                Exit Sub
            End If
            ' Stores the registration key pair together with the new client credentials and scope.
            eFakturaDemoRegistracia.UlozPoverenia(ADE, NastaveniaOasisGlobal.Oid, ulozene.Item1,
                ulozene.Item2, rsp.ClientID, rsp.ClientSecret, req.IbaOdosielanie)
            ZobrazDemoPoverenia(rsp.ClientID, rsp.ClientSecret, req.IbaOdosielanie)
            Info.Oznam("Demo registrácia je dokončená.")
            dokoncene = True
        Catch ex As Exception
            ' Any failure is shown as a message; Finally still reloads stored values.
            Info.Zakaz(ex.Message)
        Finally
            If TrebaObnovitDemoPoverenia Then ObnovDemoPoverenia()
        End Try
    End Sub
    ''' <summary>
    ''' On success it redisplays stored credentials and clears the flag; on failure the flag stays
    ''' set and False is returned.
    ''' </summary>
    Private Function ObnovDemoPoverenia() As Boolean
        Try
            Dim poverenia = eFakturaDemoRegistracia.ObnovPoverenia(ADE, NastaveniaOasisGlobal)
            ZobrazDemoPoverenia(poverenia.Item1, poverenia.Item2, poverenia.Item3)
            TrebaObnovitDemoPoverenia = False

            Return True
        Catch ex As Exception
            Info.Zakaz("Uložené údaje demo účtu sa nepodarilo obnoviť. " &
                "Skontrolujte spojenie s databázou alebo zatvorte nastavenia tlačidlom Zrušiť.")

            Return False
        End Try
    End Function
    Private Function PripravDemoDokaz(req As eFakturaDemoRegistracia.eFakturaDemoRegistraciaReq,
                                      ulozeneId As String, ulozenySecret As String) As Boolean
        ' Edit values are compared ordinally with the last displayed pair to tell whether the user
        ' typed new credentials.
        Dim id = Convert.ToString(BTextEditDemoUcet.EditValue)
        Dim secret = Convert.ToString(BTextEditDemoUcetPass.EditValue)
        Dim editovane = Not String.Equals(id, ZobrazeneDemoPoverenia.Id, StringComparison.Ordinal) OrElse
            Not String.Equals(secret, ZobrazeneDemoPoverenia.Secret, StringComparison.Ordinal)

        Return eFakturaDemoRegistracia.PripravDokaz(req, ulozeneId, ulozenySecret, id, secret, editovane)
    End Function
    Private Function PripravNovuDemoZiadost(req As eFakturaDemoRegistracia.eFakturaDemoRegistraciaReq,
                                            povodneId As String, povodnySecret As String) As Boolean
        ' Declining returns False before req or the display is changed.
        If Not Info.Yn("Odoslať novú žiadosť?") Then Return False
        eFakturaDemoRegistracia.PripravNovuZiadost(ADE, NastaveniaOasisGlobal.Oid, req, povodneId, povodnySecret)
        ' The secret box shows the new key with its prefix and the id box stays empty.
        Dim rozkuskovanySecret = "obnedor-demo-registration:v2:" & req.RegistrationKey
        ZobrazDemoPoverenia(String.Empty, rozkuskovanySecret, req.IbaOdosielanie)

        Return True
    End Function

    Private Sub ZobrazDemoPoverenia(id As String, secret As String, ibaOdosielanie As Boolean)
        ' Settings and edit boxes are kept in step, and the pair is recorded for the edit check in
        ' PripravDemoDokaz.
        NastaveniaOasisGlobal.eFakturaDemoIbaOdosielanie = ibaOdosielanie
        BCheckEditDemoIbaOdosielanie.EditValue = ibaOdosielanie
        NastaveniaOasisGlobal.eFakturaDemoClientID = id
        NastaveniaOasisGlobal.eFakturaDemoClientSecret = secret
        BTextEditDemoUcet.EditValue = id
        BTextEditDemoUcetPass.EditValue = secret
        ZobrazeneDemoPoverenia = (id, secret)
        ' A secret holding a registration key locks all fields; the checkbox is also locked once
        ' full credentials exist.
        Dim maUplneDemoPoverenie As Boolean = LHostingDemoProtokol.KlucZUlozenejHodnoty(secret) IsNot Nothing
        BTextEditDemoUcet.ReadOnly = maUplneDemoPoverenie
        BTextEditDemoUcetPass.ReadOnly = maUplneDemoPoverenie
        BCheckEditDemoIbaOdosielanie.ReadOnly = maUplneDemoPoverenie OrElse eFakturaDemoRegistracia.MaUplnePoverenia(id, secret)
    End Sub
    Private Sub btnLogy_Click(sender As Object, e As EventArgs) Handles btnLogy.Click
        ' Opens the eFaktura subfolder of the application log directory.
        Dim pathlog As String = System.IO.Path.Combine(ADE.Cesty.LogDir, "eFaktura")
        Systemove.OtvorPriecinok(pathlog, ProcessWindowStyle.Normal)
    End Sub

    Private Sub SkontrolujCiMaPrvehoZaregistrujete()
        Dim konst1 As String = "YOUR_API_KEY"
        Dim konst2 As String = "https://registration.example/RAS"
        Dim sluzba As String = "eFakturaPdsRegistracia"
        Dim dic As String = If(ADE?.Nastavenia?.Global?.VlastnaOrganizacia?.DIC, String.Empty).Trim()
        ' Exactly ten digits after trimming: "2020123456" passes, "12345" or "20201234AB" is
        ' rejected before any request.
        If Not Regex.IsMatch(dic, "\A[0-9]{10}\z") Then
            Info.Vystraha("Vyplňte platné desaťmiestne DIČ vlastnej organizácie.")
            Exit Sub
        End If

        Try
            AplikaciaWin.WaitKolieskoAKratkyTextStart("Registrácia eFaktúry",
                                                      "Overenie pripravenej registrácie...", FindForm())
            Dim zaregistrovany As Boolean
            Try
                ' Redirects are disabled and the call times out after 15 seconds; a timeout ends
                ' in the outer Catch.
                Using client As New System.Net.Http.HttpClient(
                    New System.Net.Http.HttpClientHandler With {
                        .AllowAutoRedirect = False}) With {.Timeout = TimeSpan.FromSeconds(15)}
                    client.DefaultRequestHeaders.Accept.ParseAdd("application/json")
                    ' A trailing slash on the base address is dropped, and the tax ID is escaped
                    ' as a query value.
                    Dim url As String = $"{konst2.TrimEnd("/"c)}/api/{konst1}/{sluzba}?dic={Uri.EscapeDataString(dic)}"
                    Dim json = Newtonsoft.Json.Linq.JToken.Parse(client.GetStringAsync(url).GetAwaiter().GetResult())
                    ' Only a bare JSON boolean is accepted; a quoted "true" or an object raises an
                    ' error.
                    If json.Type <> Newtonsoft.Json.Linq.JTokenType.Boolean Then _
                        Throw New InvalidOperationException("Server nevrátil platný stav registrácie.")
                    zaregistrovany = json.ToObject(Of Boolean)()
                End Using
            Finally
                AplikaciaWin.WaitKolieskoAKratkyTextEnd()
            End Try

            If zaregistrovany Then
                Info.Oznam($"Áno, DIČ {dic} bude registrované 01.01.2027.")
            Else
                Info.Vystraha($"Nie, DIČ {dic} neevidujeme. Skúste si nás vybrať na https://vpds.financnasprava.sk/ a počkajte pár minút.")
            End If
        Catch ex As Exception
            ' Any failure, including HTTP errors and parse errors, is shown as a warning with its
            ' message.
            Info.Vystraha("Stav registrácie sa nepodarilo overiť." & vbCrLf & "Error: " & ex.Message)
        End Try
    End Sub
End Class
