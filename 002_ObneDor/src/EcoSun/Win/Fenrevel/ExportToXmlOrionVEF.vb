' Turns a selection of issued invoices into INVOIC XML messages with the root element
' orion_message, writing one UTF-8 file per invoice. SpustitTXT rejects a missing selection and
' passes the collection to S3XmlBezHelpera. S3XmlBezHelpera walks the invoices, works out the
' buyer and delivery identifiers, and builds each message as text in a StringWriter: header,
' message_header with four parties, line_items, then a summary with a VAT breakdown. Every element
' goes through PridajVystupRiadok, which replaces markup characters and maps accented letters
' through ZnakyBezDiakritiky before writing one tab-indented tag. StrToFileUTF8 writes the
' finished text to INVOIC_<invoice number>.xml in the directory given to the constructor. Option
' Compare Text makes the = and <> string tests here, such as the "SK" and "VEU02" checks,
' case-insensitive.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO

Namespace EcoSun.Win.Fenrevel

Public Class ExportToXmlOrionVEF

    Inherits ExportToXML
    Private tempUserDirectory As String
    Private lPohodaFS As tDokladFS
    Private poradoveCislo As Integer
    Private pocetKodov As Integer
    ''' <summary>
    ''' Target file of the invoice written most recently; it is reassigned for each exported
    ''' invoice.
    ''' </summary>
    Private Subor As IO.FileInfo
    Private llake As Integer
    ''' <summary>
    ''' Output directory for every XML file, set once by the constructor and combined with each file
    ''' name.
    ''' </summary>
    Private DirS3 As String
    Private lTpoh As String

    ''' <summary>
    ''' lDirMRP is used as given, so a relative path resolves against the process working directory
    ''' when the FileInfo is built; tpoh is stored in lTpoh.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData, lDirMRP As String, tpoh As String)
        MyBase.New(lAplikaciaData)
        DirS3 = lDirMRP
        lTpoh = tpoh
    End Sub

    ''' <summary>
    ''' Nothing produces a user notice and False without writing anything. Any other collection,
    ''' even an empty one, goes to S3XmlBezHelpera, which returns True when it writes no file.
    ''' </summary>
    Public Function SpustitTXT(ByVal oznacene1 As XPCollectionSun) As Boolean
        If oznacene1 Is Nothing Then
            Info.Oznam("Žiadne doklady do XML pre ORION invoic.")
            Return False
        Else
            Return S3XmlBezHelpera(oznacene1)
        End If
    End Function

    ''' <summary>
    ''' Builds and writes one message per invoice with a non-zero number. The result is True when
    ''' nothing is written; otherwise it is the outcome of the last StrToFileUTF8 call, because
    ''' lReturn is replaced on each write.
    ''' </summary>
    Private Function S3XmlBezHelpera(ByVal oznacene1 As XPCollectionSun) As Boolean
        Dim lReturn As Boolean = True
        Dim lXml As IO.StringWriter
        Dim lCisla As Integer = 0
        ' The collection's session must be a UnitOfWorkEcoSun; DirectCast throws
        ' InvalidCastException otherwise, before any file is written.
        Dim xNastavenia As NastaveniaEcoSun = DirectCast(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia
        Dim aplikacia As AplikaciaDataEcosun = DirectCast(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun
        Dim VyrobcaKariet As tOrganizacia = Nothing

        VyrobcaKariet = DirectCast(xNastavenia.Global.VlastnaOrganizacia, tOrganizacia)
        Dim poradie As Integer = 0

        Dim mnozstvo As Decimal = 0
        Dim zosort1 As New SortingCollection
        zosort1.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))
        '
        Dim odberatelIC As String
        Dim odberatelIban As String
        Dim s3 As String
        ' Each element is cast to tDokladPEVE as the loop advances, so an element of another type
        ' stops the export with an exception after the files of earlier invoices have already been
        ' written.
        For Each FAkturka As tDokladPEVE In oznacene1
            lCisla += 1
            ' poradie counts the items written for the current invoice and feeds number_of_items,
            ' so it restarts at zero for every invoice.
            poradie = 0
            ' An invoice without a number (CisloFa = 0) gets no file and leaves the returned
            ' result unchanged.
            If FAkturka.CisloFa = 0 Then Continue For
            '=========================================
            Dim dodavatelic As String = FAkturka.VlastnaOrganizacia.EAN
            ' The sender is the own organization's EAN. odberatelIC starts as the customer's EDI
            ' billing place and goes to the header receiver and the BY and IV parties.
            ' odberatelIban starts from the same value and feeds only the DP party. Organizacia is
            ' dereferenced directly, so every invoice needs a customer.
            odberatelIC = FAkturka.Organizacia.EDIFakturacneMiesto
            odberatelIban = odberatelIC

            ' For the DP party, a non-empty customer EAN overrides the billing place, and the
            ' delivery-point EAN on the next check overrides both. Example with Lanrebex on,
            ' billing place B, customer EAN C and delivery-point EAN D: receiver B, DP party D.
            If FAkturka.Organizacia.EAN.IsNotEmpty Then odberatelIban = FAkturka.Organizacia.EAN
            '=====================================

            If FAkturka.AdresaDorucenia?.Prevadzka?.EAN?.IsNotEmpty Then odberatelIban = FAkturka.AdresaDorucenia.Prevadzka.EAN

            ' Without Lanrebex both identifiers fall back to the customer EAN, discarding the EDI
            ' billing place and the delivery-point EAN chosen above.
            If Not aplikacia.SpolocneAppDataEcoSun.Lanrebex Then
                odberatelIC = FAkturka.Organizacia.EAN
                odberatelIban = FAkturka.Organizacia.EAN
            End If
            '========================================
            lXml = New StringWriter
            ' Elements are written in exactly the order of the calls below, so moving a call moves
            ' the element in the output.
            lXml.WriteLine("<orion_message>")
            lXml.WriteLine(" <header>")

            Dim lDvojka As Boolean = True
            PridajVystupRiadok(lXml, "message_type", "INVOIC", 1)
            PridajVystupRiadok(lXml, "version", "3.0.0", 1)

            ' Creation date and time come from the local clock when the message is built, not from
            ' any invoice date.
            PridajVystupRiadok(lXml, "creation_date", Date.Now.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lXml, "creation_time", Date.Now.ToString("HH:mm"), 1)
            PridajVystupRiadok(lXml, "receiver", odberatelIC, 1)
            PridajVystupRiadok(lXml, "sender", dodavatelic, 1)
            lXml.WriteLine(" </header>")
            lXml.WriteLine(" <body>")
            lXml.WriteLine("   <message_header>")
            Dim lHlavna As Boolean = True
            PridajVystupRiadok(lXml, "doc_number", FAkturka.CisloFa.ToString(), 1)
            ' 380 and 381 are the EDIFACT document codes for invoice and credit note; Dobropis
            ' selects the credit-note code.
            PridajVystupRiadok(lXml, "doc_type", If(FAkturka.Dobropis = True, "381", "380"), 1)
            PridajVystupRiadok(lXml, "doc_function", "9", 1)
            ' issue_date uses DatumV and tax_date the tax-point date; despatch_date and
            ' delivery_date both take Datum.
            PridajVystupRiadok(lXml, "issue_date", FAkturka.DatumV.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lXml, "tax_date", FAkturka.DatumDanPln.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lXml, "despatch_date", FAkturka.Datum.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lXml, "delivery_date", FAkturka.Datum.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lXml, "invoice_period-start", "", 1)
            PridajVystupRiadok(lXml, "invoice_period-end", "", 1)
            PridajVystupRiadok(lXml, "due_date", FAkturka.DatumSplatnosti.ToString("yyyy-MM-dd"), 1)

            ' HOT maps to code 10; PP and every other form of payment map to 42, so only HOT
            ' changes the output.
            Select Case FAkturka.FormaUhrady
                Case eFormaUhrady.HOT
                    PridajVystupRiadok(lXml, "payment_means", "10", 1)
                Case eFormaUhrady.PP
                    PridajVystupRiadok(lXml, "payment_means", "42", 1)
                Case Else
                    PridajVystupRiadok(lXml, "payment_means", "42", 1)
            End Select
            ' With a currency record, the message sends its code, the exchange rate, its unit
            ' count and the invoice Datum as exchange date. Without one, the message declares EUR
            ' and leaves the rate fields empty.
            If FAkturka.Mena IsNot Nothing Then

                PridajVystupRiadok(lXml, "currency_code", FAkturka.Mena.KodMeny, 1)
                PridajVystupRiadok(lXml, "currency_target_code", "", 1)
                PridajVystupRiadok(lXml, "currency_exchange_rate", FAkturka.Kurz.ToStringInvariant(2, 2), 1)
                PridajVystupRiadok(lXml, "currency_rate_value", FAkturka.Mena.PocetMeny.ToString(), 1)
                PridajVystupRiadok(lXml, "currency_exchange_date", FAkturka.Datum.ToString("yyyy-MM-dd"), 1)
            Else
                PridajVystupRiadok(lXml, "currency_code", "EUR", 1)
                PridajVystupRiadok(lXml, "currency_target_code", "", 1)
                PridajVystupRiadok(lXml, "currency_exchange_rate", "", 1)
                PridajVystupRiadok(lXml, "currency_rate_value", "", 1)
                PridajVystupRiadok(lXml, "currency_exchange_date", "", 1)
            End If
            PridajVystupRiadok(lXml, "registration", FAkturka.Organizacia.ObchodnyRegister, 1)
            PridajVystupRiadok(lXml, "regulatory_information", "", 1)
            ' A VAT ID on the invoice whose first two characters are not SK marks reverse charge.
            ' For example, CZ123 adds the customer-pays-tax note and reverse_charge A, while SK123
            ' adds nothing. An empty ID skips the test.
            If FAkturka.ICDPH.IsNotEmpty Then
                If FAkturka.ICDPH.Substring(0, 2) <> "SK" Then
                    PridajVystupRiadok(lXml, "regulatory_information", "Daň odvede zákazník", 1)
                    PridajVystupRiadok(lXml, "reverse_charge", "A", 1)

                End If
            End If
            PridajVystupRiadok(lXml, "country_of_origin", "", 1)
            PridajVystupRiadok(lXml, "contract_number", "", 1)
            Dim lLine As Boolean = True
            PridajVystupRiadok(lXml, "order_number", "", 1)
            PridajVystupRiadok(lXml, "order_number_date", "", 1)
            PridajVystupRiadok(lXml, "order_number_time", "", 1)
            PridajVystupRiadok(lXml, "supplier_order_number", "", 1)
            PridajVystupRiadok(lXml, "supplier_order_number_date", "", 1)
            PridajVystupRiadok(lXml, "supplier_order_number_time", "", 1)
            Dim lPvpf As Boolean = True
            ' The despatch advice reuses the document's own number Cislo and its issue date, while
            ' the variable symbol further down uses CisloFa.
            PridajVystupRiadok(lXml, "despatch_advice_number", FAkturka.Cislo.ToString(), 1)
            PridajVystupRiadok(lXml, "despatch_advice_date", FAkturka.DatumV.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lXml, "despatch_advice_time", "", 1)
            PridajVystupRiadok(lXml, "receiving_advice_number", "", 1)
            PridajVystupRiadok(lXml, "receiving_advice_date", "", 1)
            PridajVystupRiadok(lXml, "receiving_advice_time", "", 1)
            PridajVystupRiadok(lXml, "reclamation_number", "", 1)
            PridajVystupRiadok(lXml, "date_of_reclamation", "", 1)
            Dim lReklamacie As Boolean = True
            PridajVystupRiadok(lXml, "previous_comdis_number", "", 1)
            PridajVystupRiadok(lXml, "previous_comdis_date", "", 1)
            PridajVystupRiadok(lXml, "previous_comdis_time", "", 1)
            Dim lPredpis As Boolean = True
            PridajVystupRiadok(lXml, "meaning_of_reference_number", "", 1)
            PridajVystupRiadok(lXml, "reference_number", "", 1)
            PridajVystupRiadok(lXml, "reference_number_date", "", 1)
            PridajVystupRiadok(lXml, "reference_number_time", "", 1)

            PridajVystupRiadok(lXml, "originators_reference", "", 1)
            PridajVystupRiadok(lXml, "originators_reference_date", "", 1)
            PridajVystupRiadok(lXml, "originators_reference_time", "", 1)
            PridajVystupRiadok(lXml, "reference_number_free", "", 1)
            PridajVystupRiadok(lXml, "reference_number_free_date", "", 1)
            PridajVystupRiadok(lXml, "reference_number_free_time", "", 1)

            Dim lReference As Boolean = True
            PridajVystupRiadok(lXml, "promotion_deal", "", 1)
            PridajVystupRiadok(lXml, "special_condition", "", 1)
            PridajVystupRiadok(lXml, "reason_of_issue", "", 1)
            PridajVystupRiadok(lXml, "discount_due_date", "", 1)
            PridajVystupRiadok(lXml, "discount_rate", "", 1)
            PridajVystupRiadok(lXml, "discount_amount", "", 1)
            Dim lControlPoints As Boolean = True
            ' Free texts 1 to 3 carry the note, bottom text and top text in that order; the
            ' remaining slots stay empty.
            PridajVystupRiadok(lXml, "free_text_1", FAkturka.PoznamkaText, 1)
            PridajVystupRiadok(lXml, "free_text_2", FAkturka.TextSpodnyText, 1)
            PridajVystupRiadok(lXml, "free_text_3", FAkturka.TextVrchnyText, 1)
            PridajVystupRiadok(lXml, "free_text_4", "", 1)
            PridajVystupRiadok(lXml, "free_text_5", "", 1)
            PridajVystupRiadok(lXml, "free_text_6", "", 1)
            PridajVystupRiadok(lXml, "free_text_7", "", 1)
            PridajVystupRiadok(lXml, "free_text_8", "", 1)
            PridajVystupRiadok(lXml, "free_text_9", "", 1)
            PridajVystupRiadok(lXml, "free_text_10", "", 1)
            PridajVystupRiadok(lXml, "orion_url", "", 1)

            ' The BY party is the buyer, identified by odberatelIC, with the customer's name,
            ' billing address, company ID and VAT ID.
            lXml.WriteLine("     <party>")
            PridajVystupRiadok(lXml, "party_qualifier", "BY", 1)
            Dim lZoznProdukty2 As Boolean = True
            PridajVystupRiadok(lXml, "party_id", odberatelIC, 1)
            PridajVystupRiadok(lXml, "party_description", "odberatel", 1)
            PridajVystupRiadok(lXml, "party_name", FAkturka.Organizacia?.Nazov, 1)
            PridajVystupRiadok(lXml, "street", FAkturka.Organizacia?.FakturacnaAdresa?.Ulica, 1)
            PridajVystupRiadok(lXml, "place", FAkturka.Organizacia?.FakturacnaAdresa?.Mesto, 1)
            PridajVystupRiadok(lXml, "postcode", FAkturka.Organizacia?.FakturacnaAdresa?.PSC, 1)
            PridajVystupRiadok(lXml, "country_code", FAkturka.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2, 1)
            PridajVystupRiadok(lXml, "country_name", FAkturka.Organizacia?.FakturacnaAdresa?.Stat?.Stat, 1)
            PridajVystupRiadok(lXml, "company_id", FAkturka.Organizacia?.ICO, 1)
            PridajVystupRiadok(lXml, "tax_id", FAkturka.Organizacia?.ICDPH, 1)
            PridajVystupRiadok(lXml, "contact_type", "", 1)
            PridajVystupRiadok(lXml, "contact_name", "", 1)
            PridajVystupRiadok(lXml, "contact_tel", "", 1)
            PridajVystupRiadok(lXml, "contact_fax", "", 1)
            PridajVystupRiadok(lXml, "contact_email", "", 1)
            lXml.WriteLine("     </party>")

            lXml.WriteLine("     <party>")
            PridajVystupRiadok(lXml, "party_qualifier", "DP", 1)
            Dim lDopravca As Boolean = True
            ' Without a delivery address, the DP party repeats the buyer's billing data. With one,
            ' it takes street, city, postcode and country from the delivery address and the
            ' premises' name, falling back to the customer name. Both branches identify the party
            ' by odberatelIban and keep the customer's company and VAT IDs.
            If FAkturka.AdresaDorucenia Is Nothing Then
                PridajVystupRiadok(lXml, "party_id", odberatelIban, 1)
                PridajVystupRiadok(lXml, "party_description", "odberatel", 1)
                PridajVystupRiadok(lXml, "party_name", FAkturka.Organizacia?.Nazov, 1)
                PridajVystupRiadok(lXml, "street", FAkturka.Organizacia?.FakturacnaAdresa?.Ulica, 1)
                PridajVystupRiadok(lXml, "place", FAkturka.Organizacia?.FakturacnaAdresa?.Mesto, 1)
                PridajVystupRiadok(lXml, "postcode", FAkturka.Organizacia?.FakturacnaAdresa?.PSC, 1)
                PridajVystupRiadok(lXml, "country_code", FAkturka.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2, 1)
                PridajVystupRiadok(lXml, "country_name", FAkturka.Organizacia?.FakturacnaAdresa?.Stat?.Stat, 1)
                PridajVystupRiadok(lXml, "company_id", FAkturka.Organizacia?.ICO, 1)
                PridajVystupRiadok(lXml, "tax_id", FAkturka.Organizacia?.ICDPH, 1)
                PridajVystupRiadok(lXml, "contact_type", "", 1)
                PridajVystupRiadok(lXml, "contact_name", "", 1)
                PridajVystupRiadok(lXml, "contact_tel", "", 1)
                PridajVystupRiadok(lXml, "contact_fax", "", 1)
                PridajVystupRiadok(lXml, "contact_email", "", 1)
            Else
                PridajVystupRiadok(lXml, "party_id", odberatelIban, 1)
                PridajVystupRiadok(lXml, "party_description", "odberatel", 1)
                If FAkturka.AdresaDorucenia.Prevadzka Is Nothing Then
                    PridajVystupRiadok(lXml, "party_name", FAkturka.Organizacia?.Nazov, 1)
                Else
                    PridajVystupRiadok(lXml, "party_name", FAkturka.AdresaDorucenia.Prevadzka.Nazov, 1)
                End If
                PridajVystupRiadok(lXml, "street", FAkturka.AdresaDorucenia?.Ulica, 1)
                PridajVystupRiadok(lXml, "place", FAkturka.AdresaDorucenia?.Mesto, 1)
                PridajVystupRiadok(lXml, "postcode", FAkturka.AdresaDorucenia?.PSC, 1)
                PridajVystupRiadok(lXml, "country_code", FAkturka.AdresaDorucenia?.Stat?.Skratka2, 1)
                PridajVystupRiadok(lXml, "country_name", FAkturka.AdresaDorucenia?.Stat?.Stat, 1)
                PridajVystupRiadok(lXml, "company_id", FAkturka.Organizacia?.ICO, 1)
                PridajVystupRiadok(lXml, "tax_id", FAkturka.Organizacia?.ICDPH, 1)
                PridajVystupRiadok(lXml, "contact_type", "", 1)
                PridajVystupRiadok(lXml, "contact_name", "", 1)
                PridajVystupRiadok(lXml, "contact_tel", "", 1)
                PridajVystupRiadok(lXml, "contact_fax", "", 1)
                PridajVystupRiadok(lXml, "contact_email", "", 1)

            End If
            lXml.WriteLine("     </party>")

            ' The IV party carries the same identifier, name and address as BY but has no contact
            ' fields.
            lXml.WriteLine("     <party>")
            PridajVystupRiadok(lXml, "party_qualifier", "IV", 1)
            Dim lVyrobca As Boolean = True
            PridajVystupRiadok(lXml, "party_id", odberatelIC, 1)
            PridajVystupRiadok(lXml, "party_description", "odberatel", 1)
            PridajVystupRiadok(lXml, "party_name", FAkturka.Organizacia?.Nazov, 1)
            PridajVystupRiadok(lXml, "street", FAkturka.Organizacia?.FakturacnaAdresa?.Ulica, 1)
            PridajVystupRiadok(lXml, "place", FAkturka.Organizacia?.FakturacnaAdresa?.Mesto, 1)
            PridajVystupRiadok(lXml, "postcode", FAkturka.Organizacia?.FakturacnaAdresa?.PSC, 1)
            PridajVystupRiadok(lXml, "country_code", FAkturka.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2, 1)
            PridajVystupRiadok(lXml, "country_name", FAkturka.Organizacia?.FakturacnaAdresa?.Stat?.Stat, 1)
            PridajVystupRiadok(lXml, "company_id", FAkturka.Organizacia?.ICO, 1)
            PridajVystupRiadok(lXml, "tax_id", FAkturka.Organizacia?.ICDPH, 1)
            lXml.WriteLine("     </party>")

            ' The SU party is the own organization, with its EAN as id plus its main account's
            ' IBAN and bank code; the invoice number doubles as variable symbol.
            lXml.WriteLine("     <party>")
            PridajVystupRiadok(lXml, "party_qualifier", "SU", 1)
            Dim lDodavatel As Boolean = True
            PridajVystupRiadok(lXml, "party_id", dodavatelic, 1)
            PridajVystupRiadok(lXml, "party_name", FAkturka.VlastnaOrganizacia?.Nazov, 1)
            PridajVystupRiadok(lXml, "party_description", "", 1)
            PridajVystupRiadok(lXml, "street", FAkturka.VlastnaOrganizacia?.FakturacnaAdresa?.Ulica, 1)
            PridajVystupRiadok(lXml, "place", FAkturka.VlastnaOrganizacia?.FakturacnaAdresa?.Mesto, 1)
            PridajVystupRiadok(lXml, "postcode", FAkturka.VlastnaOrganizacia?.FakturacnaAdresa?.PSC, 1)
            PridajVystupRiadok(lXml, "country_code", FAkturka.VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Skratka2, 1)
            PridajVystupRiadok(lXml, "country_name", FAkturka.VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Stat, 1)
            PridajVystupRiadok(lXml, "company_id", FAkturka.VlastnaOrganizacia?.ICO, 1)
            PridajVystupRiadok(lXml, "tax_id", FAkturka.VlastnaOrganizacia?.ICDPH, 1)
            PridajVystupRiadok(lXml, "contact_type", "", 1)
            PridajVystupRiadok(lXml, "contact_name", "", 1)
            PridajVystupRiadok(lXml, "contact_tel", "", 1)
            PridajVystupRiadok(lXml, "contact_fax", "", 1)
            PridajVystupRiadok(lXml, "contact_email", "", 1)
            PridajVystupRiadok(lXml, "account_number", FAkturka.VlastnaOrganizacia?.HlavnyUcet?.IBAN, 1)
            PridajVystupRiadok(lXml, "bank_code", FAkturka.VlastnaOrganizacia?.HlavnyUcet?.BankUstav?.Kod, 1)
            PridajVystupRiadok(lXml, "constant_symbol", FAkturka.KonstantnySymbol, 1)
            PridajVystupRiadok(lXml, "variable_symbol", FAkturka.CisloFa.ToString, 1)
            lXml.WriteLine("     </party>")


            ' The skonto block is emitted with every field empty.
            lXml.WriteLine("     <skonto>")
            Dim lSkonto As Boolean = True
            PridajVystupRiadok(lXml, "counter", "", 1)
            PridajVystupRiadok(lXml, "discount_due_date", "", 1)
            PridajVystupRiadok(lXml, "discount_rate", "", 1)
            PridajVystupRiadok(lXml, "discount_amount", "", 1)
            lXml.WriteLine("     </skonto>")
            lXml.WriteLine("   </message_header>")
            '==========================================================================

            lXml.WriteLine("   <line_items>")

            ' Items are written in PoradieRiadku order. item_number is that stored row number, not
            ' the running counter poradie, so gaps in the stored numbering show up in the output.
            For Each pol As tPolFS In FAkturka.Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
                poradie += 1
                mnozstvo += pol.Vydaj
                lXml.WriteLine(" <item>")
                PridajVystupRiadok(lXml, "item_number", pol.PoradieRiadku.ToStringInvariant(0, 0), 1)

                ' Product identifiers come from the stock card's catalog entry; both the supplier
                ' id and the SA additional id use the catalog Cislo.
                PridajVystupRiadok(lXml, "article_gtin", pol?.SkladKarta?.Katalog?.EAN, 1)
                PridajVystupRiadok(lXml, "article_id_supplier", pol?.SkladKarta?.Katalog?.Cislo, 1)
                PridajVystupRiadok(lXml, "article_id_buyer", pol?.SkladKarta?.Katalog?.KatalogoveCislo, 1)


                lXml.WriteLine("     <article_id_add>")
                PridajVystupRiadok(lXml, "article_id_type", "SA", 1)
                PridajVystupRiadok(lXml, "article_id_code", pol?.SkladKarta?.Katalog?.Cislo, 1)
                PridajVystupRiadok(lXml, "article_id_description", pol?.SkladKarta?.Katalog?.Nazov, 1)
                lXml.WriteLine("     </article_id_add>")

                PridajVystupRiadok(lXml, "article_name", pol.Nazov, 1)
                ' Service, VV service, goods and material cards map to Z, and note cards to O. Any
                ' other card type, or a line without a stock card, gives S.
                If pol.SkladKarta IsNot Nothing Then
                    Select Case pol.SkladKarta.Typ
                        Case eTypKarty.Sluzba
                            PridajVystupRiadok(lXml, "item_type", "Z", 1)
                        Case eTypKarty.SluzbaVV
                            PridajVystupRiadok(lXml, "item_type", "Z", 1)
                        Case eTypKarty.Tovar
                            PridajVystupRiadok(lXml, "item_type", "Z", 1)
                        Case eTypKarty.Poznamka
                            PridajVystupRiadok(lXml, "item_type", "O", 1)
                        Case eTypKarty.Materiál
                            PridajVystupRiadok(lXml, "item_type", "Z", 1)
                        Case Else
                            PridajVystupRiadok(lXml, "item_type", "S", 1)
                    End Select
                Else
                    PridajVystupRiadok(lXml, "item_type", "S", 1)
                End If
                ' Quantity, line totals and line VAT pass 3,3 to ToStringInvariant, while unit
                ' prices pass 2,2; allowance rate and total are fixed zeros.
                PridajVystupRiadok(lXml, "quantity", pol.Vydaj.ToStringInvariant(3, 3), 1)
                PridajVystupRiadok(lXml, "gross_price", pol.CenaDph.ToStringInvariant(2, 2), 1)
                PridajVystupRiadok(lXml, "allowance_rate", "0.000", 1)
                PridajVystupRiadok(lXml, "allowance_total", "0.00", 1)
                PridajVystupRiadok(lXml, "net_price", pol.CenaBezDph.ToStringInvariant(2, 2), 1)
                PridajVystupRiadok(lXml, "total_price", pol.SpoluBezDPH.ToStringInvariant(3, 3), 1)
                ' The line rate is dereferenced directly, so every line needs a VAT rate record.
                ' Line VAT is gross minus net: SpoluDPH 120.000 and SpoluBezDPH 100.000 give
                ' vat_total 20.000.
                PridajVystupRiadok(lXml, "vat_rate", pol.DphSadzba.Percento.ToStringInvariant(0, 0), 1)
                PridajVystupRiadok(lXml, "vat_total", (pol.SpoluDPH - pol.SpoluBezDPH).ToStringInvariant(3, 3), 1)
                PridajVystupRiadok(lXml, "total_price_vat", pol.SpoluDPH.ToStringInvariant(3, 3), 1)
                ' Unit and units per package are fixed to ks and 1 for every line, whatever the
                ' stock card says.
                PridajVystupRiadok(lXml, "unit", "ks", 1)
                PridajVystupRiadok(lXml, "number_of_units", "1", 1)
                PridajVystupRiadok(lXml, "country_of_origin", "", 1)
                PridajVystupRiadok(lXml, "delivery_date", FAkturka.Datum.ToString("yyyy-MM-dd"), 1)
                ' The order number and its date come from the linked source document reached
                ' through PolozkaPF.
                PridajVystupRiadok(lXml, "order_number", pol.PolozkaPF?.DokladODPFV?.VS_OBJ, 1)
                PridajVystupRiadok(lXml, "order_number_date", pol.PolozkaPF?.DokladODPFV.Datum.ToString("yyyy-MM-dd"), 1)
                PridajVystupRiadok(lXml, "supplier_order_number", "", 1)
                PridajVystupRiadok(lXml, "supplier_order_number_date", "", 1)
                PridajVystupRiadok(lXml, "despatch_advice_number", "", 1)
                PridajVystupRiadok(lXml, "despatch_advice_date", "", 1)
                PridajVystupRiadok(lXml, "receiving_advice_number", "", 1)
                PridajVystupRiadok(lXml, "receiving_advice_date", "", 1)
                ' Per-line reverse charge repeats the header's VAT-ID prefix test.
                If FAkturka.ICDPH.IsNotEmpty Then
                    If FAkturka.ICDPH.Substring(0, 2) <> "SK" Then
                        PridajVystupRiadok(lXml, "reverse_charge", "A", 1)
                    End If
                End If

                lXml.WriteLine(" </item>")
            Next
            lXml.WriteLine("   </line_items>")
            ' price_invoiced and remains_unsettled both take the invoice total Celkom, and
            ' items_price and taxable_amount both take the base Zaklad.
            lXml.WriteLine("   <summary>")
            Dim lSumar As Boolean = True
            PridajVystupRiadok(lXml, "number_of_items", poradie.ToString(), 1)
            PridajVystupRiadok(lXml, "total_quantity", mnozstvo.ToStringInvariant(2, 2), 1)
            PridajVystupRiadok(lXml, "price_invoiced", FAkturka.Celkom.ToStringInvariant(2, 2), 1)
            PridajVystupRiadok(lXml, "items_price", FAkturka.Zaklad.ToStringInvariant(2, 2), 1)
            PridajVystupRiadok(lXml, "taxable_amount", FAkturka.Zaklad.ToStringInvariant(2, 2), 1)
            PridajVystupRiadok(lXml, "remains_unsettled", FAkturka.Celkom.ToStringInvariant(2, 2), 1)
            PridajVystupRiadok(lXml, "rounding_difference", "0.00", 1)

            lXml.WriteLine("    <tax_details>")
            ' lcpVAT and lcpVAT2 count the reduced-rate and standard-rate records seen so far in
            ' this invoice, each starting at 1.
            Dim lcpVAT As Integer = 1
            Dim s As String = ""
            Dim lcpVAT2 As Integer = 1
            Dim s2 As String = ""
            ' One vat element is written per VAT record, in ascending rate order. Zero-rate
            ' records get group 2 when the fulfilment code is VEU02, otherwise 0. Reduced and
            ' standard rates are numbered separately: the first of each type gets 1 or 2, and
            ' later ones append their position. For example, reduced rates 5 and 10 give 1 and
            ' 1.2. Other rate types write no vat_group.
            For Each lVatPolozka As tDph In FAkturka.DphPolozky.Cast(Of tDph)().OrderBy(Function(x) x.DphSadzba.Percento)

                lXml.WriteLine("    <vat>")
                Select Case lVatPolozka.DphSadzba.TypDph
                    Case eDphTyp.Nulová
                        If lVatPolozka.DphPlnenie.Kod = "VEU02" Then
                            PridajVystupRiadok(lXml, "vat_group", "2", 1)
                        Else
                            PridajVystupRiadok(lXml, "vat_group", "0", 1)
                        End If
                    Case eDphTyp.Znížená
                        If lcpVAT = 1 Then
                            PridajVystupRiadok(lXml, "vat_group", "1", 1)
                        Else
                            ' On the second reduced record lcpVAT is 2, so s becomes 1.2.
                            s = "1." & lcpVAT.ToString
                            PridajVystupRiadok(lXml, "vat_group", s, 1)
                        End If
                        lcpVAT += 1
                    Case eDphTyp.Základná
                        If lcpVAT2 = 1 Then
                            PridajVystupRiadok(lXml, "vat_group", "2", 1)
                        Else
                            s2 = "2." & lcpVAT2.ToString
                            PridajVystupRiadok(lXml, "vat_group", s2, 1)
                        End If
                        lcpVAT2 += 1
                End Select

                PridajVystupRiadok(lXml, "vat_basis", lVatPolozka.Zaklad.ToStringInvariant(2, 2), 1)
                PridajVystupRiadok(lXml, "vat_rate", lVatPolozka.DphSadzba.Percento.ToStringInvariant(2, 2), 1)
                PridajVystupRiadok(lXml, "vat_total", lVatPolozka.Dph.ToStringInvariant(2, 2), 1)
                ' VEU02 records also carry reverse_charge A, matched without regard to case.
                If lVatPolozka.DphPlnenie.Kod = "VEU02" Then
                    PridajVystupRiadok(lXml, "reverse_charge", "A", 1)
                End If
                lXml.WriteLine("     </vat>")
            Next
            ' After the per-rate elements, a document-level vat_total from FAkturka.Dph closes the
            ' breakdown; excise_duty is written as zero.
            PridajVystupRiadok(lXml, "vat_total", FAkturka.Dph.ToStringInvariant(2, 2), 1)
            PridajVystupRiadok(lXml, "excise_duty", "0.000", 1)
            lXml.WriteLine("    </tax_details>")
            lXml.WriteLine("   </summary>")
            lXml.WriteLine(" </body>")
            lXml.WriteLine("</orion_message>")

            ' The file name depends only on CisloFa, so two invoices with the same number in one
            ' run write the same path, and the later one replaces the earlier file.
            s3 = "INVOIC_" & FAkturka.CisloFa.ToString & ".xml"
            Subor = New FileInfo(Path.Combine(DirS3, s3))
            ' StrToFileUTF8 is called without the append flag, so an existing file of that name is
            ' overwritten. A write failure sets lReturn to False, but the loop continues with the
            ' next invoice.
            lReturn = StrToFileUTF8(lXml.ToString(), Subor.FullName)
        Next
        S3XmlBezHelpera = lReturn
    End Function

    ''' <summary>
    ''' Uloženie stringu do textového súboru.
    ''' </summary>
    ''' <param name="Text">String</param>
    ''' <param name="Subor">Nový súbor</param>
    ''' <param name="PridavatNaKoniecSuboru">Ak je parameter True tak sa pripisuje na koniec súboru, ak je False prepisuje sa.</param>
    ''' <returns>Boolean</returns>
    Public Shared Function StrToFileUTF8(ByVal Text As String, ByVal Subor As String, Optional ByVal PridavatNaKoniecSuboru As Boolean = False) As Boolean
        Dim xSubor As FileInfo = New FileInfo(Subor)
        Dim xWriter As StreamWriter
        Dim xOK As Boolean = True
        Try
            ' The StreamWriter creates or truncates the file, or appends when
            ' PridavatNaKoniecSuboru is True. The UTF-8 encoding from GetEncoding writes a
            ' byte-order mark when it starts a new file.
            xWriter = New StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.GetEncoding("utf-8"))
            xWriter.Write(Text)
            xWriter.Close()
        Catch ex As Exception
            ' Any exception, such as a missing directory or denied access, is swallowed and
            ' reported only as False; the caller gets no message text.
            xOK = False
        End Try
        StrToFileUTF8 = xOK
    End Function

    ''' <summary>
    ''' Writes one line: pPocetTAB tab characters, then &lt;tag&gt;value&lt;/tag&gt;. Every call in
    ''' this class passes 1, so each element sits one tab in, whatever its nesting.
    ''' </summary>
    Private Sub PridajVystupRiadok(ByRef pVystup As IO.StringWriter, ByVal pTag As String, ByVal pHodnota As String, Optional ByVal pPocetTAB As Integer = 1)
        pHodnota.IfEmpty(String.Empty)
        ' Markup characters and # are replaced by text rather than escaped, so the value cannot
        ' break the element. & goes first so that later replacements add no new ampersands.
        ' Example: A&B <1> becomes A and B  lt 1 gt .
        pHodnota = pHodnota.Replace("&", " and ").Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ").Replace("""", "-")
        ' Accented letters are mapped after the replacements; the tag name itself is written
        ' unchanged.
        Dim xVstup As String = ZnakyBezDiakritiky(pHodnota)
        pVystup.WriteLine(String.Format("{0}<{1}>{2}</{3}>", StrDup(pPocetTAB, vbTab), pTag, xVstup, pTag))
    End Sub

    Public Function ZnakyBezDiakritiky(ByVal lPovodneZnaky As String) As String
        Dim lZnaky As String = String.Empty
        lZnaky = lPovodneZnaky
        ' lOdkial and lKam are paired by position and have the same length of 17 characters, so Ř
        ' goes with R and ß with s. Both strings must stay aligned when characters are added.
        Dim lOdkial As String = "ŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
        Dim lKam As String = "RUulsESLlesYuoOUs"
        lZnaky = Retazce.ChrTran(lZnaky, lOdkial, lKam)
        ZnakyBezDiakritiky = lZnaky
    End Function

End Class

End Namespace
