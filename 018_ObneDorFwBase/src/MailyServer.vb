' Written from its callers (014 mail settings pages and RunService, frmVyvojar's test mail, 019 task and test
' pages): the SMTP mailer. Start keeps the server settings until Koniec; Posli sends one mail through
' System.Net.Mail (at once, or in the background when Start was not asked for synchronous sending);
' AkaChyba holds the text of the last failure.
Imports System.IO
Imports System.Net
Imports System.Net.Mail

Public Class MailyServer

    Private Shared _server As String
    Private Shared _port As Integer
    Private Shared _uzivatel As String
    Private Shared _heslo As String
    Private Shared _ssl As Boolean
    Private Shared _synchronne As Boolean = True
    Private Shared _spusteny As Boolean

    ''' <summary>The text of the last failure (empty after a mail was sent).</summary>
    Public Shared Property AkaChyba As String = String.Empty

    Public Shared Function Start(pServer As String, pPort As Integer, pUzivatel As String, pHeslo As String, pZapnutSSL As Boolean,
                                 Optional pSynchronne As Boolean = True) As Boolean
        _server = pServer
        _port = If(pPort > 0, pPort, 25)
        _uzivatel = pUzivatel
        _heslo = pHeslo
        _ssl = pZapnutSSL
        _synchronne = pSynchronne
        _spusteny = Not String.IsNullOrEmpty(pServer)
        If Not _spusteny Then AkaChyba = "Nie je zadaný SMTP server!"
        Return _spusteny
    End Function

    Public Shared Function Koniec() As Boolean
        _spusteny = False
        Return True
    End Function

    ''' <summary>
    ''' The addresses may be one string (several separated by ; or ,) or an array of strings.
    ''' Returns False, with the reason in AkaChyba, when the mailer is not started or the send fails.
    ''' </summary>
    Public Shared Function Posli(pAdresaOd As String, pMenoOd As String, pKomu As Object, pKopia As Object, pSkrytaKopia As Object,
                                 pPredmet As String, pTelo As String, pFormatTelo As eMailyFormatTela,
                                 ParamArray pPrilohy As FileInfo()) As Boolean
        AkaChyba = String.Empty
        If Not _spusteny Then
            AkaChyba = "SMTP server nie je spustený!"
            Return False
        End If
        Try
            Dim sprava As New MailMessage()
            sprava.From = New MailAddress(pAdresaOd, pMenoOd)
            For Each a In Adresy(pKomu) : sprava.To.Add(a) : Next
            For Each a In Adresy(pKopia) : sprava.CC.Add(a) : Next
            For Each a In Adresy(pSkrytaKopia) : sprava.Bcc.Add(a) : Next
            sprava.Subject = If(pPredmet, String.Empty).Replace(ControlChars.NewLine, " ")
            sprava.Body = pTelo
            sprava.IsBodyHtml = (pFormatTelo = eMailyFormatTela.Html)
            If pPrilohy IsNot Nothing Then
                For Each priloha In pPrilohy
                    If priloha IsNot Nothing AndAlso priloha.Exists Then sprava.Attachments.Add(New Attachment(priloha.FullName))
                Next
            End If
            Dim klient As New SmtpClient(_server, _port)
            klient.EnableSsl = _ssl
            If Not String.IsNullOrEmpty(_uzivatel) Then klient.Credentials = New NetworkCredential(_uzivatel, _heslo)
            If _synchronne Then
                Using sprava
                    klient.Send(sprava)
                End Using
            Else
                Threading.Tasks.Task.Run(Sub()
                                             Try
                                                 klient.Send(sprava)
                                             Catch ex As Exception
                                                 AkaChyba = ex.Message
                                             Finally
                                                 sprava.Dispose()
                                             End Try
                                         End Sub)
            End If
            Return True
        Catch ex As Exception
            AkaChyba = ex.Message
            Return False
        End Try
    End Function

    Private Shared Function Adresy(pAdresy As Object) As List(Of String)
        Dim vysledok As New List(Of String)
        If pAdresy Is Nothing Then Return vysledok
        Dim zoznam As IEnumerable(Of String)
        If TypeOf pAdresy Is String Then
            zoznam = DirectCast(pAdresy, String).Split({";"c, ","c})
        ElseIf TypeOf pAdresy Is IEnumerable(Of String) Then
            zoznam = DirectCast(pAdresy, IEnumerable(Of String))
        Else
            zoznam = {pAdresy.ToString()}
        End If
        For Each a In zoznam
            If Not String.IsNullOrWhiteSpace(a) Then vysledok.Add(a.Trim())
        Next
        Return vysledok
    End Function

End Class
