' Helpers for the Peppol BIS 3 exchange in both directions. On import, a received document's
' payment code, notes and identifiers are mapped onto local values and document texts. On export,
' KonvertujDoklad clears the shared export lists, delegates to KonvertujDoklad_Core, and logs the
' result or the failure. Advance invoices are checked against their fully paid source before that
' source's items are used. Informational items (text only, no stock card) are kept as zero lines,
' dropped, or folded into the BT-22 note, depending on
' ParametreExportVolitelnePolia.InformacnePolozky.
Imports System.Text.RegularExpressions
Imports Peppol
Imports PeppolCodeLists
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Friend NotInheritable Class PeppolExportImport
    Inherits PeppolBase

#Region "import"

    Private Function DajPrijatuFormuUhrady(ByVal payment As Peppol.PeppolBis3Document.PeppolPaymentMeans) As eFormaUhrady

        ' The null-conditional chain makes a missing payment, code or value fall to Case Else. The
        ' code is trimmed before comparison, so " 30 " still maps to PP, while an unlisted code
        ' maps to Iná.
        Select Case payment?.PaymentMeansCode?.P110_BT81_PaymentMeansCode?.Trim()
            Case "10"
                Return eFormaUhrady.HOT
            Case "30"
                Return eFormaUhrady.PP
            Case "48"
                Return eFormaUhrady.PlatobnaKarta
            Case "49"
                Return eFormaUhrady.Inkaso
            Case "68"
                Return eFormaUhrady.OnlineZaplatene
            Case "97"
                Return eFormaUhrady.ZAP
            Case Else
                Return eFormaUhrady.Iná
        End Select

    End Function

    Private Shared Sub NastavPrijateTexty(ByVal doklad As tDoklad, ByVal dokument As Peppol.PeppolBis3Document)
        Dim lines As New List(Of String)

        ' Each text is added only when it is non-blank, so TextVrchny holds zero, one or two
        ' CRLF-separated lines; an empty list still passes an empty string to Text2Rtf.
        If Not String.IsNullOrWhiteSpace(dokument.P023_BT22_Note) Then lines.Add(dokument.P023_BT22_Note.Trim())
        If Not String.IsNullOrWhiteSpace(dokument.P020_BT20_PaymentTerms?.P020_BT20_Note) Then lines.Add("Platobné podmienky: " & dokument.P020_BT20_PaymentTerms.P020_BT20_Note.Trim())
        doklad.TextVrchny = String.Join(vbCrLf, lines).Text2Rtf()

        lines.Clear()

        ' The prepaid amount is only recorded as text with the document currency, for example
        ' "Peppol BT-113 uhradená suma: 50.00 EUR".
        If dokument.P153_BG22_LegalMonetaryTotal?.P161_BT113_PrepaidAmount IsNot Nothing Then lines.Add("Peppol BT-113 uhradená suma: " & dokument.P153_BG22_LegalMonetaryTotal.P161_BT113_PrepaidAmount.Value & " " & dokument.P004_BT5_DocumentCurrencyCode)
        ' This line is always added, so Poznamka is never empty and always records BT-1 and BT-3.
        lines.Add($"Import Peppol BIS; BT-1: {dokument.P001_BT1_ID}; BT-3: {dokument.P003_BT3_InvoiceTypeCode}")

        doklad.Poznamka = String.Join(vbCrLf, lines).Text2Rtf

    End Sub

    Private Function NormalizujPrijatyIdentifikator(ByVal hodnota As String) As String

        If String.IsNullOrWhiteSpace(hodnota) Then Return String.Empty

        ' Letters are upper-cased and everything outside A-Z and 0-9 is removed, including spaces,
        ' punctuation and accented letters: " sk-2020/123 " gives "SK2020123".
        Return Regex.Replace(hodnota.Trim().ToUpperInvariant(), "[^A-Z0-9]", String.Empty)

    End Function

    Private Function SkratPrijatyText(ByVal hodnota As String, ByVal maxDlzka As Integer) As String

        ' Null, empty and short-enough values come back unchanged; with maxDlzka 5, "ABCDEFG"
        ' becomes "ABCDE".
        If String.IsNullOrEmpty(hodnota) OrElse Not hodnota.Length > maxDlzka Then Return hodnota

        Return hodnota.Substring(0, maxDlzka)

    End Function

    Public Function KonvertujDoklad(ByVal FA As tDokladFS) As Peppol.PeppolBis3Document

        Log($"KonvertujDoklad(): začiatok generovania eFaktúry, FA={FA?.CisloFa}")

        Try

            ' These lists belong to ParametreExportVolitelnePolia rather than to one call, so they
            ' are cleared first; otherwise attachments and items from an earlier conversion would
            ' carry over.
            ParametreExportVolitelnePolia.ExportovanePrilohy.Clear()
            ParametreExportVolitelnePolia.ExportovanePolozky.Clear()

            Dim invoice As Peppol.PeppolBis3Document = KonvertujDoklad_Core(FA)

            Log($"KonvertujDoklad(): OK, FA={invoice.P001_BT1_ID}, položiek={invoice.P179_BG25_InvoiceLine.Count}, skupín DPH={invoice.P158_BT110_TaxTotal.P164_BG23_TaxSubtotal.Count}, zrážok={invoice.P128_BG20_AllowanceCharge.Count}, prirážok={invoice.P136_BG21_AllowanceCharge.Count}")

            Return invoice

        Catch generateEx As Exception
            ' The full exception text is logged, and a bare Throw rethrows it with its original
            ' stack trace.
            Log($"KonvertujDoklad(): Error, FA={FA?.CisloFa} - " & generateEx.ToString)
            Throw
        End Try

    End Function

    Private Function DajPeppolZdrojPreddavkovejFaktury(ByVal doklad As tDokladPDFV) As tDokladOPF

        If doklad Is Nothing Then logAThrowEx("Typ pohybu 350 nemá očakávaný typ preddavkovej faktúry.")

        ' The source must be a tDokladOPF; any other Zdroj type is treated as missing.
        Dim zdroj As tDokladOPF = TryCast(doklad.Zdroj, tDokladOPF)
        If zdroj Is Nothing Then logAThrowEx("Preddavková faktúra nemá dostupnú zdrojovú predfaktúru alebo objednávku (Zdroj).")

        Return zdroj
    End Function

    Private Sub OverPeppolUhraduPreddavkovejFaktury(ByVal doklad As tDokladPDFV, ByVal zdroj As tDokladOPF, ByVal jeDokladVCudzejMene As Boolean)

        If doklad.ZdrojovaUhrada Is Nothing Then logAThrowEx("Preddavková faktúra nemá zdrojovú úhradu; eFaktúru nemožno vytvoriť.")

        ' All three amounts use the foreign-currency fields when jeDokladVCudzejMene is set. They
        ' are rounded to 2 decimals away from zero before the exact comparisons below, so a source
        ' total of 120.005 compares as 120.01.
        Dim sumaZdroja As Decimal = Math.Round(If(jeDokladVCudzejMene, zdroj.CmCelkom, zdroj.Celkom), 2, MidpointRounding.AwayFromZero)
        Dim sumaUhradyPreddavku As Decimal = Math.Round(If(jeDokladVCudzejMene, doklad.ZdrojovaUhrada.CMSumaPrePreddavok, doklad.ZdrojovaUhrada.SumaPrePreddavok), 2, MidpointRounding.AwayFromZero)
        Dim sumaDokladu As Decimal = Math.Round(If(jeDokladVCudzejMene, doklad.CmCelkom, doklad.Celkom), 2, MidpointRounding.AwayFromZero)

        ' The source must have a positive total that equals the advance payment, and the advance
        ' invoice total must equal that payment. Partial payment or any mismatch is reported.
        If sumaZdroja <= 0D OrElse sumaUhradyPreddavku <> sumaZdroja Then logAThrowEx("Predfaktúra alebo objednávka musí byť uhradená kompletne, aby sa jej pôvodné položky mohli odoslať v eFaktúre.")
        If sumaDokladu <> sumaUhradyPreddavku Then logAThrowEx("Suma preddavkovej faktúry nesúhlasí so zdrojovou úhradou; eFaktúru nemožno bezpečne vytvoriť.")

    End Sub

    Private Shared Function JePeppolInformacnaPolozka(ByVal pol As tPol) As Boolean
        Return pol.IbaText AndAlso pol.SkladKarta Is Nothing
    End Function

    Private Function DajPeppolPolozkyNaExport(ByVal polozky As IEnumerable(Of tPol)) As List(Of tPol)

        ' OrderBy is stable, so items with equal iPoradieRiadku keep their original relative
        ' order.
        Dim zoradenePolozky As List(Of tPol) = polozky.OrderBy(Function(pol) pol.iPoradieRiadku).ToList

        Select Case ParametreExportVolitelnePolia.InformacnePolozky
            Case Peppol.ePeppolExportInformacnychPoloziek.NulovaPolozka
                Return zoradenePolozky

            ' Both options drop informational items from the lines. Their texts can still reach
            ' the note through DoplnPeppolInformacieZPoloziek. Any other setting value throws.
            Case Peppol.ePeppolExportInformacnychPoloziek.Neexportovat, Peppol.ePeppolExportInformacnychPoloziek.PoznamkaHlavicky
                Return zoradenePolozky.Where(Function(pol) Not JePeppolInformacnaPolozka(pol)).ToList

            Case Else
                Throw New ArgumentOutOfRangeException(NameOf(ParametreExportVolitelnePolia.InformacnePolozky))
        End Select

    End Function

    Private Shared Function DajPeppolTextInformacnejPolozky(ByVal pol As tPol) As String

        ' PoznamkaText wins when not empty; otherwise the item name Popis is used.
        Return If(pol.PoznamkaText.IsNotEmpty, pol.PoznamkaText, pol.Popis)

    End Function

    Private Shared Function DajPeppolPoznamkuDokladu(ByVal FA As tDokladFS) As String

        Dim invoiceNotes As New List(Of String)

        If FA.Dph68d Then invoiceNotes.Add("Daň sa uplatňuje na základe prijatia platby.")

        Dim allNotes As New List(Of String)
        ' The "Poznámka:" heading appears only when there is a generated note. Blocks are
        ' separated by a blank line, and with no blocks the result is an empty string.
        If invoiceNotes.Count > 0 Then allNotes.Add("Poznámka:" & vbCrLf & String.Join(vbCrLf, invoiceNotes))
        If Not String.IsNullOrWhiteSpace(FA.TextVrchnyText) Then allNotes.Add(FA.TextVrchnyText.Trim())
        If Not String.IsNullOrWhiteSpace(FA.TextSpodnyText) Then allNotes.Add(FA.TextSpodnyText.Trim())

        Return String.Join(vbCrLf & vbCrLf, allNotes)

    End Function

    Private Shared Sub DoplnPeppolInformacieZPoloziek(ByVal invoice As Peppol.PeppolBis3Document, ByVal polozky As IEnumerable(Of tPol))

        Dim infoLines As List(Of String) = polozky _
            .Where(Function(pol) JePeppolInformacnaPolozka(pol)) _
            .OrderBy(Function(pol) pol.iPoradieRiadku) _
            .Select(Function(pol) DajPeppolTextInformacnejPolozky(pol)) _
            .Where(Function(text) Not String.IsNullOrWhiteSpace(text)) _
            .ToList

        If infoLines.Count = 0 Then Return

        Dim polozkyText = "Informácie z položiek:" & vbCrLf & String.Join(vbCrLf, infoLines)
        ' Item texts are appended to an existing BT-22 note after a blank line, or become the
        ' whole note when it is blank.
        invoice.P023_BT22_Note = If(String.IsNullOrWhiteSpace(invoice.P023_BT22_Note), polozkyText, invoice.P023_BT22_Note & vbCrLf & vbCrLf & polozkyText)

    End Sub

    Private Shared Function DajPeppolDphPredlohuInformacnejPolozky(ByVal polozky As List(Of tPol), ByVal index As Integer) As tPol
        ' The VAT template is searched for backwards first, then forwards. In [A, info, info, B],
        ' index 2 gets A, while an informational item at index 0 gets the first ordinary item
        ' after it. A list with only informational items throws.
        For i As Integer = index - 1 To 0 Step -1
            If Not JePeppolInformacnaPolozka(polozky(i)) Then Return polozky(i)
        Next
        For i As Integer = index + 1 To polozky.Count - 1
            If Not JePeppolInformacnaPolozka(polozky(i)) Then Return polozky(i)
        Next
        Throw New InvalidOperationException("Informačná položka nemá bežný riadok, z ktorého by mohla prevziať kategóriu a sadzbu DPH.")
    End Function

    Private Function DajPeppolInformacnyRiadok(ByVal invoice As Peppol.PeppolBis3Document,
                                               ByVal pol As tPol,
                                               ByVal cisloRiadku As Integer,
                                               ByVal predlohaDph As tPol,
                                               ByVal dphKontext As PeppolDphKontext) As Peppol.PeppolBis3Document.PeppolInvoiceLine

        Dim row As Peppol.PeppolBis3Document.PeppolInvoiceLine
        ' A credit note needs its own line type; all other documents get an ordinary invoice line.
        If TypeOf invoice Is Peppol.PeppolBis3CreditNote Then
            row = New Peppol.PeppolBis3CreditNote.PeppolCreditNoteLine(invoice)
        Else
            row = New Peppol.PeppolBis3Document.PeppolInvoiceLine(invoice)
        End If

        ' VAT category and rate come from the neighbouring ordinary item, because the
        ' informational item has no VAT data of its own.
        Dim dph As PeppolDphUdaje = DajPeppolDphUdaje(predlohaDph, dphKontext)

        row.P180_BT126_ID = cisloRiadku.ToString(Globalization.CultureInfo.InvariantCulture)
        ' Quantity, line amount and price are zero with unit "ZZ", so the line carries only text
        ' and adds nothing to the totals.
        row.InvoicedQuantity.P184_BT129_InvoicedQuantity = "0"
        row.InvoicedQuantity.P185_BT130_unitCode = "ZZ"
        row.P186_BT131_LineExtensionAmount = DajPeppolSumaSMenou(0D, invoice.P004_BT5_DocumentCurrencyCode, 2)
        row.P204_BG29_Price.P205_BT146_PriceAmount = DajPeppolSumaSMenou(0D, invoice.P004_BT5_DocumentCurrencyCode, 2)
        row.P204_BG29_Price.AllowanceCharge = Nothing
        row.P204_BG29_Price.BaseQuantity.P208_BT149_BaseQuantity = "1"
        row.P204_BG29_Price.BaseQuantity.P209_BT150_unitCode = "ZZ"
        row.P210_BG31_Item.P210_BG30_ClassifiedTaxCategory.P211_BT151_ID = dph.Kategoria
        row.P210_BG31_Item.P210_BG30_ClassifiedTaxCategory.P212_BT152_Percent = dph.Sadzba
        row.P210_BG31_Item.P214_BT153_Name = DajPeppolTextInformacnejPolozky(pol)

        Return row

    End Function

    Private Function DajPeppolPolozkyPreddavkovejFaktury(ByVal zdroj As tDokladOPF) As List(Of tPol)

        ' The items kept are informational items, items whose (Vydaj + Prijem) * CenaBezDph is
        ' non-zero, and items with a DphPlnenie. Zero-value lines without VAT data are dropped.
        Dim polozky As List(Of tPol) = zdroj.Polozky.
            Cast(Of tPol).
            Where(Function(pol) JePeppolInformacnaPolozka(pol) OrElse (pol.Vydaj + pol.Prijem) * pol.CenaBezDph <> 0D OrElse pol.DphPlnenie IsNot Nothing).
            OrderBy(Function(x) x.iPoradieRiadku).
            ToList

        If polozky.Count = 0 Then logAThrowEx("Zdrojová predfaktúra alebo objednávka nemá položky potrebné pre eFaktúru.")

        ' Only ordinary items need a name and a positive quantity. The reported number i + 1 is
        ' the position in the filtered, sorted list, not the source row number.
        For i As Integer = 0 To polozky.Count - 1
            If JePeppolInformacnaPolozka(polozky(i)) Then Continue For
            If String.IsNullOrWhiteSpace(polozky(i).Popis) Then logAThrowEx($"Zdrojová položka {i + 1} nemá názov potrebný pre eFaktúru.")
            If (polozky(i).Vydaj + polozky(i).Prijem) <= 0D Then logAThrowEx($"Zdrojová položka {i + 1} nemá kladné množstvo potrebné pre eFaktúru.")
        Next

        Return polozky

    End Function

#End Region

End Class
