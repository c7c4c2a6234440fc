' Member of the mail sender that 014's mailing list (uPanelGridMailingZoznam) uses to send one merged mail
' of a mailing to one address.
Partial Public NotInheritable Class MailyEcoSun

    ''' <summary>
    ''' Sends one mail of a mailing (pMailing True) and says whether it went and, if not, why; it is sent
    ''' like any other mail (PosliVratVysledok).
    ''' </summary>
    Public Shared Function PosliMailingVratVysledok(pMailing As Boolean, pKomu As Object, pKopia As Object, pSkrytaKopia As Object, pPredmet As String, pTelo As String,
                                                    Optional pFormat As eMailyFormatTela = eMailyFormatTela.Html,
                                                    Optional pSposob As eMailySposobOdoslania = Nothing,
                                                    Optional pPrilohy As System.IO.FileInfo() = Nothing) As (Uspech As Boolean, Sprava As String)
        Return PosliVratVysledok(pKomu, pKopia, pSkrytaKopia, pPredmet, pTelo, pFormat, pSposob, pPrilohy)
    End Function

End Class
