' Exports selected invoice documents as standalone Oberon-format XML files, one file per document,
' into the directory given to the constructor. SpustitTXT is the entry point: it rejects a Nothing
' collection and, by the tpoh value passed at construction, sends every document either to
' OberonXmlBezHelperaVE, which builds an InvoicesIssued record, or to OberonXmlBezHelpera, which
' builds an InvoicesReceived record. Both builders append text to a fresh StringWriter per
' document and route most values through PridajVystupRiadok, which replaces XML-sensitive
' characters and some diacritics before wrapping the value in a tag. Each finished string is
' written by StrToFileUTF8 to a file named from the document's two numbers, overwriting any
' earlier file of that name. Option Compare Text makes every string comparison here
' case-insensitive, including the tpoh and variable-symbol checks.
Option Compare Text

Imports System.IO
Imports System.Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Subclass of ExportToXML that writes invoices for import into Oberon; callers create it with
    ''' the application data, target directory and variant, then call SpustitTXT with a selection.
    ''' Subor, DirMRP and lTpoh carry state from the constructor to the builders.
    ''' </summary>
    Public Class ExportToXmlOberon
        Inherits ExportToXML


        Private tempUserDirectory As String
        Private lPohodaFS As tDokladFS
        Private poradoveCislo As Integer
        Private pocetKodov As Integer
        ''' <summary>
        ''' Reassigned for each written document, so after an export it refers to the last file
        ''' produced.
        ''' </summary>
        Private Subor As IO.FileInfo
        Private llake As Integer
        ''' <summary>
        ''' Target directory; each file name is joined to it with Path.Combine, and FileInfo
        ''' resolves a relative value against the process's current directory.
        ''' </summary>
        Private DirMRP As String
        ''' <summary>
        ''' Variant selector read only by SpustitTXT: "VE" in any letter case, because of Option
        ''' Compare Text, picks the issued-invoice layout, and every other value picks the
        ''' received-invoice layout.
        ''' </summary>
        Private lTpoh As String

        ''' <summary>
        ''' Passes the application data to the ExportToXML base and stores the output directory and
        ''' the variant for later SpustitTXT calls.
        ''' </summary>
        Public Sub New(ByVal lAplikaciaData As AplikaciaData, ByVal lDirMRP As String, tpoh As String)
            MyBase.New(lAplikaciaData)

            DirMRP = lDirMRP
            lTpoh = tpoh

        End Sub
        ''' <summary>
        ''' Returns False with a user message only when the collection itself is Nothing; an empty
        ''' collection passes through and yields True without writing any file. The layout is chosen
        ''' once for the whole selection from lTpoh, not from each document's Tpoh, so both builders
        ''' can meet documents of any type and branch on the type inside.
        ''' </summary>
        Public Function SpustitTXT(ByVal oznacene1 As XPCollectionSun) As Boolean

            If oznacene1 Is Nothing Then


                Info.Oznam("Žiadne doklady do XML pre Oberon.")
                Return False
            Else
                If lTpoh = "VE" Then
                    Return OberonXmlBezHelperaVE(oznacene1)
                Else
                    Return OberonXmlBezHelpera(oznacene1)
                End If

            End If
        End Function

        ''' <summary>
        ''' Builds and writes one InvoicesReceived XML file per document. The returned value is the
        ''' result of the last StrToFileUTF8 call only, and it stays True when every document is
        ''' skipped.
        ''' </summary>
        Private Function OberonXmlBezHelpera(ByVal oznacene1 As XPCollectionSun) As Boolean
            Dim rc As Boolean = True
            Dim pVystupSubor As StringWriter
            Dim pocitadlo As Integer = 0
            ' The collection must belong to a UnitOfWorkEcoSun session, or CType throws
            ' InvalidCastException; the settings reached through that session supply the own
            ' organization.
            Dim lNastavenia As NastaveniaEcoSun = CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia
            Dim VlastnaOrganizacia As tOrganizacia = Nothing

            ' Own organization, used for the header company name and for the Company and Branch
            ' blocks of every record.
            VlastnaOrganizacia = lNastavenia.Global.VlastnaOrganizacia
            Dim sc As New SortingCollection
            sc.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))

            ' The For Each casts each element to tDokladFS; PE documents are further cast to
            ' tDokladPE to read their variable symbol.
            For Each lDoklad As tDokladFS In oznacene1
                pocitadlo += 1
                ' PE documents without a variable symbol produce no file, because their record
                ' number, Document_Number, Number_DeliveryNote and Symbol_Variable would all be
                ' empty. In Visual Basic a Nothing string also compares equal to "", so a missing
                ' VS is skipped as well.
                If lDoklad.Tpoh = eTpoh.PE AndAlso CType(CObj(lDoklad), tDokladPE).VS = "" Then
                    Continue For
                End If


                ' A fresh writer per document keeps each output self-contained: one declaration,
                ' one OBERON root and exactly one Record.
                pVystupSubor = New StringWriter
                ' The declared utf-8 matches the encoding StrToFileUTF8 uses when the text is
                ' saved.
                pVystupSubor.WriteLine("<?xml version=""1.0"" encoding=""utf-8""?>")

                ' Obalová značka /Záložka Head
                pVystupSubor.WriteLine("<OBERON>")
                ' Definícia začiatku záložky Head
                pVystupSubor.WriteLine(" <Header>")

                ' Fixed document type code and its description, written as literal lines so they
                ' skip PridajVystupRiadok's character replacement.
                pVystupSubor.WriteLine("   <DocumentType>101</DocumentType>")
                pVystupSubor.WriteLine("   <DocumentTypeText>Export/import dokumentu (faktúra, objednávka, výdajka, príjemka ...)</DocumentTypeText>")
                ' Export timestamp, taken when each document is built, as day.month.year
                ' hour:minute:second.
                PridajVystupRiadok(pVystupSubor, "DocumentDateTime", Date.Now.ToString("dd.MM.yyyy HH:mm:ss"))
                PridajVystupRiadok(pVystupSubor, "CompanyName", VlastnaOrganizacia.Nazov)
                ' Login name of the current user of the application data attached to the
                ' collection's session.
                PridajVystupRiadok(pVystupSubor, "User", CType(CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun, AplikaciaData).AktualnyUzivatel.LoginMeno)
                ' Format version values are fixed literals, the same in both builders, and are not
                ' read from settings.
                PridajVystupRiadok(pVystupSubor, "OBERONVersion", "Február/2025")
                PridajVystupRiadok(pVystupSubor, "OBERONVersionDB", "491")
                pVystupSubor.WriteLine(" </Header>")

                pVystupSubor.WriteLine(" <Data>")

                pVystupSubor.WriteLine("   <!-- Kniha záväzkov -->")

                ' InvoicesReceived holds the received-invoice book; the issued builder writes
                ' InvoicesIssued instead.
                pVystupSubor.WriteLine("   <InvoicesReceived>")

                ' Record number by document type: VE and any type other than PE use the internal
                ' number Cislo, and PE uses the variable symbol VS. For example a PE document with
                ' VS 4471003 gets Record Number="4471003".
                If lDoklad.Tpoh = eTpoh.VE Then
                    pVystupSubor.WriteLine(String.Format("     <Record Number=""{0}"">", lDoklad.Cislo.ToString))
                    PridajVystupRiadok(pVystupSubor, "Document_Number", lDoklad.Cislo.ToString)

                ElseIf lDoklad.Tpoh = eTpoh.PE Then
                    ' String.Format puts the VS into the attribute without PridajVystupRiadok's
                    ' replacement, so it appears exactly as stored.
                    pVystupSubor.WriteLine(String.Format("     <Record Number=""{0}"">", CType(CObj(lDoklad), tDokladPE).VS))
                    PridajVystupRiadok(pVystupSubor, "Document_Number", CType(CObj(lDoklad), tDokladPE).VS)

                Else
                    pVystupSubor.WriteLine(String.Format("     <Record Number=""{0}"">", lDoklad.Cislo.ToString))
                    PridajVystupRiadok(pVystupSubor, "Document_Number", lDoklad.Cislo.ToString)

                End If
                ' The external order number goes out raw through WriteLine, not through
                ' PridajVystupRiadok, and becomes an empty element when absent.
                If lDoklad.CisloExternejOBJ IsNot Nothing Then
                    pVystupSubor.WriteLine(String.Format("    <Document_Number_External>{0}</Document_Number_External>", lDoklad.CisloExternejOBJ.ToString))
                Else

                    pVystupSubor.WriteLine("    <Document_Number_External/>")

                End If

                pVystupSubor.WriteLine("    <Document_Type>Faktúra</Document_Type>")
                ' Document and delivery dates both come from Datum; the due date and the tax point
                ' date come from their own fields, all as dd.MM.yyyy.
                PridajVystupRiadok(pVystupSubor, "Date_Document", lDoklad.Datum.ToString("dd.MM.yyyy"))
                PridajVystupRiadok(pVystupSubor, "Date_Delivery", lDoklad.Datum.ToString("dd.MM.yyyy"))
                PridajVystupRiadok(pVystupSubor, "Date_Expiration", lDoklad.DatumSplatnosti.ToString("dd.MM.yyyy"))
                PridajVystupRiadok(pVystupSubor, "Date_VAT", lDoklad.DatumDanPln.ToString("dd.MM.yyyy"))
                ' Delivery note number follows the same type-based choice as the record number.
                If lDoklad.Tpoh = eTpoh.VE Then
                    PridajVystupRiadok(pVystupSubor, "Number_DeliveryNote", lDoklad.Cislo.ToString)

                ElseIf lDoklad.Tpoh = eTpoh.PE Then
                    PridajVystupRiadok(pVystupSubor, "Number_DeliveryNote", CType(CObj(lDoklad), tDokladPE).VS)

                Else
                    PridajVystupRiadok(pVystupSubor, "Number_DeliveryNote", lDoklad.Cislo.ToString)

                End If
                ' Order, coding, classification, persons and subject are not exported; they are
                ' written as empty elements or a fixed 0.
                pVystupSubor.WriteLine("    <Number_Order/>")
                pVystupSubor.WriteLine("    <AccountCoding_Number>0</AccountCoding_Number>")
                pVystupSubor.WriteLine("    <Document_Classification/>")
                pVystupSubor.WriteLine("    <Person_Registered/>")
                pVystupSubor.WriteLine("    <Person_Recipient/>")
                pVystupSubor.WriteLine("    <Subject/>")
                ' Fixed VAT treatment text, the same for every received record whatever rates its
                ' lines carry.
                PridajVystupRiadok(pVystupSubor, "VAT_Type", "Odpočítanie dane (tuzemsko) § 51 ods.1 písm. a) - plný odpočet [20,21]")
                pVystupSubor.WriteLine("    <VAT_ApplyByPayment>0</VAT_ApplyByPayment>")
                pVystupSubor.WriteLine("    <VAT_KV_Section>-1</VAT_KV_Section>")
                ' These CDATA sections hold a single space instead of being empty elements.
                pVystupSubor.WriteLine("    <Document_Text><![CDATA[ ]]></Document_Text>")
                pVystupSubor.WriteLine("    <Notice><![CDATA[ ]]></Notice>")
                pVystupSubor.WriteLine("    <Payment_Method><![CDATA[ ]]></Payment_Method>")
                pVystupSubor.WriteLine("    <Bank_Account/>")

                ' Variable symbol follows the same rule again: VE and other types get Cislo, and
                ' PE gets its VS.
                If lDoklad.Tpoh = eTpoh.VE Then
                    PridajVystupRiadok(pVystupSubor, "Symbol_Variable", lDoklad.Cislo.ToString)

                ElseIf lDoklad.Tpoh = eTpoh.PE Then
                    PridajVystupRiadok(pVystupSubor, "Symbol_Variable", CType(CObj(lDoklad), tDokladPE).VS)

                Else
                    PridajVystupRiadok(pVystupSubor, "Symbol_Variable", lDoklad.Cislo.ToString)

                End If

                pVystupSubor.WriteLine("    <Symbol_Constant/>")

                pVystupSubor.WriteLine("    <DocumentTotal>")
                ' Currency code falls back to "EUR" when the document has no currency; the
                ' DiscountValue and CurrencyTotal attributes say EUR in every case.
                If lDoklad.Mena IsNot Nothing Then
                    PridajVystupRiadok(pVystupSubor, "DocumentCurrencyCode", lDoklad.Mena.KodMeny)

                Else
                    PridajVystupRiadok(pVystupSubor, "DocumentCurrencyCode", "EUR")

                End If
                PridajVystupRiadok(pVystupSubor, "DiscountPercento", "0")
                ' Written without indentation and with a literal value; together with
                ' DiscountPercento and each item's Discount, the discount is always zero in this
                ' export.
                pVystupSubor.WriteLine("<DiscountValue CurrencyCode=""EUR"">0</DiscountValue>")


                pVystupSubor.WriteLine("     <CurrencyTotal CurrencyCode=""EUR"">")
                PridajVystupRiadok(pVystupSubor, "Rounding", "0")

                ' Total and ToPay both carry the document's Celkom, and PaymentAdvance is fixed at
                ' 0, so no advance is deducted.
                PridajVystupRiadok(pVystupSubor, "Total", lDoklad.Celkom.ToStringInvariant(2, 2))
                PridajVystupRiadok(pVystupSubor, "PaymentAdvance", "0")
                PridajVystupRiadok(pVystupSubor, "ToPay", lDoklad.Celkom.ToStringInvariant(2, 2))
                ' One TaxSubtotal per distinct VAT percentage. Lines are first ordered by
                ' PoradieRiadku, and GroupBy keeps groups in order of first appearance, so
                ' subtotals follow the rates as the invoice first meets them. Each line must have
                ' a DphSadzba here, because the key reads its Percento directly.
                For Each tableRecordsByGroup As IGrouping(Of Decimal, tPolFS) In (From poz As tPolFS In lDoklad.Polozky Order By poz.PoradieRiadku).GroupBy(Function(x) x.DphSadzba.Percento)
                    Dim TaxableAmount As Decimal = 0
                    Dim TaxAmount As Decimal = 0
                    Dim TotalWithVAT As Decimal = 0
                    Dim OriginalTaxableAmount As Decimal = 0
                    Dim OriginalTaxAmount As Decimal = 0
                    Dim Percento As Decimal = 0
                    For Each lPol As tPolFS In tableRecordsByGroup
                        ' A line's quantity is Vydaj + Prijem, and multiplying it by the unit
                        ' price without VAT gives the line's base.
                        TaxAmount += (lPol.Vydaj + lPol.Prijem) * lPol.CenaBezDph
                        ' Tax is the base divided by 100 times the rate. Example: lines of 2 ×
                        ' 10.00 and 1 × 5.00 at 20 give a base of 25.00 and a tax of 25.00 / 100 ×
                        ' 20 = 5.00.
                        OriginalTaxAmount += ((lPol.Vydaj + lPol.Prijem) * lPol.CenaBezDph) / 100 * lPol.DphSadzba.Percento

                        TaxableAmount += lPol.Vydaj
                        OriginalTaxableAmount += lPol.Prijem
                        TotalWithVAT += lPol.CenaBezDph
                        ' Percento ends as the rate of the group's last line, which equals the
                        ' group key.
                        Percento = lPol.DphSadzba.Percento
                    Next
                    pVystupSubor.WriteLine("      <TaxSubtotal>")
                    ' TaxRate uses Decimal.ToString(), which follows the current culture, while
                    ' the amounts use ToStringInvariant. The TaxableAmount element receives the
                    ' summed base and the TaxAmount element the summed tax, both formatted with
                    ' (3, 3).
                    PridajVystupRiadok(pVystupSubor, "TaxRate", Percento.ToString())
                    PridajVystupRiadok(pVystupSubor, "TaxableAmount", TaxAmount.ToStringInvariant(3, 3))
                    PridajVystupRiadok(pVystupSubor, "TaxAmount", OriginalTaxAmount.ToStringInvariant(3, 3))
                    pVystupSubor.WriteLine("      </TaxSubtotal>")
                Next

                pVystupSubor.WriteLine("     </CurrencyTotal>")
                pVystupSubor.WriteLine("    </DocumentTotal>")
                pVystupSubor.WriteLine("    <Company>")
                ' Company describes the own organization; when it is Nothing, empty Name and
                ' identifier elements are written instead.
                If VlastnaOrganizacia IsNot Nothing Then
                    PridajVystupRiadok(pVystupSubor, "Name", VlastnaOrganizacia.Nazov)

                    pVystupSubor.WriteLine("      <Address_Residence>")
                    If VlastnaOrganizacia?.FakturacnaAdresa IsNot Nothing Then
                        ' Empty address parts are written as "", and the postal code loses its
                        ' spaces, so "811 01" is written as "81101".
                        PridajVystupRiadok(pVystupSubor, "Street", If(VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo.IsEmpty, "", VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo))
                        PridajVystupRiadok(pVystupSubor, "PostalCode", If(VlastnaOrganizacia.FakturacnaAdresa.PSC.IsEmpty, "", VlastnaOrganizacia.FakturacnaAdresa.PSC.Replace(" ", "")))
                        PridajVystupRiadok(pVystupSubor, "City", If(VlastnaOrganizacia.FakturacnaAdresa.Mesto.IsEmpty, "", VlastnaOrganizacia.FakturacnaAdresa.Mesto))
                    Else
                        ' Without a billing address the own organization still gets three empty
                        ' address elements.
                        PridajVystupRiadok(pVystupSubor, "Street_Name_Full", "")
                        PridajVystupRiadok(pVystupSubor, "Postal_Code", "")
                        PridajVystupRiadok(pVystupSubor, "City", "")
                    End If
                    pVystupSubor.WriteLine("      </Address_Residence>")
                    ' The three identifiers go to IdentificationNumber, IdentificationNumber_Tax
                    ' and IdentificationNumber_VAT in that order, through the same character
                    ' replacement as all other values.
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber", VlastnaOrganizacia.ICO)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_Tax", VlastnaOrganizacia.DIC)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_VAT", VlastnaOrganizacia.ICDPH)

                Else

                    PridajVystupRiadok(pVystupSubor, "Name", "")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber", "")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_Tax", "")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_VAT", "")
                End If

                ' Branch repeats the own organization's name, followed by its BriletorCislo as the
                ' customs office number.
                If VlastnaOrganizacia IsNot Nothing Then
                    pVystupSubor.WriteLine("      <Branch>")
                    PridajVystupRiadok(pVystupSubor, "Name", VlastnaOrganizacia.Nazov)
                    pVystupSubor.WriteLine("      </Branch>")
                    PridajVystupRiadok(pVystupSubor, "CustomsOffice_Number_BRILETOR", VlastnaOrganizacia.BriletorCislo)
                Else
                    PridajVystupRiadok(pVystupSubor, "Branch_Name", "")
                    PridajVystupRiadok(pVystupSubor, "CustomsOffice_Number_BRILETOR", "")

                End If
                pVystupSubor.WriteLine("    </Company>")
                pVystupSubor.WriteLine("    <BusinessPartner >")
                ' Business partner is the document's Organizacia; without one, every partner
                ' identity field is written as "-".
                If lDoklad.Organizacia IsNot Nothing Then
                    PridajVystupRiadok(pVystupSubor, "Name", lDoklad.Organizacia.Nazov)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber", lDoklad.Organizacia.ICO)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_Tax", lDoklad.Organizacia.DIC)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_VAT", lDoklad.Organizacia.ICDPH)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_BRILETOR", lDoklad.Organizacia.BriletorCislo)

                Else
                    PridajVystupRiadok(pVystupSubor, "Name", "-")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber", "-")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_Tax", "-")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_VAT", "-")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_BRILETOR", "-")
                End If


                pVystupSubor.WriteLine("      <Address_Residence >")
                ' The partner address comes from the document's own FakturacnaAdresa, whether or
                ' not Organizacia is set, with the same empty-value and postal-code handling as
                ' the company address.
                If lDoklad.FakturacnaAdresa IsNot Nothing Then
                    PridajVystupRiadok(pVystupSubor, "Street", If(lDoklad.FakturacnaAdresa.UlicaPlusCislo.IsEmpty, "", lDoklad.FakturacnaAdresa.UlicaPlusCislo))
                    PridajVystupRiadok(pVystupSubor, "PostalCode", If(lDoklad.FakturacnaAdresa.PSC.IsEmpty, "", lDoklad.FakturacnaAdresa.PSC.Replace(" ", "")))
                    PridajVystupRiadok(pVystupSubor, "City", If(lDoklad.FakturacnaAdresa.Mesto.IsEmpty, "", lDoklad.FakturacnaAdresa.Mesto))
                Else
                    PridajVystupRiadok(pVystupSubor, "Street", "")
                    PridajVystupRiadok(pVystupSubor, "PostalCode", "")
                    PridajVystupRiadok(pVystupSubor, "City", "")
                End If

                pVystupSubor.WriteLine("      </Address_Residence >")
                pVystupSubor.WriteLine("    </BusinessPartner >")
                pVystupSubor.WriteLine("        <Items>")


                ' One Item per document line, in PoradieRiadku order, the same order used for the
                ' tax groups.
                For Each lPol As tPolFS In (From poz As tPolFS In lDoklad.Polozky Order By poz.PoradieRiadku)

                    pVystupSubor.WriteLine("          <Item>")
                    ' Item number is the catalog number when the stock card has a catalog entry,
                    ' otherwise the line's own Cislo.
                    PridajVystupRiadok(pVystupSubor, "Number", If(lPol.SkladKarta.Katalog Is Nothing, lPol.Cislo, lPol.SkladKarta.Katalog.Cislo))
                    ' Name and Notice share one fallback chain: Popis if not empty, else Nazov,
                    ' else the catalog name when a stock card exists, else "".
                    PridajVystupRiadok(pVystupSubor, "Name", If(lPol.Popis.IsNotEmpty, lPol.Popis, If(lPol.Nazov.IsNotEmpty, lPol.Nazov, If(lPol.SkladKarta Is Nothing, "", lPol.SkladKarta.Katalog.Nazov))))
                    PridajVystupRiadok(pVystupSubor, "Notice", If(lPol.Popis.IsNotEmpty, lPol.Popis, If(lPol.Nazov.IsNotEmpty, lPol.Nazov, If(lPol.SkladKarta Is Nothing, "", lPol.SkladKarta.Katalog.Nazov))))
                    ' Unit code comes from the catalog's unit or the line's unit; the ?. operator
                    ' yields Nothing when that unit is missing.
                    PridajVystupRiadok(pVystupSubor, "Unit", If(lPol.SkladKarta.Katalog Is Nothing, lPol.MJ?.Kod, lPol.SkladKarta.Katalog.MJ?.Kod))
                    ' VAT_Rate is the percentage formatted by ToStringInvariant(0, 0), or "" when
                    ' the line has no rate.
                    PridajVystupRiadok(pVystupSubor, "VAT_Rate", If(lPol.DphSadzba Is Nothing, "", lPol.DphSadzba.Percento.ToStringInvariant(0, 0)))
                    ' Line totals multiply the quantity by the unit prices. Example: quantity 3 at
                    ' 12.5 without VAT and 15 with VAT gives Price_WithoutVAT 37.5 and
                    ' Price_WithVAT 45.
                    PridajVystupRiadok(pVystupSubor, "Price_WithoutVAT", ((lPol.Vydaj + lPol.Prijem) * lPol.CenaBezDph).ToStringInvariant(3, 3))

                    PridajVystupRiadok(pVystupSubor, "Price_WithoutVAT_Unit", lPol.CenaBezDph.ToStringInvariant(3, 3))

                    PridajVystupRiadok(pVystupSubor, "Price_WithVAT", ((lPol.Vydaj + lPol.Prijem) * lPol.CenaDph).ToStringInvariant(3, 3))
                    PridajVystupRiadok(pVystupSubor, "Price_WithVAT_Unit", lPol.CenaDph.ToStringInvariant(3, 3))

                    ' Equal to Price_WithVAT, since no discount is applied anywhere in this
                    ' export.
                    PridajVystupRiadok(pVystupSubor, "Price_WithVAT_WithoutDiscount", ((lPol.Vydaj + lPol.Prijem) * lPol.CenaDph).ToStringInvariant(3, 3))
                    PridajVystupRiadok(pVystupSubor, "Price_WithVAT_Unit_Other", "0")
                    ' Quantity is Prijem when Vydaj is zero, otherwise Vydaj; for example Vydaj 0
                    ' and Prijem 4 writes 4.
                    PridajVystupRiadok(pVystupSubor, "Amount_Unit", If(lPol.Vydaj = 0, lPol.Prijem.ToStringInvariant(2, 2), lPol.Vydaj.ToStringInvariant(2, 2)))
                    ' Bar code is the catalog EAN, or "-" for lines whose stock card has no
                    ' catalog entry.
                    PridajVystupRiadok(pVystupSubor, "BarCode", If(lPol.SkladKarta.Katalog Is Nothing, "-", lPol.SkladKarta.Katalog.EAN))
                    ' Cash register, customs tariff and CP codes are written as empty elements for
                    ' every item.
                    pVystupSubor.WriteLine("    <CashRegisterCode/>")
                    pVystupSubor.WriteLine("    <CustomsTariffCode/>")
                    pVystupSubor.WriteLine("    <CP/>")
                    PridajVystupRiadok(pVystupSubor, "Discount", "0")
                    ' Present only in the received layout; the issued builder ends each Item after
                    ' Discount.
                    pVystupSubor.WriteLine("    <ItemCalculateType>0</ItemCalculateType>")
                    pVystupSubor.WriteLine("          </Item>")
                Next
                pVystupSubor.WriteLine("        </Items>")

                pVystupSubor.WriteLine("     </Record>")

                pVystupSubor.WriteLine("   </InvoicesReceived>")

                pVystupSubor.WriteLine(" </Data>")

                pVystupSubor.WriteLine("</OBERON>")

                ' The file name joins Cislo and CisloFa: Cislo 125 and CisloFa 3007 give
                ' Oberon_DL_125_FV_3007.xml. The write does not append, so a later export of the
                ' same document replaces the file.
                Dim lMeno As String = "Oberon_DL_" & lDoklad.Cislo.ToString & "_FV_" & lDoklad.CisloFa.ToString & ".xml"


                Subor = New FileInfo(IO.Path.Combine(DirMRP, lMeno))

                ' rc is overwritten on each pass, so only the outcome of the final write is
                ' returned, and a failed write does not stop the loop.
                rc = StrToFileUTF8(pVystupSubor.ToString, Subor.FullName, False)

            Next

            Return rc

        End Function

        ''' <summary>
        ''' Issued-invoice counterpart of OberonXmlBezHelpera, with the same skip rule, header,
        ''' totals, tax grouping and file naming. The record sits in InvoicesIssued and numbers the
        ''' invoice by CisloFa, and the return value again comes from the last write only.
        ''' </summary>
        Private Function OberonXmlBezHelperaVE(ByVal oznacene1 As XPCollectionSun) As Boolean
            Dim rc As Boolean = True
            Dim pVystupSubor As StringWriter
            Dim pocitadlo As Integer = 0
            Dim lNastavenia As NastaveniaEcoSun = CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia
            Dim VlastnaOrganizacia As tOrganizacia = Nothing

            VlastnaOrganizacia = lNastavenia.Global.VlastnaOrganizacia
            Dim sc As New SortingCollection
            sc.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))

            For Each lDoklad As tDokladFS In oznacene1
                pocitadlo += 1
                ' Same rule as the received export: PE documents with an empty or Nothing VS
                ' produce no file.
                If lDoklad.Tpoh = eTpoh.PE AndAlso CType(CObj(lDoklad), tDokladPE).VS = "" Then
                    Continue For
                End If


                pVystupSubor = New StringWriter
                pVystupSubor.WriteLine("<?xml version=""1.0"" encoding=""utf-8""?>")

                ' Obalová značka /Záložka Head
                pVystupSubor.WriteLine("<OBERON>")
                ' Definícia začiatku záložky Head
                pVystupSubor.WriteLine(" <Header>")

                pVystupSubor.WriteLine("   <DocumentType>101</DocumentType>")
                pVystupSubor.WriteLine("   <DocumentTypeText>Export/import dokumentu (faktúra, objednávka, výdajka, príjemka ...)</DocumentTypeText>")
                PridajVystupRiadok(pVystupSubor, "DocumentDateTime", Date.Now.ToString("dd.MM.yyyy HH:mm:ss"))
                PridajVystupRiadok(pVystupSubor, "CompanyName", VlastnaOrganizacia.Nazov)
                PridajVystupRiadok(pVystupSubor, "User", CType(CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun, AplikaciaData).AktualnyUzivatel.LoginMeno)
                PridajVystupRiadok(pVystupSubor, "OBERONVersion", "Február/2025")
                PridajVystupRiadok(pVystupSubor, "OBERONVersionDB", "491")
                pVystupSubor.WriteLine(" </Header>")

                pVystupSubor.WriteLine(" <Data>")

                pVystupSubor.WriteLine("   <!-- Kniha pohľadávok -->")
                pVystupSubor.WriteLine("   <InvoicesIssued>")


                ' Issued records use CisloFa for VE documents, VS for PE and Cislo for other
                ' types; Symbol_Variable below differs only in using CisloFa for other types too.
                If lDoklad.Tpoh = eTpoh.VE Then
                    pVystupSubor.WriteLine(String.Format("     <Record Number=""{0}"">", lDoklad.CisloFa.ToString))
                    PridajVystupRiadok(pVystupSubor, "Document_Number", lDoklad.CisloFa.ToString)

                ElseIf lDoklad.Tpoh = eTpoh.PE Then
                    pVystupSubor.WriteLine(String.Format("     <Record Number=""{0}"">", CType(CObj(lDoklad), tDokladPE).VS))
                    PridajVystupRiadok(pVystupSubor, "Document_Number", CType(CObj(lDoklad), tDokladPE).VS)

                Else
                    pVystupSubor.WriteLine(String.Format("     <Record Number=""{0}"">", lDoklad.Cislo.ToString))
                    PridajVystupRiadok(pVystupSubor, "Document_Number", lDoklad.Cislo.ToString)

                End If
                pVystupSubor.WriteLine("    <Document_Type>Faktúra</Document_Type>")
                PridajVystupRiadok(pVystupSubor, "Date_Document", lDoklad.Datum.ToString("dd.MM.yyyy"))
                PridajVystupRiadok(pVystupSubor, "Date_Delivery", lDoklad.Datum.ToString("dd.MM.yyyy"))
                PridajVystupRiadok(pVystupSubor, "Date_Expiration", lDoklad.DatumSplatnosti.ToString("dd.MM.yyyy"))
                PridajVystupRiadok(pVystupSubor, "Date_VAT", lDoklad.DatumDanPln.ToString("dd.MM.yyyy"))

                ' Payment term is a fixed 14 and is not derived from Datum and DatumSplatnosti.
                pVystupSubor.WriteLine("    <Expiration_Term>14</Expiration_Term>")

                If lDoklad.Tpoh = eTpoh.VE Then
                    PridajVystupRiadok(pVystupSubor, "Number_DeliveryNote", lDoklad.Cislo.ToString)

                ElseIf lDoklad.Tpoh = eTpoh.PE Then
                    PridajVystupRiadok(pVystupSubor, "Number_DeliveryNote", CType(CObj(lDoklad), tDokladPE).VS)

                Else
                    PridajVystupRiadok(pVystupSubor, "Number_DeliveryNote", lDoklad.Cislo.ToString)

                End If
                pVystupSubor.WriteLine("    <Number_Order/>")
                pVystupSubor.WriteLine("    <AccountCoding_Number>0</AccountCoding_Number>")
                pVystupSubor.WriteLine("    <Document_Classification/>")
                pVystupSubor.WriteLine("    <Person_Registered/>")
                pVystupSubor.WriteLine("    <Person_Recipient/>")
                pVystupSubor.WriteLine("    <Subject/>")
                ' Fixed VAT treatment text for supplies, used for every issued record.
                PridajVystupRiadok(pVystupSubor, "VAT_Type", "Dodanie tovaru a služby § 8 a 9 [1,3]")


                pVystupSubor.WriteLine("    <VAT_ApplyByPayment>0</VAT_ApplyByPayment>")
                pVystupSubor.WriteLine("    <VAT_KV_Section>-1</VAT_KV_Section>")
                ' Issued records carry VAT_SV_Section and separate before-items and after-items
                ' texts, which the received layout does not have.
                pVystupSubor.WriteLine("    <VAT_SV_Section>0</VAT_SV_Section>")
                pVystupSubor.WriteLine("    <Document_Text_BeforeItems><![CDATA[ ]]></Document_Text_BeforeItems>")
                pVystupSubor.WriteLine("    <Document_Text_AfterItems><![CDATA[ ]]></Document_Text_AfterItems>")
                pVystupSubor.WriteLine("    <Notice><![CDATA[ ]]></Notice>")
                ' Payment method is a fixed literal here, whereas the received layout leaves it as
                ' a blank CDATA section.
                pVystupSubor.WriteLine("    <Payment_Method>Prevodný príkaz</Payment_Method>")
                pVystupSubor.WriteLine("    <Bank_Account/>")
                If lDoklad.Tpoh = eTpoh.VE Then
                    PridajVystupRiadok(pVystupSubor, "Symbol_Variable", lDoklad.CisloFa.ToString)

                ElseIf lDoklad.Tpoh = eTpoh.PE Then
                    PridajVystupRiadok(pVystupSubor, "Symbol_Variable", CType(CObj(lDoklad), tDokladPE).VS)

                Else
                    PridajVystupRiadok(pVystupSubor, "Symbol_Variable", lDoklad.CisloFa.ToString)

                End If
                pVystupSubor.WriteLine("    <Symbol_Constant/>")
                pVystupSubor.WriteLine("    <DocumentTotal>")
                If lDoklad.Mena IsNot Nothing Then
                    PridajVystupRiadok(pVystupSubor, "DocumentCurrencyCode", lDoklad.Mena.KodMeny)

                Else
                    PridajVystupRiadok(pVystupSubor, "DocumentCurrencyCode", "EUR")

                End If
                PridajVystupRiadok(pVystupSubor, "DiscountPercento", "0")
                pVystupSubor.WriteLine("<DiscountValue CurrencyCode=""EUR"">0</DiscountValue>")

                pVystupSubor.WriteLine("     <CurrencyTotal CurrencyCode=""EUR"">")
                PridajVystupRiadok(pVystupSubor, "Rounding", "0")
                PridajVystupRiadok(pVystupSubor, "Total", lDoklad.Celkom.ToStringInvariant(2, 2))
                PridajVystupRiadok(pVystupSubor, "PaymentAdvance", "0")
                PridajVystupRiadok(pVystupSubor, "ToPay", lDoklad.Celkom.ToStringInvariant(2, 2))

                ' Tax subtotals are computed exactly as in the received export, grouped by rate in
                ' first-appearance order; the worked example there applies unchanged.
                For Each tableRecordsByGroup As IGrouping(Of Decimal, tPolFS) In (From poz As tPolFS In lDoklad.Polozky Order By poz.PoradieRiadku).GroupBy(Function(x) x.DphSadzba.Percento)
                    Dim TaxableAmount As Decimal = 0
                    Dim TaxAmount As Decimal = 0
                    Dim TotalWithVAT As Decimal = 0
                    Dim OriginalTaxableAmount As Decimal = 0
                    Dim OriginalTaxAmount As Decimal = 0
                    Dim Percento As Decimal = 0
                    For Each lPol As tPolFS In tableRecordsByGroup
                        TaxAmount += (lPol.Vydaj + lPol.Prijem) * lPol.CenaBezDph
                        OriginalTaxAmount += ((lPol.Vydaj + lPol.Prijem) * lPol.CenaBezDph) / 100 * lPol.DphSadzba.Percento

                        TaxableAmount += lPol.Vydaj
                        OriginalTaxableAmount += lPol.Prijem
                        TotalWithVAT += lPol.CenaBezDph
                        Percento = lPol.DphSadzba.Percento
                    Next
                    pVystupSubor.WriteLine("      <TaxSubtotal>")
                    PridajVystupRiadok(pVystupSubor, "TaxRate", Percento.ToString())
                    PridajVystupRiadok(pVystupSubor, "TaxableAmount", TaxAmount.ToStringInvariant(3, 3))
                    PridajVystupRiadok(pVystupSubor, "TaxAmount", OriginalTaxAmount.ToStringInvariant(3, 3))
                    pVystupSubor.WriteLine("      </TaxSubtotal>")
                Next

                pVystupSubor.WriteLine("     </CurrencyTotal>")
                pVystupSubor.WriteLine("    </DocumentTotal>")
                pVystupSubor.WriteLine("    <Company>")
                If VlastnaOrganizacia IsNot Nothing Then
                    PridajVystupRiadok(pVystupSubor, "Name", VlastnaOrganizacia.Nazov)

                    pVystupSubor.WriteLine("      <Address_Residence>")
                    If VlastnaOrganizacia?.FakturacnaAdresa IsNot Nothing Then
                        PridajVystupRiadok(pVystupSubor, "Street", If(VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo.IsEmpty, "", VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo))
                        PridajVystupRiadok(pVystupSubor, "PostalCode", If(VlastnaOrganizacia.FakturacnaAdresa.PSC.IsEmpty, "", VlastnaOrganizacia.FakturacnaAdresa.PSC.Replace(" ", "")))
                        PridajVystupRiadok(pVystupSubor, "City", If(VlastnaOrganizacia.FakturacnaAdresa.Mesto.IsEmpty, "", VlastnaOrganizacia.FakturacnaAdresa.Mesto))
                        ' The issued layout adds Country and CountryCode from the address's Stat,
                        ' written empty when no state is set.
                        PridajVystupRiadok(pVystupSubor, "Country", If(VlastnaOrganizacia.FakturacnaAdresa.Stat Is Nothing, "", VlastnaOrganizacia.FakturacnaAdresa.Stat.PlnyNazov))
                        PridajVystupRiadok(pVystupSubor, "CountryCode", If(VlastnaOrganizacia.FakturacnaAdresa.Stat Is Nothing, "", VlastnaOrganizacia.FakturacnaAdresa.Stat.Skratka2))
                    Else
                        PridajVystupRiadok(pVystupSubor, "Street", "")
                        PridajVystupRiadok(pVystupSubor, "PostalCode", "")
                        PridajVystupRiadok(pVystupSubor, "City", "")
                        PridajVystupRiadok(pVystupSubor, "Country", "")
                        PridajVystupRiadok(pVystupSubor, "CountryCode", "")
                    End If
                    pVystupSubor.WriteLine("      </Address_Residence>")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber", VlastnaOrganizacia.ICO)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_Tax", VlastnaOrganizacia.DIC)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_VAT", VlastnaOrganizacia.ICDPH)
                Else

                    PridajVystupRiadok(pVystupSubor, "Name", "")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber", "")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_Tax", "")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_VAT", "")
                End If
                ' These register and contact elements of the company are always written empty,
                ' whether or not the own organization exists.
                PridajVystupRiadok(pVystupSubor, "BusinessRegister_1", "")
                PridajVystupRiadok(pVystupSubor, "BusinessRegister_2", "")
                PridajVystupRiadok(pVystupSubor, "CustomsOffice_Number_BRILETOR", "")
                PridajVystupRiadok(pVystupSubor, "EMail", "")
                PridajVystupRiadok(pVystupSubor, "PhoneNumber", "")
                PridajVystupRiadok(pVystupSubor, "Web", "")


                ' The company Branch holds only the own organization's name; its address elements
                ' are all empty.
                pVystupSubor.WriteLine("      <Branch>")
                If VlastnaOrganizacia IsNot Nothing Then
                    PridajVystupRiadok(pVystupSubor, "Name", VlastnaOrganizacia.Nazov)
                Else
                    PridajVystupRiadok(pVystupSubor, "Name", "")
                End If
                pVystupSubor.WriteLine("         <Address_Residence>")
                PridajVystupRiadok(pVystupSubor, "Street", "")
                PridajVystupRiadok(pVystupSubor, "Region", "")
                PridajVystupRiadok(pVystupSubor, "PostalCode", "")
                PridajVystupRiadok(pVystupSubor, "City", "")
                PridajVystupRiadok(pVystupSubor, "Country", "")
                PridajVystupRiadok(pVystupSubor, "ContryCode", "")
                pVystupSubor.WriteLine("         </Address_Residence>")
                pVystupSubor.WriteLine("      </Branch>")
                pVystupSubor.WriteLine("    </Company>")
                pVystupSubor.WriteLine("    <BusinessPartner >")
                ' Here the partner address sits inside both Organizacia branches, so the same
                ' address code appears twice. When Organizacia is Nothing, "-" fills the identity
                ' fields.
                If lDoklad.Organizacia IsNot Nothing Then
                    PridajVystupRiadok(pVystupSubor, "Name", lDoklad.Organizacia.Nazov)
                    pVystupSubor.WriteLine("      <Address_Residence >")
                    If lDoklad.FakturacnaAdresa IsNot Nothing Then
                        PridajVystupRiadok(pVystupSubor, "Street", If(lDoklad.FakturacnaAdresa.UlicaPlusCislo.IsEmpty, "", lDoklad.FakturacnaAdresa.UlicaPlusCislo))
                        PridajVystupRiadok(pVystupSubor, "PostalCode", If(lDoklad.FakturacnaAdresa.PSC.IsEmpty, "", lDoklad.FakturacnaAdresa.PSC.Replace(" ", "")))
                        PridajVystupRiadok(pVystupSubor, "City", If(lDoklad.FakturacnaAdresa.Mesto.IsEmpty, "", lDoklad.FakturacnaAdresa.Mesto))
                        PridajVystupRiadok(pVystupSubor, "Country", If(lDoklad.FakturacnaAdresa.Stat Is Nothing, "", lDoklad.FakturacnaAdresa.Stat.PlnyNazov))
                        PridajVystupRiadok(pVystupSubor, "CountryCode", If(lDoklad.FakturacnaAdresa.Stat Is Nothing, "", lDoklad.FakturacnaAdresa.Stat.Skratka2))
                        PridajVystupRiadok(pVystupSubor, "Notice", "")
                    Else
                        PridajVystupRiadok(pVystupSubor, "Street", "")
                        PridajVystupRiadok(pVystupSubor, "PostalCode", "")
                        PridajVystupRiadok(pVystupSubor, "City", "")
                        PridajVystupRiadok(pVystupSubor, "Country", "")
                        PridajVystupRiadok(pVystupSubor, "CountryCode", "")
                        PridajVystupRiadok(pVystupSubor, "Notice", "")
                    End If
                    pVystupSubor.WriteLine("      </Address_Residence >")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber", lDoklad.Organizacia.ICO)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_Tax", lDoklad.Organizacia.DIC)
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_VAT", lDoklad.Organizacia.ICDPH)
                    ' External ID, e-mail, phone and notice are fixed "-" even when the partner
                    ' exists.
                    PridajVystupRiadok(pVystupSubor, "Externalsystem_ID", "-")
                    PridajVystupRiadok(pVystupSubor, "CustomsOffice_Number_BRILETOR", lDoklad.Organizacia.BriletorCislo)
                    PridajVystupRiadok(pVystupSubor, "Email", "-")
                    PridajVystupRiadok(pVystupSubor, "PhoneNumber", "-")
                    PridajVystupRiadok(pVystupSubor, "Notice", "-")
                Else
                    PridajVystupRiadok(pVystupSubor, "Name", "-")
                    pVystupSubor.WriteLine("      <Address_Residence >")
                    If lDoklad.FakturacnaAdresa IsNot Nothing Then
                        PridajVystupRiadok(pVystupSubor, "Street", If(lDoklad.FakturacnaAdresa.UlicaPlusCislo.IsEmpty, "", lDoklad.FakturacnaAdresa.UlicaPlusCislo))
                        PridajVystupRiadok(pVystupSubor, "PostalCode", If(lDoklad.FakturacnaAdresa.PSC.IsEmpty, "", lDoklad.FakturacnaAdresa.PSC.Replace(" ", "")))
                        PridajVystupRiadok(pVystupSubor, "City", If(lDoklad.FakturacnaAdresa.Mesto.IsEmpty, "", lDoklad.FakturacnaAdresa.Mesto))
                        PridajVystupRiadok(pVystupSubor, "Country", If(lDoklad.FakturacnaAdresa.Stat Is Nothing, "", lDoklad.FakturacnaAdresa.Stat.PlnyNazov))
                        PridajVystupRiadok(pVystupSubor, "CountryCode", If(lDoklad.FakturacnaAdresa.Stat Is Nothing, "", lDoklad.FakturacnaAdresa.Stat.Skratka2))
                        PridajVystupRiadok(pVystupSubor, "Notice", "")
                    Else
                        PridajVystupRiadok(pVystupSubor, "Street", "")
                        PridajVystupRiadok(pVystupSubor, "PostalCode", "")
                        PridajVystupRiadok(pVystupSubor, "City", "")
                        PridajVystupRiadok(pVystupSubor, "Country", "")
                        PridajVystupRiadok(pVystupSubor, "CountryCode", "")
                        PridajVystupRiadok(pVystupSubor, "Notice", "")
                    End If
                    pVystupSubor.WriteLine("      </Address_Residence >")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber", "-")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_Tax", "-")
                    PridajVystupRiadok(pVystupSubor, "IdentificationNumber_VAT", "-")
                    PridajVystupRiadok(pVystupSubor, "Externalsystem_ID", "-")
                    PridajVystupRiadok(pVystupSubor, "CustomsOffice_Number_BRILETOR", "-")
                    PridajVystupRiadok(pVystupSubor, "Email", "-")
                    PridajVystupRiadok(pVystupSubor, "PhoneNumber", "-")
                    PridajVystupRiadok(pVystupSubor, "Notice", "-")

                End If
                ' The partner's Branch is captioned with the own organization's name and has empty
                ' address and contact elements.
                pVystupSubor.WriteLine("      <Branch>")
                If VlastnaOrganizacia IsNot Nothing Then
                    PridajVystupRiadok(pVystupSubor, "Caption", VlastnaOrganizacia.Nazov)
                Else
                    PridajVystupRiadok(pVystupSubor, "Caption", "")
                End If
                pVystupSubor.WriteLine("         <Address_Residence>")
                PridajVystupRiadok(pVystupSubor, "Street", "")
                PridajVystupRiadok(pVystupSubor, "Region", "")
                PridajVystupRiadok(pVystupSubor, "PostalCode", "")
                PridajVystupRiadok(pVystupSubor, "City", "")
                PridajVystupRiadok(pVystupSubor, "Country", "")
                PridajVystupRiadok(pVystupSubor, "ContryCode", "")
                pVystupSubor.WriteLine("         </Address_Residence>")
                PridajVystupRiadok(pVystupSubor, "PhoneNumber", "")
                PridajVystupRiadok(pVystupSubor, "Email", "")
                PridajVystupRiadok(pVystupSubor, "Notice", "")
                pVystupSubor.WriteLine("      </Branch>")
                pVystupSubor.WriteLine("    </BusinessPartner >")
                pVystupSubor.WriteLine("        <Items>")
                ' Items are built as in the received export, in PoradieRiadku order, but without
                ' the ItemCalculateType element.
                For Each lPol As tPolFS In (From poz As tPolFS In lDoklad.Polozky Order By poz.PoradieRiadku)

                    pVystupSubor.WriteLine("          <Item>")
                    PridajVystupRiadok(pVystupSubor, "Number", If(lPol.SkladKarta.Katalog Is Nothing, lPol.Cislo, lPol.SkladKarta.Katalog.Cislo))
                    PridajVystupRiadok(pVystupSubor, "Name", If(lPol.Popis.IsNotEmpty, lPol.Popis, If(lPol.Nazov.IsNotEmpty, lPol.Nazov, If(lPol.SkladKarta Is Nothing, "", lPol.SkladKarta.Katalog.Nazov))))
                    PridajVystupRiadok(pVystupSubor, "Notice", If(lPol.Popis.IsNotEmpty, lPol.Popis, If(lPol.Nazov.IsNotEmpty, lPol.Nazov, If(lPol.SkladKarta Is Nothing, "", lPol.SkladKarta.Katalog.Nazov))))
                    PridajVystupRiadok(pVystupSubor, "Unit", If(lPol.SkladKarta.Katalog Is Nothing, lPol.MJ?.Kod, lPol.SkladKarta.Katalog.MJ?.Kod))
                    PridajVystupRiadok(pVystupSubor, "VAT_Rate", If(lPol.DphSadzba Is Nothing, "", lPol.DphSadzba.Percento.ToStringInvariant(0, 0)))
                    PridajVystupRiadok(pVystupSubor, "Price_WithoutVAT", ((lPol.Vydaj + lPol.Prijem) * lPol.CenaBezDph).ToStringInvariant(3, 3))

                    PridajVystupRiadok(pVystupSubor, "Price_WithoutVAT_Unit", lPol.CenaBezDph.ToStringInvariant(3, 3))

                    PridajVystupRiadok(pVystupSubor, "Price_WithVAT", ((lPol.Vydaj + lPol.Prijem) * lPol.CenaDph).ToStringInvariant(3, 3))
                    PridajVystupRiadok(pVystupSubor, "Price_WithVAT_Unit", lPol.CenaDph.ToStringInvariant(3, 3))

                    PridajVystupRiadok(pVystupSubor, "Price_WithVAT_WithoutDiscount", ((lPol.Vydaj + lPol.Prijem) * lPol.CenaDph).ToStringInvariant(3, 3))
                    PridajVystupRiadok(pVystupSubor, "Price_WithVAT_Unit_Other", "0")
                    PridajVystupRiadok(pVystupSubor, "Amount_Unit", If(lPol.Vydaj = 0, lPol.Prijem.ToStringInvariant(2, 2), lPol.Vydaj.ToStringInvariant(2, 2)))
                    PridajVystupRiadok(pVystupSubor, "BarCode", If(lPol.SkladKarta.Katalog Is Nothing, "-", lPol.SkladKarta.Katalog.EAN))
                    pVystupSubor.WriteLine("    <CashRegisterCode/>")
                    pVystupSubor.WriteLine("    <CustomsTariffCode/>")
                    pVystupSubor.WriteLine("    <CP/>")
                    PridajVystupRiadok(pVystupSubor, "Discount", "0")
                    pVystupSubor.WriteLine("          </Item>")
                Next
                pVystupSubor.WriteLine("        </Items>")
                pVystupSubor.WriteLine("     </Record>")
                pVystupSubor.WriteLine("   </InvoicesIssued>")


                pVystupSubor.WriteLine(" </Data>")
                pVystupSubor.WriteLine("</OBERON>")

                ' Same file name pattern as the received export, so exporting a document in both
                ' variants into one directory keeps only the later file.
                Dim lMeno As String = "Oberon_DL_" & lDoklad.Cislo.ToString & "_FV_" & lDoklad.CisloFa.ToString & ".xml"

                Subor = New FileInfo(IO.Path.Combine(DirMRP, lMeno))

                ' As in the received export, only the last write's result survives the loop.
                rc = StrToFileUTF8(pVystupSubor.ToString, Subor.FullName, False)

            Next

            Return rc

        End Function

        ''' <summary>
        ''' Writes the text to the given path and reports success. New UTF8Encoding(True) makes
        ''' StreamWriter emit the UTF-8 byte order mark at the start of a new or overwritten file.
        ''' With PridavatNaKoniecSuboru False an existing file is replaced, and with True the text
        ''' is appended. Any exception, such as a missing directory or a locked file, is caught and
        ''' turns into False.
        ''' </summary>
        Public Shared Function StrToFileUTF8(ByVal Text As String, ByVal Subor As String, Optional ByVal PridavatNaKoniecSuboru As Boolean = False) As Boolean
            Dim oFile As New FileInfo(Subor) ' Založenie objektu pre súbor
            Dim fStream As StreamWriter
            Dim rc As Boolean = True

            Try

                fStream = New IO.StreamWriter(Subor, PridavatNaKoniecSuboru, New System.Text.UTF8Encoding(True))
                fStream.Write(Text)
                fStream.Close()

            Catch ex As Exception
                rc = False

            End Try
            Return rc

        End Function


        ''' <summary>
        ''' Writes one element line: the value is cleaned, then wrapped in opening and closing pTag
        ''' tags after pPocetTAB tab characters. Tag names are used as given, so callers pass fixed
        ''' names.
        ''' </summary>
        Private Sub PridajVystupRiadok(ByRef pVystup As StringWriter, pTag As String, pHodnota As String, Optional pPocetTAB As Integer = 1)
            Dim CSVString As String
            ExtensionsString.IfEmpty(pHodnota, String.Empty)
            ' Characters that would break the XML text are replaced with words or removed, so
            ' values need no escaping: "R&D <2>" becomes "R and D  lt 2 gt ". Double quotes become
            ' "-", apostrophes vanish and # becomes " xxx ".
            pHodnota = pHodnota.Replace("&", " and ")
            pHodnota = pHodnota.Replace("'", "")
            pHodnota = pHodnota.Replace(">", " gt ")
            pHodnota = pHodnota.Replace("<", " lt ")
            pHodnota = pHodnota.Replace("#", " xxx ")
            pHodnota = pHodnota.Replace("""", "-")
            ' Diacritic replacement runs last, on the already substituted text.
            CSVString = ZnakyBezDiakritiky(pHodnota)
            ' StrDup repeats vbTab pPocetTAB times; every call in this class uses the default of
            ' one.
            pVystup.WriteLine($"{StrDup(pPocetTAB, vbTab)}<{pTag}>{CSVString}</{pTag}>")
        End Sub


        ''' <summary>
        ''' Replaces selected accented characters with plain letters through ChrTran. The two
        ''' strings have the same length, 17 characters, and pair up by position, so Ř pairs with R
        ''' and ß with s. Only the listed characters get replacements; common Slovak letters such as
        ''' á, č or ž are not in the list.
        ''' </summary>
        Public Function ZnakyBezDiakritiky(ByVal lPovodneZnaky As String) As String
            Dim lNoveZnaky As String = String.Empty

            lNoveZnaky = lPovodneZnaky

            Dim NaCo As String = "ŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
            Dim CoToNahradit As String = "RUulsESLlesYuoOUs"

            lNoveZnaky = ChrTran(lNoveZnaky, NaCo, CoToNahradit)

            Return lNoveZnaky
        End Function

    End Class

End Namespace
