' Written from its callers (041: notifications, dunning letters, order and document mails, workflow
' steps, MailyEcoSun.Start before sending): the program's mail sender. Start reads the current user's
' mail settings (the common "Sys" ones when SpolocneMailNastavenie is set); NastavOdosielatela sets the
' sender of the next mails; Posli / PosliVratVysledok / PosliSynchronneVratVysledok send at once and
' PosliNaPozadi in the background. Outlook, Google and Microsoft 365 ways need Windows or their accounts,
' so every way sends through the SMTP server of the settings. With MailyUlozit a copy of each mail is kept
' as an .eml file in MailyAdresar (SuborEml names the last one). With the global WebMailyUlozitDoHistorie each mail
' sent is recorded as tMail and kept as <Oid>.eml in WebMailyHistoriaAdresar, the history GridMaily lists (s22d).
Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports ObneDor.Fw.Base

Public NotInheritable Class MailyEcoSun

    Private Shared _server As String
    Private Shared _port As Integer
    Private Shared _uzivatel As String
    Private Shared _heslo As String
    Private Shared _ssl As Boolean
    Private Shared _odosielatelMeno As String
    Private Shared _odosielatelAdresa As String
    Private Shared _skrytaAdresa As String
    Private Shared _ulozitDo As String
    Private Shared _historiaDo As String
    Private Shared _aplikaciaData As AplikaciaDataEcosun

    ''' <summary>The .eml copy of the last mail sent (empty when copies are not kept).</summary>
    Public Shared Property SuborEml As String = String.Empty

    ''' <summary>The address the last test mail went to (offered again by the next test).</summary>
    Public Shared Property PoslednaPouzitaTestMailAdresa As String = String.Empty

    ''' <summary>
    ''' Reads the mail settings of the data's current user. Returns False when no SMTP server is set.
    ''' </summary>
    Public Shared Function Start(pAplikaciaData As AplikaciaDataEcosun) As Boolean
        If pAplikaciaData Is Nothing OrElse pAplikaciaData.Nastavenia Is Nothing Then Return False
        Dim u As tNastaveniaEcoSunUzivatel = pAplikaciaData.Nastavenia.Uzivatel
        If u Is Nothing Then Return False
        If u.SpolocneMailNastavenie Then
            _server = u.MailySmtpServerSys
            _port = u.MailySmtpPortSys
            _uzivatel = u.MailySmtpUzivatelSys
            _heslo = u.MailySmtpHesloSys
            _ssl = u.MailySmtpZapnutSSLSys
            _odosielatelMeno = u.MailySmtpOdosielatelMenoSys
            _odosielatelAdresa = u.MailySmtpOdosielatelAdresaSys
            _skrytaAdresa = If(u.MailyPouziSkrytuAdresuSys, u.MailySkrytaAdresaSys, String.Empty)
        Else
            _server = u.MailySmtpServer
            _port = u.MailySmtpPort
            _uzivatel = u.MailySmtpUzivatel
            _heslo = u.MailySmtpHeslo
            _ssl = u.MailySmtpZapnutSSL
            _odosielatelMeno = u.MailySmtpOdosielatelMeno
            _odosielatelAdresa = u.MailySmtpOdosielatelAdresa
            _skrytaAdresa = If(u.MailyPouziSkrytuAdresu, u.MailySkrytaAdresa, String.Empty)
        End If
        _ulozitDo = If(u.MailyUlozit, u.MailyAdresar, String.Empty)
        Dim g As tNastaveniaEcoSunGlobal = pAplikaciaData.Nastavenia.Global
        _historiaDo = If(g IsNot Nothing AndAlso g.WebMailyUlozitDoHistorie, g.WebMailyHistoriaAdresar, String.Empty)
        _aplikaciaData = pAplikaciaData
        _nastavenia = u
        Return Not String.IsNullOrEmpty(_server)
    End Function

    ''' <summary>The sender (name and address) of the mails sent from now on; an empty address keeps the settings' one.</summary>
    Public Shared Sub NastavOdosielatela(pMeno As String, pAdresa As String)
        If String.IsNullOrEmpty(pAdresa) Then Exit Sub
        _odosielatelMeno = pMeno
        _odosielatelAdresa = pAdresa
    End Sub

    ''' <summary>Sends the mail; True when the SMTP server took it.</summary>
    Public Shared Function Posli(pKomu As Object, pKopia As Object, pSkrytaKopia As Object, pPredmet As String, pTelo As String,
                                 Optional pFormat As eMailyFormatTela = eMailyFormatTela.Html,
                                 Optional pSposob As eMailySposobOdoslania = Nothing,
                                 Optional pPrilohy As System.IO.FileInfo() = Nothing) As Boolean
        Return PosliVratVysledok(pKomu, pKopia, pSkrytaKopia, pPredmet, pTelo, pFormat, pSposob, pPrilohy).Uspech
    End Function

    ''' <summary>Sends the mail; the result says whether it went and, if not, why.</summary>
    Public Shared Function PosliVratVysledok(pKomu As Object, pKopia As Object, pSkrytaKopia As Object, pPredmet As String, pTelo As String,
                                             Optional pFormat As eMailyFormatTela = eMailyFormatTela.Html,
                                             Optional pSposob As eMailySposobOdoslania = Nothing,
                                             Optional pPrilohy As System.IO.FileInfo() = Nothing) As (Uspech As Boolean, Sprava As String)
        Try
            Using sprava = VytvorSpravu(pKomu, pKopia, pSkrytaKopia, pPredmet, pTelo, pFormat, pPrilohy)
                If sprava.To.Count = 0 AndAlso sprava.CC.Count = 0 AndAlso sprava.Bcc.Count = 0 Then Return (False, "Nie je zadaná adresa príjemcu")
                If String.IsNullOrEmpty(_server) Then Return (False, "Nie je nastavený SMTP server")
                Using klient = VytvorKlienta()
                    klient.Send(sprava)
                End Using
                UlozKopiu(sprava)
                UlozDoHistorie(sprava)
            End Using
            Return (True, String.Empty)
        Catch ex As Exception
            Return (False, ex.Message)
        End Try
    End Function

    ''' <summary>Sends the mail and waits for the server's answer.</summary>
    Public Shared Function PosliSynchronneVratVysledok(pKomu As Object, pKopia As Object, pSkrytaKopia As Object, pPredmet As String, pTelo As String,
                                                       Optional pFormat As eMailyFormatTela = eMailyFormatTela.Html,
                                                       Optional pSposob As eMailySposobOdoslania = Nothing,
                                                       Optional pPrilohy As System.IO.FileInfo() = Nothing) As (Uspech As Boolean, Sprava As String)
        Return PosliVratVysledok(pKomu, pKopia, pSkrytaKopia, pPredmet, pTelo, pFormat, pSposob, pPrilohy)
    End Function

    ''' <summary>
    ''' Sends the mail on a background thread, so the caller does not wait; the result only says whether
    ''' the mail could be handed over (a recipient and a server are set).
    ''' </summary>
    Public Shared Function PosliNaPozadi(pKomu As Object, pKopia As Object, pSkrytaKopia As Object, pPredmet As String, pTelo As String,
                                         Optional pFormat As eMailyFormatTela = eMailyFormatTela.Html,
                                         Optional pSposob As eMailySposobOdoslania = Nothing,
                                         Optional pPrilohy As System.IO.FileInfo() = Nothing) As (Uspech As Boolean, Sprava As String)
        If Adresy(pKomu).Count = 0 AndAlso Adresy(pKopia).Count = 0 AndAlso Adresy(pSkrytaKopia).Count = 0 Then Return (False, "Nie je zadaná adresa príjemcu")
        If String.IsNullOrEmpty(_server) Then Return (False, "Nie je nastavený SMTP server")
        Task.Run(Sub() PosliVratVysledok(pKomu, pKopia, pSkrytaKopia, pPredmet, pTelo, pFormat, pSposob, pPrilohy))
        Return (True, String.Empty)
    End Function

    ''' <summary>Addresses from a text ("a@x; b@y"), an array or a list of texts.</summary>
    Private Shared Function Adresy(pAdresy As Object) As List(Of String)
        Dim vysledok As New List(Of String)
        If pAdresy Is Nothing Then Return vysledok
        Dim texty As IEnumerable(Of String)
        If TypeOf pAdresy Is String Then
            texty = {CStr(pAdresy)}
        ElseIf TypeOf pAdresy Is IEnumerable(Of String) Then
            texty = CType(pAdresy, IEnumerable(Of String))
        Else
            texty = {CStr(pAdresy)}
        End If
        For Each polozka In texty
            If String.IsNullOrEmpty(polozka) Then Continue For
            For Each adresa In polozka.Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
                If adresa.Trim().Length > 0 Then vysledok.Add(adresa.Trim())
            Next
        Next
        Return vysledok
    End Function

    Private Shared Function VytvorSpravu(pKomu As Object, pKopia As Object, pSkrytaKopia As Object, pPredmet As String, pTelo As String,
                                         pFormat As eMailyFormatTela, pPrilohy As System.IO.FileInfo()) As MailMessage
        Dim sprava As New MailMessage()
        If Not String.IsNullOrEmpty(_odosielatelAdresa) Then sprava.From = New MailAddress(_odosielatelAdresa, If(_odosielatelMeno, String.Empty))
        For Each a In Adresy(pKomu) : sprava.To.Add(a) : Next
        For Each a In Adresy(pKopia) : sprava.CC.Add(a) : Next
        For Each a In Adresy(pSkrytaKopia) : sprava.Bcc.Add(a) : Next
        For Each a In Adresy(_skrytaAdresa) : sprava.Bcc.Add(a) : Next
        sprava.Subject = If(pPredmet, String.Empty)
        sprava.Priority = mailImportance
        Select Case pFormat
            Case eMailyFormatTela.Html
                sprava.Body = If(pTelo, String.Empty)
                sprava.IsBodyHtml = True
            Case eMailyFormatTela.Rtf
                sprava.Body = Retazce.Rtf2Html(If(pTelo, String.Empty))
                sprava.IsBodyHtml = True
            Case Else
                sprava.Body = If(pTelo, String.Empty)
                sprava.IsBodyHtml = False
        End Select
        If pPrilohy IsNot Nothing Then
            For Each priloha In pPrilohy
                If priloha IsNot Nothing AndAlso priloha.Exists Then sprava.Attachments.Add(New Attachment(priloha.FullName))
            Next
        End If
        Return sprava
    End Function

    Private Shared Function VytvorKlienta() As SmtpClient
        Dim klient As New SmtpClient(_server)
        If _port > 0 Then klient.Port = _port
        klient.EnableSsl = _ssl
        If Not String.IsNullOrEmpty(_uzivatel) Then klient.Credentials = New NetworkCredential(_uzivatel, _heslo)
        Return klient
    End Function

    ''' <summary>With a folder for copies set, writes the mail there as .eml and remembers its name in SuborEml.</summary>
    Private Shared Sub UlozKopiu(pSprava As MailMessage)
        If String.IsNullOrEmpty(_ulozitDo) Then Exit Sub
        SuborEml = UlozEml(pSprava, _ulozitDo)
    End Sub

    ''' <summary>Writes the mail as an .eml file into the folder; gives the file's path.</summary>
    Private Shared Function UlozEml(pSprava As MailMessage, pAdresar As String) As String
        Directory.CreateDirectory(pAdresar)
        Dim pred As New HashSet(Of String)(Directory.GetFiles(pAdresar, "*.eml"))
        Using klient As New SmtpClient() With {.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory, .PickupDirectoryLocation = pAdresar}
            klient.Send(pSprava)
        End Using
        Return Directory.GetFiles(pAdresar, "*.eml").FirstOrDefault(Function(s) Not pred.Contains(s))
    End Function

    ''' <summary>
    ''' With the history folder set, records the mail sent as tMail (sent by SMTP, when, its subject and recipients, the
    ''' organisation whose contact its first address is, found as 014 uPanelGridUloha finds a mail's sender) and writes
    ''' it as &lt;Oid&gt;.eml into the folder, the file GridMaily opens.
    ''' </summary>
    Private Shared Sub UlozDoHistorie(pSprava As MailMessage)
        If String.IsNullOrEmpty(_historiaDo) OrElse _aplikaciaData Is Nothing Then Exit Sub
        Using uow As New UnitOfWorkEcoSun(_aplikaciaData)
            Dim mail As New tMail(uow) With {.SposobOdoslania = eSposobOdoslania.SMTP, .Datum = DateTime.Now, .Predmet = pSprava.Subject,
                                             .Komu = String.Join("; ", pSprava.To.Concat(pSprava.CC).Select(Function(a) a.Address))}
            Dim adresa As String = pSprava.To.Concat(pSprava.CC).FirstOrDefault()?.Address
            If adresa IsNot Nothing Then
                Dim cislo = uow.FindObject(Of tKomunikacneCislo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Upper(Trim([Cislo])) = ?", adresa.Trim().ToUpper()))
                mail.Organizacia = If(cislo?.Organizacia, If(cislo?.Osoba?.Organizacia, cislo?.Prevadzka?.Organizacia))
            End If
            uow.CommitChanges()
            File.Move(UlozEml(pSprava, _historiaDo), Path.Combine(_historiaDo, mail.Oid.ToString() & ".eml"))
        End Using
    End Sub

End Class
