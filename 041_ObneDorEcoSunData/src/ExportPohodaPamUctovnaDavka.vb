' Builds an XML import of a payroll accounting batch: an internal document wrapped in a data pack.
' VytvorXml checks the organisation ID and the batch Oid, asks VytvorIntDoc for the document
' element and wraps it, reusing its header text as the pack note. VytvorIntDoc checks the batch
' and writes a header, one detail item for each journal row in item order, and a summary with the
' total of all amounts. Every text value goes through PovinnyText, so bad input raises an
' ArgumentException, or an XmlException for invalid characters, before any XML is returned.
Imports System.Globalization
Imports System.Xml
Imports System.Xml.Linq

Public NotInheritable Class ExportPohodaPamUctovnaDavka

    ''' <summary>
    ''' Namespaces for the internal document, the shared types and the data pack envelope. Both
    ''' builders declare them as xmlns attributes, so the output uses these fixed prefixes instead
    ''' of generated ones.
    ''' </summary>
    Private Shared ReadOnly NsInt As XNamespace = "http://www.stormware.cz/schema/version_2/intDoc.xsd"
    Private Shared ReadOnly NsTyp As XNamespace = "http://www.stormware.cz/schema/version_2/type.xsd"
    Private Shared ReadOnly NsDat As XNamespace = "http://www.stormware.cz/schema/version_2/data.xsd"

    ''' <summary>
    ''' The class has only shared members, and this private constructor keeps it from being
    ''' instantiated.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns a document whose single dataPackItem holds the internal document. davka must also
    ''' pass every check in VytvorIntDoc.
    ''' </summary>
    Public Shared Function VytvorXml(
            davka As tPamUctovnaDavka,
            ico As String,
            Optional cisloDokladu As String = Nothing,
            Optional predkontacia As Func(Of tDennik, String) = Nothing) As XDocument

        If davka Is Nothing Then Throw New ArgumentNullException(NameOf(davka))

        ' The organisation ID is trimmed and limited to 15 characters, and the trimmed value goes
        ' into the ico attribute.
        ico = PovinnyText(ico, 15, NameOf(ico))
        If davka.Oid = Guid.Empty Then Throw New ArgumentException("Účtovná dávka nemá pridelený identifikátor Oid.", NameOf(davka))

        ' The internal document is built before the envelope. Its validation errors are therefore
        ' raised first, and its header text is ready for the note attribute.
        Dim intDoc = VytvorIntDoc(davka, cisloDokladu, predkontacia)
        ' In the N format the Oid is 32 hex digits without hyphens, so the id has 36 characters.
        ' The pack and its only item share this id.
        Dim dataPackId = "PAM-" & davka.Oid.ToString("N")

        ' The note attribute copies the header text element, which VytvorIntDoc always creates, so
        ' the lookup chain cannot return Nothing.
        Return New XDocument(
            New XDeclaration("1.0", "utf-8", Nothing),
            New XElement(
                NsDat + "dataPack",
                New XAttribute(XNamespace.Xmlns + "dat", NsDat.NamespaceName),
                New XAttribute(XNamespace.Xmlns + "int", NsInt.NamespaceName),
                New XAttribute(XNamespace.Xmlns + "typ", NsTyp.NamespaceName),
                New XAttribute("version", "2.0"),
                New XAttribute("id", dataPackId),
                New XAttribute("ico", ico),
                New XAttribute("application", "EcoSun PAM"),
                New XAttribute("note", intDoc.Element(NsInt + "intDocHeader").Element(NsInt + "text").Value),
                New XElement(
                    NsDat + "dataPackItem",
                    New XAttribute("version", "2.0"),
                    New XAttribute("id", dataPackId),
                    intDoc
                )
            )
        )

    End Function

    ''' <summary>
    ''' Builds the internal document element on its own and gives it its own xmlns declarations, so
    ''' it can be used without the envelope. The batch needs a generated accounting document, a
    ''' date, a year from 1 to 9999 and a month from 1 to 12.
    ''' </summary>
    Public Shared Function VytvorIntDoc(
            davka As tPamUctovnaDavka,
            Optional cisloDokladu As String = Nothing,
            Optional predkontacia As Func(Of tDennik, String) = Nothing) As XElement

        If davka Is Nothing Then Throw New ArgumentNullException(NameOf(davka))
        If davka.UctDoklad Is Nothing Then Throw New ArgumentException("Najskôr vygenerujte účtovný doklad dávky.", NameOf(davka))
        ' Nothing for a Date is its default value, so this rejects a date that was never set.
        If davka.Datum = Nothing Then Throw New ArgumentException("V účtovnej dávke chýba dátum.", NameOf(davka))
        If davka.Rok < 1 OrElse davka.Rok > 9999 OrElse davka.Mesiac < 1 OrElse davka.Mesiac > 12 Then Throw New ArgumentException("Účtovná dávka má neplatný rok alebo mesiac.", NameOf(davka))

        ' Only a missing argument falls back to the batch number; for example, 42 becomes "42". An
        ' explicit blank string is kept and then rejected by PovinnyText.
        If cisloDokladu Is Nothing Then
            If davka.CisloDokladu <= 0 Then Throw New ArgumentException("Zadajte číslo dokladu pre POHODU.", NameOf(cisloDokladu))
            cisloDokladu = davka.CisloDokladu.ToString(CultureInfo.InvariantCulture)
        End If
        cisloDokladu = PovinnyText(cisloDokladu, 32, NameOf(cisloDokladu))

        Const PriznakObratuNone As String = "none"

        ' The same day serves as both the document date and the accounting date.
        Dim datumTransakcie As String = davka.Datum.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        ' The month is padded to two digits and the year to four, so month 3 appears as "03".
        Dim nazovDavku = String.Format(CultureInfo.InvariantCulture, "Mzdy {0:00}/{1:0000}", davka.Mesiac, davka.Rok)
        Dim elIntDocHeader As New XElement(
            NsInt + "intDocHeader",
            New XElement(NsInt + "number", New XElement(NsTyp + "numberRequested", cisloDokladu)),
            New XElement(NsInt + "date", datumTransakcie),
            New XElement(NsInt + "dateAccounting", datumTransakcie),
            New XElement(NsInt + "classificationVAT", New XElement(NsTyp + "classificationVATType", "nonSubsume")),
            New XElement(NsInt + "text", nazovDavku)
        )
        ' The note is added only when it is not blank. Unlike the other texts it is not trimmed or
        ' length-limited; it is only checked for valid XML characters.
        If Not String.IsNullOrWhiteSpace(davka.Poznamka) Then
            elIntDocHeader.Add(New XElement(NsInt + "note", XmlConvert.VerifyXmlChars(davka.Poznamka)))
        End If

        Dim elIntDocDetail As New XElement(NsInt + "intDocDetail")
        ' Running sum of all item amounts, written as the summary total after the loop.
        Dim elIntDocSummaryHomeCurrencyPriceNone As Decimal = 0D
        ' DennikPolozky is disposed after the loop, so all rows must be read inside this block.
        Using polozky = davka.DennikPolozky
            ' Rows are sorted by Polozka, so the output order does not depend on the order of the
            ' collection.
            For Each dennik As tDennik In polozky.Cast(Of tDennik)().OrderBy(Function(r) r.Polozka)
                ' Each row must be a paired entry, with the amount in MaDat and the credit account
                ' in Zaznam. Any non-zero Dal stops the export.
                If dennik.Dal <> 0D Then
                    Throw New ArgumentException(String.Format(CultureInfo.InvariantCulture, "Položka {0} nie je v párovom formáte POHODA (suma musí byť v MaDat, účet DAL v Zaznam).", dennik.Polozka), NameOf(davka))
                End If

                Dim predkontaciaKod As String
                Dim elIntDocDetailAccounting As XElement
                ' Without a delegate, the code is the debit account and the credit account joined
                ' by a slash. Each part may have up to 19 characters, but the joined code is
                ' checked again below: 321000/521100 (13 characters) passes, while two
                ' 10-character accounts (21 characters) fail.
                If predkontacia Is Nothing Then
                    Dim ucetMd = PovinnyText(dennik.Ucet?.Ucet, 19, "Účet MD")
                    Dim ucetDal = PovinnyText(dennik.Zaznam, 19, "Účet DAL")
                    predkontaciaKod = ucetMd & "/" & ucetDal
                Else
                    predkontaciaKod = predkontacia(dennik)
                End If
                ' A code from the delegate is checked the same way, so it may not be blank or
                ' longer than 19 characters.
                predkontaciaKod = PovinnyText(predkontaciaKod, 19, "Kód predkontácie")

                ' XmlConvert writes the decimal as culture-independent text with a dot separator,
                ' whatever the machine's locale.
                Dim ucetMaDat = XmlConvert.ToString(dennik.MaDat)

                elIntDocDetailAccounting =
                New XElement(NsInt + "accounting",
                             New XElement(NsTyp + "ids", predkontaciaKod)
                             )

                ' Children are appended in a fixed sequence (text, quantity, VAT flags, amounts,
                ' accounting, centre), and that sequence becomes the element order in the output.
                Dim elIntDocDetailItem As New XElement(NsInt + "intDocItem")
                ' Item text is optional, trimmed and limited to 90 characters.
                If Not String.IsNullOrWhiteSpace(dennik.Poznamka) Then
                    elIntDocDetailItem.Add(New XElement(NsInt + "text", PovinnyText(dennik.Poznamka, 90, "Text položky")))
                End If
                ' Each row is one unit at its MaDat amount with no VAT, so the unit price and the
                ' price are equal.
                elIntDocDetailItem.Add(
                    New XElement(NsInt + "quantity", "1"),
                    New XElement(NsInt + "payVAT", "false"),
                    New XElement(NsInt + "rateVAT", PriznakObratuNone),
                    New XElement(
                       NsInt + "homeCurrency",
                       New XElement(NsTyp + "unitPrice", ucetMaDat),
                       New XElement(NsTyp + "price", ucetMaDat),
                       New XElement(NsTyp + "priceVAT", "0")
                    ),
                    elIntDocDetailAccounting
                )
                ' The cost centre is written only when the row has one with a non-blank number.
                If dennik.HS IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(dennik.HS.Cislo) Then
                    elIntDocDetailItem.Add(New XElement(NsInt + "centre", New XElement(NsTyp + "ids", PovinnyText(dennik.HS.Cislo, 19, "Stredisko"))))
                End If
                elIntDocDetail.Add(elIntDocDetailItem)

                ' For example, rows of 100 and 250.50 give a summary total of 350.50.
                elIntDocSummaryHomeCurrencyPriceNone += dennik.MaDat
            Next
        End Using

        ' A batch with no rows produces no detail items and is rejected here, after the loop.
        If Not elIntDocDetail.HasElements Then Throw New ArgumentException("Účtovná dávka neobsahuje položky.", NameOf(davka))

        ' The summary sets document and VAT rounding to "none" and puts the whole sum in the
        ' no-VAT price.
        Dim intDoc As New XElement(
            NsInt + "intDoc",
            New XAttribute(XNamespace.Xmlns + "int", NsInt.NamespaceName),
            New XAttribute(XNamespace.Xmlns + "typ", NsTyp.NamespaceName),
            New XAttribute("version", "2.0"),
            elIntDocHeader,
            elIntDocDetail,
            New XElement(
                NsInt + "intDocSummary",
                New XElement(NsInt + "roundingDocument", PriznakObratuNone),
                New XElement(NsInt + "roundingVAT", PriznakObratuNone),
                New XElement(
                    NsInt + "homeCurrency",
                    New XElement(NsTyp + "priceNone", XmlConvert.ToString(elIntDocSummaryHomeCurrencyPriceNone))
                )
            )
        )
        Return intDoc

    End Function

    ''' <summary>
    ''' Shared check for required text. It rejects Nothing or whitespace, trims the value, checks
    ''' the length after trimming and returns the trimmed value; nazov becomes the exception's
    ''' parameter name. For example, "  5211 " with limit 4 returns "5211". VerifyXmlChars throws an
    ''' XmlException for characters that XML does not allow.
    ''' </summary>
    Private Shared Function PovinnyText(hodnota As String, maxDlzka As Integer, nazov As String) As String

        If String.IsNullOrWhiteSpace(hodnota) Then Throw New ArgumentException("Hodnota nesmie byť prázdna.", nazov)
        hodnota = hodnota.Trim()
        If hodnota.Length > maxDlzka Then
            Throw New ArgumentException(String.Format(CultureInfo.InvariantCulture, "Hodnota môže mať najviac {0} znakov.", maxDlzka), nazov)
        End If
        Return XmlConvert.VerifyXmlChars(hodnota)

    End Function

End Class
