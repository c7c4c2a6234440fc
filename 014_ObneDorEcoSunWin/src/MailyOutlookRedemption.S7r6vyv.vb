' Written from its callers (frmVyvojar.2: the developer window's Outlook and Redemption test buttons): the mail senders
' through Outlook and through the Redemption library. There is no Outlook here (no COM): a mail to send goes out the
' program's own way (MailyEcoSun, the SMTP settings), one to show (eMailyCoRobit.IbaZobrazit/Display) is written as an
' unsent .eml draft (MailyNovyOutlook.VytvorEml) and opened in the computer's mail program, as Outlook shows it.

''' <summary>Sends or shows a mail as Outlook does.</summary>
Public NotInheritable Class MailyOutlook

    Private Sub New()
    End Sub

    ''' <summary>Sends the mail (pCoRobit 0/Odoslat) or opens it for the user; True when it went or was opened.</summary>
    Public Shared Function Posli(pKomu As String, pKopia As String, pSkrytaKopia As String, pPredmet As String, pTelo As String,
                                 pFormat As eMailyFormatTela, pCoRobit As eMailyCoRobit, pPrilohy As IO.FileInfo()) As Boolean
        Return MailyOutlookKlient.Posli(pKomu, pKopia, pSkrytaKopia, pPredmet, pTelo, pFormat, pCoRobit, pPrilohy, eMailySposobOdoslania.Outlook)
    End Function
End Class

''' <summary>Sends or shows a mail as the Redemption library does (through Outlook's profile).</summary>
Public NotInheritable Class MailyRedemption

    Private Sub New()
    End Sub

    ''' <summary>Sends the mail (pCoRobit 0/Odoslat) or opens it for the user; True when it went or was opened.</summary>
    Public Shared Function Posli(pKomu As String, pKopia As String, pSkrytaKopia As String, pPredmet As String, pTelo As String,
                                 pFormat As eMailyFormatTela, pCoRobit As eMailyCoRobit, pPrilohy As IO.FileInfo()) As Boolean
        Return MailyOutlookKlient.Posli(pKomu, pKopia, pSkrytaKopia, pPredmet, pTelo, pFormat, pCoRobit, pPrilohy, eMailySposobOdoslania.Redemption)
    End Function
End Class

Friend Module MailyOutlookKlient

    Friend Function Posli(pKomu As String, pKopia As String, pSkrytaKopia As String, pPredmet As String, pTelo As String,
                          pFormat As eMailyFormatTela, pCoRobit As eMailyCoRobit, pPrilohy As IO.FileInfo(), pSposob As eMailySposobOdoslania) As Boolean
        If pCoRobit = eMailyCoRobit.Odoslat Then
            Return MailyEcoSun.Posli(pKomu, pKopia, pSkrytaKopia, pPredmet, pTelo, pFormat, pSposob, pPrilohy)
        End If
        Dim param As New MailParam With {
            .AdresaKomu = Adresy(pKomu), .AdresaKopia = Adresy(pKopia), .AdresaSkrytaKopia = Adresy(pSkrytaKopia),
            .Predmet = pPredmet, .Telo = pTelo, .FormatTelo = pFormat, .Prilohy = pPrilohy}
        Dim subor = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".eml")
        IO.File.WriteAllText(subor, MailyNovyOutlook.VytvorEml(param, String.Empty), New Text.UTF8Encoding(False))
        Process.Start(New ProcessStartInfo(subor) With {.UseShellExecute = True})
        Return True
    End Function

    Private Function Adresy(pAdresy As String) As String()
        If String.IsNullOrEmpty(pAdresy) Then Return New String() {}
        Return pAdresy.Split({";"c, ","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(a) a.Trim()).Where(Function(a) a.Length > 0).ToArray()
    End Function
End Module
