' Members of the mail sender that the windows part (014: background notifications, dunning letters, test
' mails, attachments sent by mail) uses: the priority of the next mails, the last test address, the way of
' sending that the settings give, and the check a background job makes before it sends.
Imports ObneDor.Fw.Base

Partial Public NotInheritable Class MailyEcoSun

    ''' <summary>Priority of the mails sent from now on (System.Net.Mail.MailPriority: 0 normal, 1 low, 2 high); it stays until set again.</summary>
    Public Shared mailImportance As System.Net.Mail.MailPriority = System.Net.Mail.MailPriority.Normal

    ''' <summary>The user's mail settings that Start read.</summary>
    Private Shared _nastavenia As tNastaveniaEcoSunUzivatel

    ''' <summary>
    ''' The way of sending the settings read by Start give (the common "Sys" way when the settings are shared);
    ''' pPredvolene when Start has not run or the settings name no way.
    ''' </summary>
    Public Shared Function VratSposobOdoslania(Optional pPredvolene As eMailySposobOdoslania = eMailySposobOdoslania.PodlaNastavenia) As eMailySposobOdoslania
        If _nastavenia Is Nothing Then Return pPredvolene
        Dim sposob As eMailySposobOdoslania = MailySposobOdoslaniaHelper.VratSposob(eMailySposobOdoslania.PodlaNastavenia, _nastavenia.SpolocneMailNastavenie,
                                                                                  _nastavenia.MailySposob, _nastavenia.MailySposobSys, _nastavenia.MailySposobSys)
        If sposob = eMailySposobOdoslania.PodlaNastavenia Then Return pPredvolene
        Return sposob
    End Function

    ''' <summary>
    ''' Checked by a job that sends mails in the background, where no window may open: every way of sending
    ''' goes through the SMTP server of the settings here, so the mails can go out when Start found a server.
    ''' </summary>
    Public Shared Function OverOdosielanieNaPozadi(Optional pSposob As eMailySposobOdoslania = eMailySposobOdoslania.PodlaNastavenia) As Boolean
        Return Not String.IsNullOrEmpty(_server)
    End Function

End Class
