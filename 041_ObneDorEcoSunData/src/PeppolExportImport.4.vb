' Builds and merges parts of a Peppol BIS 3 invoice and guards the import of received invoices.
' VAT lines are grouped into breakdown entries keyed by category and rate, with their reason codes
' and texts merged and their amounts summed. Each attachment is checked one condition at a time. A
' failed check records a warning on the invoice and in the log and yields Nothing instead of
' throwing, while a passing attachment is embedded as Base64 with a MIME type chosen from its
' extension. The XML import entry point checks its settings and the linked received e-invoice,
' validates the XML, then passes the deserialized document to the other KonvertujDoklad overload.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

    ''' <summary>
    ''' Adds one VAT line to the breakdown entry with the same category and rate, creating that
    ''' entry if none exists; for example, two lines in one category at rate 20 with bases 100 and
    ''' 50 end up as one entry with Zaklad 150.
    ''' </summary>
    Private Sub PridajPeppolDphRozpis(rozpisy As List(Of PeppolCodeLists.PeppolDphRozpisUdaje),
                                      peppolDphUdaje As PeppolCodeLists.PeppolDphUdaje,
                                      zaklad As Decimal, dph As Decimal)

        ' The reason code is not part of the match key, so it is reconciled separately when an
        ' entry already exists.
        Dim rozpis = rozpisy.FirstOrDefault(
            Function(r) r.Kategoria = peppolDphUdaje.Kategoria AndAlso r.Sadzba = peppolDphUdaje.Sadzba)

        If (rozpis Is Nothing) Then

            rozpis = New PeppolCodeLists.PeppolDphRozpisUdaje With {
                .Kategoria = peppolDphUdaje.Kategoria,
                .Sadzba = peppolDphUdaje.Sadzba,
                .DovodKod = peppolDphUdaje.DovodKod
            }

            rozpisy.Add(rozpis)

        Else

            ' Two different non-blank reason codes for the same category and rate stop the
            ' conversion; a blank code on either side is tolerated.
            If (Not String.IsNullOrWhiteSpace(peppolDphUdaje.DovodKod) AndAlso
    Not String.IsNullOrWhiteSpace(rozpis.DovodKod) AndAlso
    Not String.Equals(rozpis.DovodKod, peppolDphUdaje.DovodKod, StringComparison.Ordinal)) Then

                logAThrowEx($"Peppol DPH kategória {rozpis.Kategoria} a sadzba {rozpis.Sadzba} majú viac rôznych kódov dôvodu oslobodenia")

            ElseIf (String.IsNullOrWhiteSpace(rozpis.DovodKod)) Then

                ' An entry created without a code takes the first non-blank code that arrives
                ' later, and a blank incoming code leaves an existing code unchanged.
                rozpis.DovodKod = peppolDphUdaje.DovodKod

            End If

        End If

        ' Reason texts are merged even for an existing entry, so the entry collects the texts of
        ' all lines that share its category and rate.
        PridajPeppolDovodOslobodenia(rozpis.Dovody, peppolDphUdaje.Dovod)

        rozpis.Zaklad += zaklad
        rozpis.Dph += dph

    End Sub

    ''' <summary>
    ''' Adds a reason text unless it is blank or already present ignoring case, and lets a longer
    ''' text that starts with the generic "outside the scope of tax" phrase take the place of the
    ''' bare phrase.
    ''' </summary>
    Private Sub PridajPeppolDovodOslobodenia(dovody As List(Of String), dovod As String)

        If (String.IsNullOrWhiteSpace(dovod)) Then Return

        ' The bare generic phrase is dropped when the list already holds any text starting with
        ' it, whether that is the bare phrase or a longer variant.
        Dim existujeGenerickyZakazOdpoctu = String.Equals(dovod, "outside the scope of tax",
                                                          StringComparison.OrdinalIgnoreCase) AndAlso
                                            dovody.Any(Function(x) x.StartsWith("outside the scope of tax",
                                                                                StringComparison.OrdinalIgnoreCase))

        If (existujeGenerickyZakazOdpoctu) Then

            Return

        End If

        ' For example, ["outside the scope of tax"] plus "outside the scope of tax - X" becomes
        ' ["outside the scope of tax - X"].
        If (dovod.StartsWith("outside the scope of tax", StringComparison.OrdinalIgnoreCase)) Then

            dovody.RemoveAll(Function(x) String.Equals(x, "outside the scope of tax",
                                                       StringComparison.OrdinalIgnoreCase))

        End If

        If (Not dovody.Any(Function(x) String.Equals(x, dovod, StringComparison.OrdinalIgnoreCase))) Then

            dovody.Add(dovod)

        End If

    End Sub

    ''' <summary>
    ''' Returns one additional document reference for an attachment, or Nothing after a warning if
    ''' the attachment is missing, unnamed, has no ID or extension, cannot be read, is empty, or has
    ''' an unsupported type. Checks run in that order, so only the first failure is reported. The
    ''' invoice's list is created if absent, but the returned object is not added to it here.
    ''' </summary>
    Private Function DajPeppolAttachment(
invoice As Peppol.PeppolBis3Document,
ID As String,
docDesc As String,
externalURI As String,
priloha As tPrilohaRocna) _
As Peppol.PeppolBis3Document.PeppolAdditionalDocumentReference

        If priloha Is Nothing Then
            PridajUpozornenieKonverziePrilohy(invoice, docDesc, "príloha neexistuje")
            Return Nothing
        End If

        If String.IsNullOrWhiteSpace(priloha.NazovSuboru) Then
            ' Without a file name, the attachment's Oid identifies it in the warning.
            PridajUpozornenieKonverziePrilohy(invoice, priloha.Oid.ToString(), "príloha nemá názov súboru")
            Return Nothing
        End If

        If String.IsNullOrWhiteSpace(ID) Then
            PridajUpozornenieKonverziePrilohy(invoice, priloha.NazovSuboru, "príloha nemá identifikátor podporného dokumentu")
            Return Nothing
        End If

        If priloha.Pripona.IsEmpty() Then
            PridajUpozornenieKonverziePrilohy(invoice, priloha.NazovSuboru, "príloha nemá príponu súboru")
            Return Nothing
        End If

        Dim data As Byte()

        ' A failure while reading Data becomes a warning with the base exception's message instead
        ' of stopping the export.
        Try
            data = priloha.Data
        Catch ex As Exception
            PridajUpozornenieKonverziePrilohy(invoice, priloha.NazovSuboru, $"obsah prílohy sa nepodarilo načítať: {ex.GetBaseException().Message}")
            Return Nothing
        End Try

        If data Is Nothing OrElse data.Length = 0 Then
            PridajUpozornenieKonverziePrilohy(invoice, priloha.NazovSuboru, "príloha je prázdna")
            Return Nothing
        End If

        ' The extension is normalized before matching, so " .JPG" becomes "jpg" and maps to
        ' image/jpeg.
        Dim pripona = priloha.Pripona.Trim().TrimStart("."c).ToLowerInvariant()
        Dim mimeCode As String

        Select Case pripona
            Case "pdf"
                mimeCode = "application/pdf"
            Case "png"
                mimeCode = "image/png"
            Case "jpg", "jpeg", "jpe", "jfif"
                mimeCode = "image/jpeg"
            Case "csv"
                mimeCode = "text/csv"
            Case "xlsx"
                mimeCode = "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet"
            Case "ods"
                mimeCode = "application/vnd.oasis.opendocument.spreadsheet"
            Case Else
                PridajUpozornenieKonverziePrilohy(invoice, priloha.NazovSuboru, $"typ {priloha.Pripona} nie je podporovaný (eFaktúra akceptuje iba pdf/png/jpg/jpeg/jpe/jfif/csv/xlsx/ods)")
                Return Nothing
        End Select

        If invoice.P172_BG24_AdditionalDocumentReference Is Nothing Then invoice.P172_BG24_AdditionalDocumentReference = New List(Of Peppol.PeppolBis3Document.PeppolAdditionalDocumentReference)

        Dim priloha_e As Peppol.PeppolBis3Document.PeppolAdditionalDocumentReference = Peppol.DajNovyObjektInicializujStruktury_Priloha()

        priloha_e.P172_BG24_totoJeLenInfoZeP172JeLenGroupANevyplnaSa = String.Empty

        priloha_e.ID.P173_BT122_ID = ID

        ' An empty description is stored as Nothing rather than as an empty string.
        If docDesc.IsEmpty() Then

            priloha_e.P174_BT123_DocumentDescription = Nothing

        Else

            priloha_e.P174_BT123_DocumentDescription = docDesc

        End If


        ' With no URI, the whole ExternalReference object is cleared, not only its URI.
        If externalURI.IsEmpty() Then

            priloha_e.Attachment.ExternalReference = Nothing

        Else

            priloha_e.Attachment.ExternalReference.P175_BT124_URI = externalURI

        End If

        priloha_e.Attachment.P176_BT125_totoJeLenInfoZeP176JeLenGroupANevyplnaSa = String.Empty

        ' The file contents, MIME code and original file name are written together into the
        ' embedded object.
        priloha_e.Attachment.EmbeddedDocumentBinaryObject.P177_BT125_EmbeddedDocumentBinaryObject = Convert.ToBase64String(data)
        priloha_e.Attachment.EmbeddedDocumentBinaryObject.P177_BT125_mimeCode = mimeCode
        priloha_e.Attachment.EmbeddedDocumentBinaryObject.P178_BT125_filename = priloha.NazovSuboru

        Return priloha_e

    End Function

    ''' <summary>
    ''' Formats the warning, shows a blank name as "(bez názvu)", stores the warning on the invoice
    ''' and writes it to the log.
    ''' </summary>
    Private Sub PridajUpozornenieKonverziePrilohy(invoice As Peppol.PeppolBis3Document, nazovPrilohy As String, dovod As String)

        Dim nazov = If(String.IsNullOrWhiteSpace(nazovPrilohy), "(bez názvu)", nazovPrilohy)
        Dim message = $"[ECOSUN][Upozornenie] Príloha '{nazov}' nebola vložená do eFaktúry: {dovod}."

        invoice.UpozorneniaKonverzie.Add(message)

        Log(message)

    End Sub

    Public Function KonvertujDoklad(xmlObsah As String, nastavenie As Peppol.PeppolPrijatyDokladNastavenie) As tDoklad

        ' A Nothing input is logged with length 0.
        Log($"KonvertujPrijatyDoklad(XML): počet znakov={(If(xmlObsah, String.Empty)).Length}")

        If String.IsNullOrWhiteSpace(xmlObsah) Then
            logAThrowEx("Prijatá Peppol eFaktúra je prázdna.")
        End If

        If nastavenie Is Nothing OrElse nastavenie.Uow Is Nothing Then
            logAThrowEx("Import prijatej eFaktúry nie je správne pripravený. Zavrite okno a skúste import spustiť znova.")
        End If

        ' An import into issued documents must not link to a received e-invoice. An unlinked
        ' import into received documents is allowed only when the approval module is off.
        If nastavenie.ImportDoVystavenych Then

            If nastavenie.EfakturaPrijata IsNot Nothing Then
                logAThrowEx("Import do vystavených nesmie byť prepojený s prijatou eFaktúrou.")
            End If

        Else

            If nastavenie.EfakturaPrijata Is Nothing Then

                If nastavenie.Uow.AplikaciaDataEcoSun.Nastavenia.Global.ProModulySchvalovanie Then
                    logAThrowEx("Pred importom do došlých faktúr musí byť eFaktúra zaevidovaná v prijatých eFaktúrach a schválená.")
                End If

            Else

                ' The record is reloaded by Oid in this unit of work so the checks below use its
                ' state in this session; new, unsaved records are rejected.
                Dim efaktura = nastavenie.Uow.GetObjectByKey(Of tEfakturaPrijata)(nastavenie.EfakturaPrijata.Oid)

                If efaktura Is Nothing OrElse efaktura.NovyZaznam Then
                    logAThrowEx("Záznam prijatej eFaktúry nie je dostupný pre import. Obnovte zoznam prijatých eFaktúr a skúste to znova.")
                End If

                efaktura.OverSchvaleniePreImport()

                ' Only a record with no linked document and a state of Prijata or
                ' PripravenaNaNaimportovanie passes, which blocks a second import of the same
                ' e-invoice.
                If efaktura.Doklad IsNot Nothing OrElse
                    Not {eFakturaStavPrijatia.Prijata,
                        eFakturaStavPrijatia.PripravenaNaNaimportovanie}.Contains(efaktura.Stav) Then
                    logAThrowEx("Prijatá eFaktúra už nie je pripravená na import.")
                End If

                ' The stored XML must match the incoming text exactly under ordinal comparison, so
                ' even whitespace differences fail.
                If Not String.Equals(Peppol.DajXmlObsahPrijatejEfaktury(efaktura), xmlObsah, StringComparison.Ordinal) Then
                    logAThrowEx("Importované XML sa nezhoduje s prijatou eFaktúrou.")
                End If

            End If

        End If

        ' The unit of work is set to refuse conflict merging and to use optimistic locking before
        ' any validation or conversion runs.
        nastavenie.Uow.OdmietnutZlucenieKonfliktov = True
        nastavenie.Uow.LockingOption = LockingOption.Optimistic

        ' Item1 is the pass flag. Item2 holds the error text on failure and any warnings on
        ' success; warnings are only logged.
        Dim validacia = PeppolValidation.ValidaciaPeppolStruktura(xmlObsah, Parametre?.ADE)

        If Not validacia.Item1 Then
            logAThrowEx("Prijatá Peppol eFaktúra neprešla UBL/EN16931/BIS validáciou:" + vbCrLf + validacia.Item2)
        End If

        If Not String.IsNullOrWhiteSpace(validacia.Item2) Then
            Log("KonvertujPrijatyDoklad(XML): validačné upozornenia:" + vbCrLf + validacia.Item2)
        End If

        ' The XML is deserialized and passed with the same settings to the KonvertujDoklad
        ' overload that takes the deserialized document.
        Return KonvertujDoklad(serializacia.Deserializuj(xmlObsah), nastavenie)

    End Function

End Class
