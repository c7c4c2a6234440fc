' Sends documents by e-mail with a PDF attachment, one document at a time. SpracujDoklady loops
' over the collection and passes each document to PosliEmail. PosliEmail resolves recipients
' through DajMailAdresy, merges the document type's mail template into a subject and body,
' generates the PDF, and sends it either in the background or directly. After each send attempt,
' ZapisUdalostDokladu writes an event record and flags the document as sent through the document's
' own unit of work.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Module DpdWorkflow


    ''' <summary>
    ''' Picks one recipient address in priority order: first a mail-invoice number tied to the
    ''' billing address's site, then the flagged number whose site name sorts first, then the
    ''' organization's own mail. It returns Nothing, a tuple with both fields Nothing, when no
    ''' address results, and callers test the recipient array for Nothing.
    ''' </summary>
    Private Function DajMailAdresy(ade As AplikaciaDataEcosun, doklad As tDoklad) As (mailAdresyPrijemcu As String(), mailAdresaOdosielatela As String)

        Dim komunikacneCisla As IEnumerable(Of tKomunikacneCislo) = doklad?.Organizacia.KomunikacnyZoznam.OfType(Of tKomunikacneCislo)
        If komunikacneCisla Is Nothing Then Return Nothing


        ' Easy
        Dim mailPrijemca As String = String.Empty
        Dim mailOrganizacie As String = doklad?.Organizacia?.Mail?.Cislo

        ' Ak je prevadzka nastavená, mailová adresa nastavená pre ňu má prednosť.
        Dim fakturacnaPrevadzka As tPrevadzka = doklad?.FakturacnaAdresa?.Prevadzka
        If Not fakturacnaPrevadzka Is Nothing Then
            Dim prevadzkaOid As Guid = fakturacnaPrevadzka.Oid
            ' A number qualifies only if it belongs to the same site (compared by Oid), is marked
            ' for invoice mail and has a non-empty value; the first such number wins.
            Dim cislo As tKomunikacneCislo = komunikacneCisla.Where(Function(komunikacneCislo) komunikacneCislo.Prevadzka IsNot Nothing AndAlso komunikacneCislo.Prevadzka.Oid = prevadzkaOid And komunikacneCislo.MailFaktury And Not String.IsNullOrEmpty(komunikacneCislo.Cislo)).FirstOrDefault
            If Not cislo Is Nothing Then mailPrijemca = cislo.Cislo
        End If

        ' GoodLuck
        If String.IsNullOrEmpty(mailPrijemca) Then
            ' Example: there is no site match, and two flagged numbers have site names B and A;
            ' ordering by name selects A's number. With no flagged number at all, the organization
            ' mail is used, and that may itself be empty.
            Dim cisla As List(Of tKomunikacneCislo) = komunikacneCisla.Where(Function(komunikacneCislo) komunikacneCislo.MailFaktury And Not String.IsNullOrEmpty(komunikacneCislo.Cislo)).OrderBy(Function(komunikacneCislo) komunikacneCislo.PrevadzkaNazov).ToList
            mailPrijemca = If(cisla.Count > 0, cisla.First.Cislo, mailOrganizacie)
        End If

        ' Adresy
        Dim adresy As New List(Of String)
        If Not String.IsNullOrEmpty(mailPrijemca) Then adresy.Add(mailPrijemca)

        ' Beta, testovaci mail
        Dim betaMail As String = String.Empty
        ' In the Miverio setup, a configured test address either becomes the second tuple element,
        ' which PosliEmail passes as the sender argument, or is appended as an extra recipient,
        ' depending on PouzitTestovaciMail.
        If ade.SpolocneAppDataEcoSun.Miverio Then
            With ade.Nastavenia.GlobalOasis
                Dim testMail As String = .TestovaciMail

                If Not String.IsNullOrEmpty(testMail) Then
                    If .PouzitTestovaciMail Then
                        betaMail = testMail
                    Else
                        adresy.Add(testMail)
                    End If
                End If
            End With
        End If

        ' Výstupy
        Return If(adresy.Count > 0, (adresy.ToArray, betaMail), Nothing)

    End Function

    ''' <summary>
    ''' Records an Odoslanie_Email event with the joined addresses and marks the document as sent. A
    ''' single CommitChanges on the document's unit of work saves the event and the flags together.
    ''' It runs after every send attempt, whether or not the send reported success.
    ''' </summary>
    Private Sub ZapisUdalostDokladu(ade As AplikaciaDataEcosun, doklad As tDoklad, emailAdresa As String)

        Dim uow As UnitOfWorkEcoSun = doklad.Uow
        Dim udalost As New tUdalostZaznam(uow) With {
            .Datum = Now,
            .Uzivatel = ade.AktualnyUzivatelFromUnit(uow),
            .Typ = eUdalostZaznamuTyp.Poslany,
            .Udalost = eUdalostZaznamu.Odoslanie_Email,
            .DokladOid = doklad.Oid,
            .Tabulka = doklad.GetType.ToString,
            .RokZdroja = ade.ROT.AppRok.Rok,
            .Emaily = emailAdresa
        }

        ' DPF - označenie, že bola faktúra odoslaná
        doklad.PoslanyEmailPoDoruceni = True
        If TypeOf doklad Is tDokladODPFV Then
            CType(doklad, tDokladODPFV).PFOdoslana = True
        End If
        uow.CommitChanges()

    End Sub

    Private Function ToLogMessage(doklad As tDoklad, message As String) As String
        Return $"Doklad '{doklad.LogString}' - {message}"
    End Function

    ''' <summary>
    ''' Each branch ends in a log entry. Any exception goes to the error log and the logger instead
    ''' of propagating, so the caller's loop continues with the next document.
    ''' </summary>
    Private Sub PosliEmail(ade As AplikaciaDataEcosun, myLogger As EcoSun.Data.ILogger, ecoSunPdfService As IEcoSunPdfService, doklad As tDoklad, naPozadi As Boolean)

        Try
            Dim SablonaMail As String = doklad.Typ.MailSablona2
            Dim adresy As (mailAdresyPrijemcu As String(), mailAdresaOdosielatela As String)
            Dim xPCollectionSun As XPCollectionSun
            Dim telo As String
            Dim predmet As String
            Dim adresa As String

            adresy = DajMailAdresy(ade, doklad)
            If SablonaMail.IsNotEmpty And Not adresy.mailAdresyPrijemcu Is Nothing Then
                ' Na vytvorenie telo emailu zapotrebujeme ešte XPCollectionSun
                xPCollectionSun = New XPCollectionSun(doklad.Uow, doklad.GetType, False)
                xPCollectionSun.Add(doklad)

                ' Telo emailu a predmet
                telo = String.Empty
                predmet = String.Empty
                ' The same template name is passed for both body and subject. telo starts empty,
                ' so a merge that fills no body is caught by the check below.
                MailyMerge.DajTeloAPredmetSablony(
                    ade,
                    xPCollectionSun,
                    telo,
                    predmet,
                    SablonaMail,
                    SablonaMail,
                    True,
                    "Oasis",
                    True
                )

                If Not String.IsNullOrEmpty(telo) Then
                    Dim pdf As IO.FileInfo = ecoSunPdfService.GenerujPdfSubor(doklad)

                    If Not pdf Is Nothing Then
                        ' Odosielame
                        adresa = String.Join("; ", adresy.mailAdresyPrijemcu)
                        myLogger.ReportInfo(ToLogMessage(doklad, $"Začiatok odosielania na: {adresa}."))
                        ' The inner If chooses background or direct sending and yields the success
                        ' result; the outer If turns that result into the logged message. The RTF
                        ' body is converted to HTML before sending.
                        Dim vysledok As String = If(If(naPozadi,
                            MailyEcoSun.PosliNaPozadi(adresy.mailAdresyPrijemcu, New String() {adresy.mailAdresaOdosielatela}, New String() {String.Empty}, predmet, Retazce.Rtf2Html(telo), eMailyFormatTela.RTF, eMailySposobOdoslania.Normal, New IO.FileInfo() {pdf}).Item1,
                            MailyEcoSun.Posli(adresy.mailAdresyPrijemcu, adresy.mailAdresaOdosielatela, String.Empty, predmet, Retazce.Rtf2Html(telo), eMailyFormatTela.RTF, eMailySposobOdoslania.Normal, New IO.FileInfo() {pdf})),
                            $"Odoslaný na: {adresa}.",
                            $"Nebol odoslaný na: {adresa}.")
                        myLogger.ReportInfo(ToLogMessage(doklad, vysledok))

                        ' Zapis o odoslani emailu
                        ZapisUdalostDokladu(ade, doklad, adresa)
                    Else
                        ' Chyba, nebolo hotové PDF
                        myLogger.ReportInfo(ToLogMessage(doklad, "Problém pri vytvorení pdf súboru."))
                    End If
                Else
                    ' Chyba, telo emailu nie je hotové
                    myLogger.ReportInfo(ToLogMessage(doklad, "Problém pri vytvorení emailu."))
                End If

            Else
                ' Chyba, neexistuje email alebo sablona
                Dim message As String
                ' Example: an empty template with Nothing recipients gives the combined message,
                ' while a template without recipients gives only the missing-email message.
                If SablonaMail.IsEmpty And (adresy.mailAdresyPrijemcu Is Nothing OrElse adresy.mailAdresyPrijemcu.Count = 0) Then
                    message = "Neexistuje email a ani šablóna."
                ElseIf SablonaMail.IsEmpty Then
                    message = "Neexistuje šablóna."
                Else
                    message = "Neexistuje email."
                End If
                myLogger.ReportInfo(ToLogMessage(doklad, message))
            End If

        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, "Odosielanie DPD mailov na pozadí", ade)
            myLogger.ReportError(ex)
        End Try

    End Sub

    Public Sub SpracujDoklady(ade As AplikaciaDataEcosun, myLogger As EcoSun.Data.ILogger, ecoSunPdfService As IEcoSunPdfService,
                              doklady As IReadOnlyCollection(Of tDoklad))
        ' Defaults to direct, not background, sending.
        SpracujDoklady(ade, myLogger, ecoSunPdfService, doklady, False)
    End Sub

    Public Sub SpracujDoklady(ade As AplikaciaDataEcosun, myLogger As EcoSun.Data.ILogger, ecoSunPdfService As IEcoSunPdfService,
                              doklady As IReadOnlyCollection(Of tDoklad), naPozadi As Boolean)

        ' doklady?.Count > 0 is Nothing for a null collection, and the If maps that to False, so
        ' null and empty input both do nothing.
        If If(doklady?.Count > 0, True, False) Then
            For Each doklad As tDoklad In doklady
                PosliEmail(ade, myLogger, ecoSunPdfService, doklad, naPozadi)
            Next
        End If

    End Sub

End Module
