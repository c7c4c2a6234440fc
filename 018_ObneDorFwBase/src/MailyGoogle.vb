' Sends e-mail through Gmail SMTP authenticated by a Google OAuth2 access token, and reads the
' address and display name behind a token. The caller keeps the token JSON obtained from
' VratTokenObsah and passes it back on each call. GenerujToken writes that JSON to a temp file,
' lets the Google authorization broker load and if needed refresh it, and returns the access token
' plus the file's new content. PosliGoogleMetoda then looks up the account address, logs in with
' XOAUTH2 through Rebex, builds the message and sends it. Start must run before sending, and
' AkaChyba and Eml hold the outcome of the last send.
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Auth.OAuth2.Flows
Imports Google.Apis.Oauth2.v2
Imports Google.Apis.Services

Imports Rebex.Mail
Imports Rebex.Mime.Headers
Imports Rebex.Net

Imports System.IO
Imports System.Text

Imports Google.Apis.Json
Imports Google.Apis.Oauth2.v2.Data
Imports Google.Apis.Util
Imports Google.Apis.Util.Store

Imports System.Net.Http

Imports Newtonsoft.Json



Public Class MailyGoogle

    Private Const constClientId As String = "YOUR_CLIENT_ID.apps.googleusercontent.com"
    Private Const constClientSecret As String = "YOUR_CLIENT_SECRET"
    Private Const constApplicationName As String = "EcoSun.NET"
    Private Const constLocalID As String = "ObneDor-EcoSun"
    ''' <summary>
    ''' FileDataStore names a stored token's file as the token type's full name, a dash and the user
    ''' key. SuborToken built from this and constLocalID therefore points at the very file the
    ''' authorization reads and writes.
    ''' </summary>
    Private Const constSuborToken As String = "Google.Apis.Auth.OAuth2.Responses.TokenResponse"
    Private Const constGoogleSmtp As String = "smtp.gmail.com"
    Private Const constUserInfoUrl As String = "https://www.googleapis.com/oauth2/v1/userinfo?alt=json&access_token="

    ''' <summary>
    ''' Holds the error text of the last send. PosliGoogleMetoda clears it at the start of every
    ''' call, and it holds the reason whenever that call returns False.
    ''' </summary>
    Shared Public Property AkaChyba As String
    Shared Public Property Eml As String
    ''' <summary>
    ''' When True, each send stores the message's full MIME text in Eml. Otherwise Eml is emptied.
    ''' </summary>
    Shared Public ZapnutToEmlString As Boolean = False

    Private Shared Instancia As MailyGoogle
    ''' <summary>
    ''' The full mail scope serves the SMTP login, email lets VratTokenMail read the address, and
    ''' the profile scope lets VratTokenMeno read the name.
    ''' </summary>
    Private Shared ReadOnly GmailScope As String() = New String() {"https://mail.google.com", "email", "https://www.googleapis.com/auth/userinfo.profile"}
    Private Shared ReadOnly Property SuborToken() As String
        Get
            Return String.Format("{0}-{1}", constSuborToken, constLocalID)
        End Get
    End Property
    Private Shared ReadOnly Property AdresarToken() As String
        Get
            ' Resolved on every read, creating the ObneDor folder under the temp directory when it
            ' is missing.
            Dim Vysledok As String = Retazce.AddBs(Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "ObneDor"))
            If Not (My.Computer.FileSystem.DirectoryExists(Vysledok)) Then
                My.Computer.FileSystem.CreateDirectory(Vysledok)
            End If
            Return Vysledok
        End Get
    End Property
    Private Shared ReadOnly Property CestaToken() As String
        Get
            Return Path.Combine(AdresarToken, SuborToken)
        End Get
    End Property
    ''' <summary>
    ''' True by default. It is set only by Start and read on every send to choose between Send and
    ''' SendAsync.
    ''' </summary>
    Public ReadOnly Property SendSync() As Boolean
        Get
            Return _SendSync
        End Get
    End Property
    Private _SendSync As Boolean = True

    ''' <summary>
    ''' Replaces any earlier instance. Before this runs, or after Koniec, the send step hits a
    ''' Nothing instance, which its Try turns into False with the message in AkaChyba.
    ''' </summary>
    Shared Function Start(pSendSync As Boolean) As Boolean

        Instancia = New MailyGoogle()
        Instancia._SendSync = pSendSync
        Return True

    End Function
    Shared Function Koniec() As Boolean

        Instancia = Nothing
        Return True

    End Function
    Shared Function Posli(pTokenObsahUlozeny As String,
                          pMenoOd As String,
                          pAdresyKomu As String(),
                          pAdresyKomuKopia As String(),
                          pAdresyKomuSkrytaKopia As String(),
                          pPredmet As String,
                          pTelo As String,
                          pFormatTelo As eMailyFormatTela,
                          pDolezitost As Integer,
                          ParamArray pPrilohy As FileInfo()
                          ) As Boolean

        ' The arrays must not be Nothing. Only their lengths are checked, so To {""} with empty
        ' copy arrays passes here but the message then gets no recipient.
        If pAdresyKomu.Length = 0 AndAlso pAdresyKomuKopia.Length = 0 AndAlso pAdresyKomuSkrytaKopia.Length = 0 Then
            Throw New Exception("Nie je definovaný žiadny príjemca!")
        End If
        If String.IsNullOrEmpty(pMenoOd) Then
            Throw New Exception("Nie je definované meno odosielateľa!")
        End If

        ' Token and login failures come back as False with the reason in AkaChyba, not as
        ' exceptions.
        Posli = PosliGoogleMetoda(pTokenObsahUlozeny, pMenoOd, pAdresyKomu, pAdresyKomuKopia, pAdresyKomuSkrytaKopia, pPredmet, pTelo, pFormatTelo, pDolezitost, pPrilohy)

    End Function
    ''' <summary>
    ''' Passing Nothing leaves no stored token file, so the broker runs its interactive sign-in. The
    ''' returned JSON is what callers keep for the other methods, and pChyba is filled when
    ''' authorization fails.
    ''' </summary>
    Shared Function VratTokenObsah(ByRef pChyba As String) As String

        Dim mailToken As String = String.Empty
        Dim tokenObsah As String = String.Empty
        pChyba = String.Empty

        GenerujToken(Nothing, mailToken, tokenObsah, pChyba)

        VratTokenObsah = tokenObsah

    End Function
    Shared Function VratLoginMail(pTokenObsahUlozeny As String) As String

        Dim mailToken As String = String.Empty
        Dim tokenObsah As String = String.Empty
        Dim Chyba As String

        If String.IsNullOrEmpty(pTokenObsahUlozeny) Then
            Return String.Empty
        End If

        Chyba = String.Empty
        GenerujToken(pTokenObsahUlozeny, mailToken, tokenObsah, Chyba)

        ' Every failure, from authorization to the address lookup, yields an empty string and the
        ' error text is discarded.
        If Chyba.IsNotEmpty Or mailToken.IsEmpty Then
            Return String.Empty
        End If

        Dim Vysledok As String

        Chyba = String.Empty
        Vysledok = VratTokenMail(mailToken, Chyba)

        Return Vysledok

    End Function
    Shared Function VratLoginMeno(pTokenObsahUlozeny As String) As String

        Dim mailToken As String = String.Empty
        Dim tokenObsah As String = String.Empty
        Dim Chyba As String

        If String.IsNullOrEmpty(pTokenObsahUlozeny) Then
            Return String.Empty
        End If

        Chyba = String.Empty
        GenerujToken(pTokenObsahUlozeny, mailToken, tokenObsah, Chyba)

        ' Same flow as VratLoginMail, but the name comes from the userinfo endpoint instead of
        ' tokeninfo.
        If Chyba.IsNotEmpty Or mailToken.IsEmpty Then
            Return String.Empty
        End If

        Dim Vysledok As String

        Chyba = String.Empty
        Vysledok = VratTokenMeno(mailToken, Chyba)

        Return Vysledok

    End Function
    Private Shared Function PosliGoogleMetoda(pTokenObsahUlozeny As String,
                                              pMenoOd As String,
                                              pAdresyKomu As String(),
                                              pAdresyKomuKopia As String(),
                                              pAdresyKomuSkrytaKopia As String(),
                                              pPredmet As String,
                                              pTelo As String,
                                              pFormatTelo As eMailyFormatTela,
                                              pDolezitost As Integer,
                                              pPrilohy As FileInfo()
                                              ) As Boolean

        Dim mailToken As String = String.Empty
        Dim tokenObsah As String = String.Empty
        Dim mailovaAdresa As String
        Dim loginString As String

        AkaChyba = String.Empty

        If String.IsNullOrEmpty(pTokenObsahUlozeny) Then

            AkaChyba = "Neprihlásený Google účet!"
            Return False

        End If

        ' AkaChyba is passed ByRef, so an authorization error lands there and the empty mailToken
        ' check below returns False.
        GenerujToken(pTokenObsahUlozeny, mailToken, tokenObsah, AkaChyba)

        If String.IsNullOrEmpty(mailToken) Then
            Return False
        End If

        ' The sender address is the account the token belongs to. It is needed both for the
        ' XOAUTH2 login string and for Sender.
        mailovaAdresa = VratTokenMail(mailToken, AkaChyba)
        If String.IsNullOrEmpty(mailovaAdresa) Then
            Return False
        End If

        Dim client As New Rebex.Net.Smtp
        Try
            ' Implicit SSL starts TLS with the connection itself rather than through STARTTLS.
            client.Connect(constGoogleSmtp, SslMode.Implicit)
        Catch ex As Exception
            AkaChyba = ex.Message
            Return False
        End Try
        loginString = VratLoginString(mailovaAdresa, mailToken)

        Try
            client.Login(loginString, SmtpAuthentication.XOAuth2)
        Catch ex As Exception
            AkaChyba = ex.Message
            Return False
        End Try

        Dim sprava As New Rebex.Mail.MailMessage

        Dim Index As Integer

        For Index = 0 To pAdresyKomu.Length - 1
            If Not (String.IsNullOrEmpty(pAdresyKomu(Index))) Then
                sprava.To.Add(pAdresyKomu(Index))
            End If
        Next
        For Index = 0 To pAdresyKomuKopia.Length - 1
            If Not (String.IsNullOrEmpty(pAdresyKomuKopia(Index))) Then
                sprava.CC.Add(pAdresyKomuKopia(Index))
            End If
        Next
        For Index = 0 To pAdresyKomuSkrytaKopia.Length - 1
            If Not (String.IsNullOrEmpty(pAdresyKomuSkrytaKopia(Index))) Then
                sprava.Bcc.Add(pAdresyKomuSkrytaKopia(Index))
            End If
        Next
        ' Sender carries the authenticated account, while From shows pMenoOd as given, which may
        ' be a different name or address.
        sprava.Sender = mailovaAdresa
        sprava.From = New MailAddressCollection(pMenoOd)
        ' Only the CR LF pair is replaced, so "A" CRLF "B" becomes "A B".
        sprava.Subject = pPredmet.Replace(ControlChars.NewLine, " ")

        ' Plain text is set first. As a result, Html format carries the same text as both plain
        ' and HTML bodies, and any other format value leaves a plain-text message.
        sprava.BodyText = pTelo

        Select Case pFormatTelo
            Case eMailyFormatTela.Plain
                sprava.BodyText = pTelo
            Case eMailyFormatTela.Html
                sprava.BodyHtml = pTelo
        End Select
        ' Values other than 0, 1 and 2 leave the message's default priority.
        Select Case pDolezitost
            Case 0
                sprava.Priority = MailPriority.Low
            Case 1
                sprava.Priority = MailPriority.Normal
            Case 2
                sprava.Priority = MailPriority.High
        End Select

        ' Nothing entries and files that no longer exist are skipped without error.
        If Not (pPrilohy Is Nothing) Then
            For Each Priloha As FileInfo In pPrilohy
                If Priloha Is Nothing Then
                Else
                    If Priloha.Exists Then
                        sprava.Attachments.Add(New Rebex.Mail.Attachment(Priloha.FullName))
                    End If
                End If
            Next
        End If

        ' The MIME text is captured before sending, so Eml is filled even when the send fails.
        ' Clearing it otherwise keeps an earlier message from lingering.
        If ZapnutToEmlString Then
            Using memoryStream As New MemoryStream()
                sprava.Save(memoryStream, MailFormat.Mime)
                Eml = Encoding.UTF8.GetString(memoryStream.ToArray())
            End Using
        Else
            Eml = String.Empty
        End If

        Try

            ' With SendSync False the call only starts sending, so True is returned without
            ' knowing whether the server accepted the message.
            If Instancia.SendSync Then
                client.Send(sprava)
            Else
                client.SendAsync(sprava, Nothing)
            End If

        Catch ex As Exception
            AkaChyba = ex.Message
            Return False
        End Try

        Return True

    End Function
    ''' <summary>
    ''' All three outputs are reset first. On success pToken holds the current access token and
    ''' pTokenObsah the stored token JSON. On failure pChyba holds a formatted message and pToken
    ''' stays empty.
    ''' </summary>
    Private Shared Sub GenerujToken(pTokenObsahUlozeny As String, ByRef pToken As String, ByRef pTokenObsah As String, ByRef pChyba As String)

        pToken = String.Empty
        pTokenObsah = String.Empty
        pChyba = String.Empty

        Dim objClientSecret As New ClientSecrets
        Dim objGoogleCredential As UserCredential = Nothing

        objClientSecret.ClientId = constClientId
        objClientSecret.ClientSecret = constClientSecret

        Dim iRefresh As Boolean
        Dim objTokenStore As FileDataStore
        Dim objTokenSubor As New FileInfo(CestaToken)

        ' Deleting the old file keeps a token from an earlier call from being picked up. With no
        ' saved content no file exists, and the broker asks the user to sign in.
        If objTokenSubor.Exists Then
            objTokenSubor.Delete()
        End If

        If Not (String.IsNullOrEmpty(pTokenObsahUlozeny)) Then
            My.Computer.FileSystem.WriteAllText(objTokenSubor.FullName, pTokenObsahUlozeny, False)
        End If

        ' True makes the store treat the folder as a full path rather than one under the
        ' application data folder.
        objTokenStore = New FileDataStore(objTokenSubor.DirectoryName, True)

        Try
            ' Result blocks until authorization finishes. The user key constLocalID must match the
            ' file name written above for the store to find the token.
            objGoogleCredential = GoogleWebAuthorizationBroker.AuthorizeAsync(objClientSecret,
                                                                                          GmailScope,
                                                                                          constLocalID,
                                                                                          Threading.CancellationToken.None,
                                                                                          objTokenStore).Result
        Catch ex As Exception
            pChyba = ex.Message
        End Try

        If Not (String.IsNullOrEmpty(pChyba)) Then
            pChyba = String.Format("Autorizácia zlyhala ({0})!", pChyba)
            Exit Sub
        End If
        If (objGoogleCredential?.Token) Is Nothing Then
            pChyba = "Autorizácia zlyhala (Credential.Token Is Nothing)!"
            Exit Sub
        End If

        ' A stale access token is refreshed. Both an exception and a False result end the method
        ' with an error.
        If objGoogleCredential.Token.IsStale Then
            'Token has expired/or is expired.

            Try
                iRefresh = objGoogleCredential.RefreshTokenAsync(Threading.CancellationToken.None).Result
            Catch ex As Google.GoogleApiException

                pChyba = ex.Message
            End Try

            If Not (String.IsNullOrEmpty(pChyba)) Then
                pChyba = String.Format("Obnovenie tokenu zlyhalo ({0})!", pChyba)
                Exit Sub
            End If
            If Not (iRefresh) Then
                pChyba = "Obnovenie tokenu zlyhalo (Return False)!"
                Exit Sub
            End If

        End If

        pToken = objGoogleCredential.Token.AccessToken
        ' Refresh updates the cached Exists flag. The file read afterwards holds what the store
        ' has now, including a refreshed token, which callers should save in place of the old
        ' content.
        objTokenSubor.Refresh()

        If objTokenSubor.Exists Then
            pTokenObsah = My.Computer.FileSystem.ReadAllText(objTokenSubor.FullName)
        End If

    End Sub
    Private Shared Function VratTokenMail(pToken As String, ByRef pChyba As String) As String

        Dim Vysledok As String = String.Empty

        pChyba = String.Empty

        Try

            Dim objUserInfoInitializer As New Google.Apis.Services.BaseClientService.Initializer
            ' The address comes from the tokeninfo endpoint, whose Email field is available
            ' because the email scope was requested.
            objUserInfoInitializer.HttpClientInitializer = Google.Apis.Auth.OAuth2.GoogleCredential.FromAccessToken(pToken)
            objUserInfoInitializer.ApplicationName = constApplicationName
            Dim objUserInfoService = New Google.Apis.Oauth2.v2.Oauth2Service(objUserInfoInitializer)

            Dim request = objUserInfoService.Tokeninfo()
            request.AccessToken = pToken
            Dim objInfo As Google.Apis.Oauth2.v2.Data.Tokeninfo = request.Execute()
            Vysledok = objInfo.Email

        Catch ex As Google.GoogleApiException
            pChyba = ex.Message
        End Try

        If Not (String.IsNullOrEmpty(pChyba)) Then
            pChyba = String.Format("Získanie emailovej adresy z tokenu zlyhalo ({0})!", pChyba)
            Return String.Empty
        End If

        Return Vysledok

    End Function
    Private Shared Function VratTokenMeno(pToken As String, ByRef pChyba As String) As String

        Dim Vysledok As String = String.Empty

        ' The access token travels in the query string of the userinfo request.
        Dim url As String = String.Format("{0}{1}", constUserInfoUrl, pToken)

        Try
            Using httpClient As New HttpClient()
                Dim response As HttpResponseMessage = httpClient.GetAsync(url).Result

                If response.IsSuccessStatusCode Then
                    Dim jsonResponse As String = response.Content.ReadAsStringAsync().Result


                    ' Parse JSON response
                    Dim userInfo = Newtonsoft.Json.Linq.JObject.Parse(jsonResponse)

                    ' If the JSON has no name field, the indexer gives Nothing and ToString
                    ' throws, which the Catch below reports as a failure.
                    Vysledok = userInfo("name").ToString()


                Else
                    pChyba = "Nepodarilo sa získať informácie o používateľovi!"
                    Return String.Empty
                End If

            End Using

        Catch ex As Exception
            pChyba = String.Format("Získanie informácií o používateľovi z tokenu zlyhalo ({0})!", ex.Message)
            Return String.Empty
        End Try

        Return Vysledok

    End Function
    Private Shared Function VratLoginString(pMail As String, pToken As String) As String

        ' Builds the XOAUTH2 client response: "user=" and the address, Chr(1), "auth=Bearer " and
        ' the token, then two Chr(1) characters, all Base64-encoded from ASCII.
        Return Convert.ToBase64String(Encoding.ASCII.GetBytes(String.Format("user={0}{1}auth=Bearer {2}{3}{4}", pMail, Chr(1), pToken, Chr(1), Chr(1))))

    End Function

End Class
