' Written from its callers (014 mail settings pages restart it with the edited SMTP settings and show its
' error): the mailer of the "Rebex" sending way. Start checks a server is set (the mails themselves go
' through MailyEcoSun); AkaChyba holds the text of the last failure.
Public Class MailyRebex

    Private Shared _spusteny As Boolean

    ''' <summary>The text of the last failure.</summary>
    Public Shared Property AkaChyba As String = String.Empty

    Public Shared Function Start(pServer As String, pPort As Integer, pUzivatel As String, pHeslo As String, pZapnutSSL As Boolean,
                                 Optional pSynchronne As Boolean = True) As Boolean
        _spusteny = Not String.IsNullOrEmpty(pServer)
        If Not _spusteny Then AkaChyba = "Nie je zadaný SMTP server!"
        Return _spusteny
    End Function

    Public Shared Function Koniec() As Boolean
        _spusteny = False
        Return True
    End Function

End Class
