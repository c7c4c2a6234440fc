' Builds one ORION DESADV XML message for each selected delivery document and writes each message
' to its own UTF-8 file in the directory given to the constructor. SpustitTXT is the entry point.
' S3XmlBezHelpera assembles the header, the party blocks and the package items as plain text in a
' StringWriter, and it calls S3XmlBezHelperaPolozky once for each article. Articles are grouped
' into packages by the SSCC codes read from each position's Tag, sorted by code. Every tag line
' goes through PridajVystupRiadok, which replaces XML-special characters and maps some diacritic
' letters before the line is written. Option Compare Text makes the String = and <> comparisons
' below case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Data
Imports System.IO
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win.Fenrevel.ImportIne_OrionSSCC
Imports DevExpress.Xpo


Namespace EcoSun.Win.Fenrevel
''' <summary>
''' An export is configured once through the constructor and run through SpustitTXT. The fields that
''' carry state between calls are DirS3, lTpoh and Subor.
''' </summary>
Public Class ExportToXmlOrionVED
    Inherits ExportToXML
    Private tempUserDirectory As String
    Private lPohodaFS As tDokladFS
    Private poradoveCislo As Integer
    Private pocetKodov As Integer
    ''' <summary>
    ''' Holds the file written for the most recent document. Each exported document replaces it, so
    ''' after a run it points to the last file only.
    ''' </summary>
    Private Subor As FileInfo
    Private llake As Integer
    ''' <summary>
    ''' Target directory for the DESADV files. It is set once by the constructor and combined with
    ''' each generated file name.
    ''' </summary>
    Private DirS3 As String
    ''' <summary>
    ''' Type value from the constructor. The export loop overwrites it with "AA" for each document
    ''' before it chooses the file name suffix, so later calls on the same instance no longer see
    ''' the constructor's value.
    ''' </summary>
    Private lTpoh As String

    ''' <summary>
    ''' Only stores the directory and the type. No file or directory is touched until the export
    ''' runs.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData, lDirMRP As String, tpoh As String)
        MyBase.New(lAplikaciaData)
        Me.DirS3 = lDirMRP
        lTpoh = tpoh
    End Sub

    ''' <summary>
    ''' A Nothing collection shows a message and returns False without writing anything. An empty
    ''' collection that is not Nothing still goes on to S3XmlBezHelpera and yields True with no
    ''' files.
    ''' </summary>
    Public Function SpustitTXT(oznacene1 As XPCollectionSun) As Boolean
        If oznacene1 Is Nothing Then
            Info.Oznam("Žiadne doklady do XML pre ORION desadv.")
            Return False
        End If
        Return S3XmlBezHelpera(oznacene1)
    End Function

    ''' <summary>
    ''' Runs once over the whole selection and writes one file per document. The return value is
    ''' replaced by each file write, so it reflects only the last document actually written. It
    ''' stays True when the selection is empty or when every document is skipped.
    ''' </summary>
    Private Function S3XmlBezHelpera(oznacene1 As XPCollectionSun) As Boolean
        Dim lSuccess As Boolean = True
        Dim lRiadok As StringWriter
        Dim pocetPolozky As Integer = 0

        Dim nastavenia As NastaveniaEcoSun
        Dim AplikaciaEcoSun As AplikaciaDataEcosun
        ' The collection's session must be a UnitOfWorkEcoSun, or this cast throws
        ' InvalidCastException before any document is processed.
        nastavenia = CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia
        AplikaciaEcoSun = CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun
        Dim vlastnaOrg As tOrganizacia = Nothing
        vlastnaOrg = nastavenia.Global.VlastnaOrganizacia
        Dim maxpol As Integer = 0
        Dim celkovamnoztvo As Decimal = 0

        Dim zoradenie As New SortingCollection
        zoradenie.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))

        ' Every selected object is cast to tDokladPEVE, tDokladFS, tDokladFenrevelShop, tDoklad and
        ' XpoEcoSun. A document that is not all of these throws InvalidCastException.
        For Each lDokladPEVE As tDokladPEVE In oznacene1
            Dim lAktualneSSCC As String
            pocetPolozky += 1
            ' Reset for each document. S3XmlBezHelperaPolozky increments it once per article
            ' through ByRef. celkovamnoztvo is not reset and keeps adding Vydaj across all
            ' documents.
            maxpol = 0
            ' Documents with number 0 get no message and no file, although pocetPolozky has
            ' already counted them.
            If CType(lDokladPEVE, tDokladFS).Cislo = 0 Then Continue For

            ' A fresh writer for each document, so each file holds exactly one orion_message.
            lRiadok = New StringWriter
            lRiadok.WriteLine("<orion_message>")

            lRiadok.WriteLine(" <header>")

            Dim lh As Boolean = True
            PridajVystupRiadok(lRiadok, "message_type", "DESADV", 1)
            PridajVystupRiadok(lRiadok, "version", "3.1.0", 1)
            ' Creation date and time come from the local clock at export, not from the document,
            ' so exporting the same document again gives different header values.
            PridajVystupRiadok(lRiadok, "creation_date", Date.Now.ToString("yyyy-MM-dd"))
            PridajVystupRiadok(lRiadok, "creation_time", Date.Now.ToString("HH:mm"))
            PridajVystupRiadok(lRiadok, "receiver", CType(lDokladPEVE, tDokladFenrevelShop).Organizacia.EAN)
            PridajVystupRiadok(lRiadok, "sender", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia.EAN)
            PridajVystupRiadok(lRiadok, "sequence_number", "1")
            PridajVystupRiadok(lRiadok, "sequence_total", "1")


            lRiadok.WriteLine(" </header>")

            lRiadok.WriteLine(" <body>")


            lRiadok.WriteLine("   <message_header>")
            Dim lm As Boolean = True
            PridajVystupRiadok(lRiadok, "doc_number", CType(lDokladPEVE, tDokladFS).Cislo.ToString, 1)
            PridajVystupRiadok(lRiadok, "doc_type", "351", 1)
            PridajVystupRiadok(lRiadok, "doc_function", "9", 1)
            ' Issue date and time come from DatumV. Every delivery, collection and departure pair
            ' below is taken from the single Datum field, so all of them carry the same moment.
            PridajVystupRiadok(lRiadok, "doc_date_of_issue", CType(lDokladPEVE, tDoklad).DatumV.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lRiadok, "doc_time_of_issue", CType(lDokladPEVE, tDoklad).DatumV.ToString("HH:mm"), 1)
            PridajVystupRiadok(lRiadok, "delivery_date", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lRiadok, "delivery_time", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("HH:mm"), 1)
            PridajVystupRiadok(lRiadok, "collection_date", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lRiadok, "collection_time", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("HH:mm"), 1)
            PridajVystupRiadok(lRiadok, "delivery_date_latest", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lRiadok, "delivery_time_latest", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("HH:mm"), 1)
            PridajVystupRiadok(lRiadok, "delivery_date_earliest", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lRiadok, "delivery_time_earliest", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("HH:mm"), 1)
            PridajVystupRiadok(lRiadok, "departure_date", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lRiadok, "departure_time", CType(lDokladPEVE, tDokladFenrevelShop).Datum.ToString("HH:mm"), 1)
            PridajVystupRiadok(lRiadok, "country_of_origin", "SK", 1)
            PridajVystupRiadok(lRiadok, "transport_mode", "30", 1)
            PridajVystupRiadok(lRiadok, "transport", "KAMION", 1)
            PridajVystupRiadok(lRiadok, "vehicle_id", "", 1)
            PridajVystupRiadok(lRiadok, "free_text", "", 1)
            PridajVystupRiadok(lRiadok, "registration", CType(lDokladPEVE, tDokladFenrevelShop).Organizacia.ObchodnyRegister, 1)
            PridajVystupRiadok(lRiadok, "contract_number", "", 1)
            Dim lohlvne As Boolean = True
            PridajVystupRiadok(lRiadok, "order_number", CType(lDokladPEVE, tDokladFS).CislaObjednavokPreTlac, 1)
            PridajVystupRiadok(lRiadok, "order_number_date", "", 1)
            PridajVystupRiadok(lRiadok, "order_number_time", "", 1)
            PridajVystupRiadok(lRiadok, "supplier_order_number", "", 1)
            PridajVystupRiadok(lRiadok, "supplier_order_date", "", 1)
            PridajVystupRiadok(lRiadok, "supplier_order_time", "", 1)
            Dim ldesadv_numb As Boolean = True
            PridajVystupRiadok(lRiadok, "despatch_advice_number", CType(lDokladPEVE, tDokladFS).Cislo.ToString, 1)
            PridajVystupRiadok(lRiadok, "despatch_advice_date", CType(lDokladPEVE, tDoklad).DatumV.ToString("yyyy-MM-dd"), 1)
            PridajVystupRiadok(lRiadok, "despatch_advice_time", "", 1)
            PridajVystupRiadok(lRiadok, "promotion_number", "", 1)
            ' Documents without a currency are exported with the code EUR.
            If CType(lDokladPEVE, tDokladFenrevelShop).Mena IsNot Nothing Then
                PridajVystupRiadok(lRiadok, "currency_code", CType(lDokladPEVE, tDokladFenrevelShop).Mena.KodMeny, 1)
            Else
                PridajVystupRiadok(lRiadok, "currency_code", "EUR", 1)
            End If

            PridajVystupRiadok(lRiadok, "related_doc_number", "", 1)
            PridajVystupRiadok(lRiadok, "tracking_number", "", 1)
            PridajVystupRiadok(lRiadok, "tracking_url", "", 1)
            PridajVystupRiadok(lRiadok, "add_info", "", 1)
            PridajVystupRiadok(lRiadok, "orion_url", "", 1)
            PridajVystupRiadok(lRiadok, "orion_url", "", 1)

            ' Buyer block, filled from the document's Organizacia and its invoicing address. It is
            ' the only customer-side block that also writes vat_id.
            lRiadok.WriteLine("     <party>")
            PridajVystupRiadok(lRiadok, "party_qualifier", "BY", 1)
            Dim llby As Boolean = True
            PridajVystupRiadok(lRiadok, "party_ean", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.EAN, 1)
            PridajVystupRiadok(lRiadok, "party_description", "odberatel", 1)
            PridajVystupRiadok(lRiadok, "party_name", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.Nazov, 1)
            PridajVystupRiadok(lRiadok, "street", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Ulica, 1)
            PridajVystupRiadok(lRiadok, "place", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Mesto, 1)
            PridajVystupRiadok(lRiadok, "postcode", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.PSC, 1)
            PridajVystupRiadok(lRiadok, "country_code", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2, 1)
            PridajVystupRiadok(lRiadok, "country_name", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Stat?.Stat, 1)

            PridajVystupRiadok(lRiadok, "company_id", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.ICO, 1)
            PridajVystupRiadok(lRiadok, "tax_id", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.ICDPH, 1)
            PridajVystupRiadok(lRiadok, "vat_id", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.DIC, 1)
            PridajVystupRiadok(lRiadok, "contact_type", "", 1)
            PridajVystupRiadok(lRiadok, "contact_name", "", 1)
            PridajVystupRiadok(lRiadok, "contact_tel", "", 1)
            PridajVystupRiadok(lRiadok, "contact_fax", "", 1)
            PridajVystupRiadok(lRiadok, "contact_email", "", 1)
            lRiadok.WriteLine("     </party>")

            ' This block, and the SF and SE blocks further down, carry only the qualifier and the
            ' party EAN.
            lRiadok.WriteLine("     <party>")
            PridajVystupRiadok(lRiadok, "party_qualifier", "OB", 1)
            PridajVystupRiadok(lRiadok, "party_ean", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.EAN, 1)
            lRiadok.WriteLine("     </party>")

            lRiadok.WriteLine("     <party>")
            PridajVystupRiadok(lRiadok, "party_qualifier", "DP", 1)
            Dim lldp As Boolean = True
            ' Without a delivery address, the delivery party repeats the buyer's name and
            ' invoicing address. With one, the street, place, postcode and country come from
            ' AdresaDorucenia, and the name comes from its Prevadzka when one is set, else from
            ' the organization. EAN, company id and tax id come from the organization in both
            ' branches.
            If CType(lDokladPEVE, tDoklad).AdresaDorucenia Is Nothing Then
                PridajVystupRiadok(lRiadok, "party_ean", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.EAN, 1)
                PridajVystupRiadok(lRiadok, "party_name", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.Nazov, 1)
                PridajVystupRiadok(lRiadok, "street", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Ulica, 1)
                PridajVystupRiadok(lRiadok, "place", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Mesto, 1)
                PridajVystupRiadok(lRiadok, "postcode", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.PSC, 1)
                PridajVystupRiadok(lRiadok, "country_code", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2, 1)
                PridajVystupRiadok(lRiadok, "country_name", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Stat?.Stat, 1)
                PridajVystupRiadok(lRiadok, "company_id", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.ICO, 1)
                PridajVystupRiadok(lRiadok, "tax_id", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.ICDPH, 1)
                PridajVystupRiadok(lRiadok, "contact_type", "", 1)
                PridajVystupRiadok(lRiadok, "contact_name", "", 1)
                PridajVystupRiadok(lRiadok, "contact_tel", "", 1)
                PridajVystupRiadok(lRiadok, "contact_fax", "", 1)
                PridajVystupRiadok(lRiadok, "contact_email", "", 1)
            Else 'Adresa doruc. je ulozena v skladoch/predajnach?
                PridajVystupRiadok(lRiadok, "party_ean", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.EAN, 1)
                If CType(lDokladPEVE, tDoklad).AdresaDorucenia.Prevadzka Is Nothing Then
                    PridajVystupRiadok(lRiadok, "party_name", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.Nazov, 1)
                Else
                    PridajVystupRiadok(lRiadok, "party_name", CType(lDokladPEVE, tDoklad).AdresaDorucenia.Prevadzka.Nazov, 1)
                End If
                PridajVystupRiadok(lRiadok, "street", CType(lDokladPEVE, tDoklad).AdresaDorucenia?.Ulica, 1)
                PridajVystupRiadok(lRiadok, "place", CType(lDokladPEVE, tDoklad).AdresaDorucenia?.Mesto, 1)
                PridajVystupRiadok(lRiadok, "postcode", CType(lDokladPEVE, tDoklad).AdresaDorucenia?.PSC, 1)
                PridajVystupRiadok(lRiadok, "country_code", CType(lDokladPEVE, tDoklad).AdresaDorucenia?.Stat?.Skratka2, 1)
                PridajVystupRiadok(lRiadok, "country_name", CType(lDokladPEVE, tDoklad).AdresaDorucenia?.Stat?.Stat, 1)
                PridajVystupRiadok(lRiadok, "company_id", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.ICO, 1)
                PridajVystupRiadok(lRiadok, "tax_id", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.ICDPH, 1)
                PridajVystupRiadok(lRiadok, "contact_type", "", 1)
                PridajVystupRiadok(lRiadok, "contact_name", "", 1)
                PridajVystupRiadok(lRiadok, "contact_tel", "", 1)
                PridajVystupRiadok(lRiadok, "contact_fax", "", 1)
                PridajVystupRiadok(lRiadok, "contact_email", "", 1)
            End If
            lRiadok.WriteLine("     </party>")

            ' Invoicee block. It repeats the buyer's data from Organizacia and its invoicing
            ' address, without vat_id.
            lRiadok.WriteLine("     <party>")
            PridajVystupRiadok(lRiadok, "party_qualifier", "IV", 1)
            Dim llpv As Boolean = True
            PridajVystupRiadok(lRiadok, "party_ean", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.EAN, 1)
            PridajVystupRiadok(lRiadok, "party_description", "odberatel", 1)
            PridajVystupRiadok(lRiadok, "party_name", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.Nazov, 1)
            PridajVystupRiadok(lRiadok, "street", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Ulica, 1)
            PridajVystupRiadok(lRiadok, "place", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Mesto, 1)
            PridajVystupRiadok(lRiadok, "postcode", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.PSC, 1)
            PridajVystupRiadok(lRiadok, "country_code", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2, 1)
            PridajVystupRiadok(lRiadok, "country_name", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.FakturacnaAdresa?.Stat?.Stat, 1)

            PridajVystupRiadok(lRiadok, "company_id", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.ICO, 1)
            PridajVystupRiadok(lRiadok, "tax_id", CType(lDokladPEVE, tDokladFenrevelShop)?.Organizacia?.ICDPH, 1)
            PridajVystupRiadok(lRiadok, "contact_type", "", 1)
            PridajVystupRiadok(lRiadok, "contact_name", "", 1)
            PridajVystupRiadok(lRiadok, "contact_tel", "", 1)
            PridajVystupRiadok(lRiadok, "contact_fax", "", 1)
            PridajVystupRiadok(lRiadok, "contact_email", "", 1)
            lRiadok.WriteLine("     </party>")
            ' Two empty party elements are written between the customer-side and the supplier-side
            ' blocks.
            lRiadok.WriteLine("     <party>")
            lRiadok.WriteLine("     </party>")
            lRiadok.WriteLine("     <party>")
            lRiadok.WriteLine("     </party>")


            'vlastna organizacia
            lRiadok.WriteLine("     <party>")

            ' Supplier data comes from the document's own VlastnaOrganizacia, not from vlastnaOrg
            ' read from the settings at the start of the method.
            PridajVystupRiadok(lRiadok, "party_qualifier", "SU", 1)
            Dim llvo As Boolean = True
            PridajVystupRiadok(lRiadok, "party_ean", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.EAN, 1)
            PridajVystupRiadok(lRiadok, "party_name", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.Nazov, 1)
            PridajVystupRiadok(lRiadok, "street", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.FakturacnaAdresa?.Ulica, 1)
            PridajVystupRiadok(lRiadok, "place", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.FakturacnaAdresa?.Mesto, 1)
            PridajVystupRiadok(lRiadok, "postcode", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.FakturacnaAdresa?.PSC, 1)
            PridajVystupRiadok(lRiadok, "country_code", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Skratka2, 1)
            PridajVystupRiadok(lRiadok, "country_name", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Stat, 1)

            PridajVystupRiadok(lRiadok, "company_id", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.ICO, 1)
            PridajVystupRiadok(lRiadok, "tax_id", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.ICDPH, 1)
            PridajVystupRiadok(lRiadok, "contact_type", "", 1)
            PridajVystupRiadok(lRiadok, "contact_name", "", 1)
            PridajVystupRiadok(lRiadok, "contact_tel", "", 1)
            PridajVystupRiadok(lRiadok, "contact_fax", "", 1)
            PridajVystupRiadok(lRiadok, "contact_email", "", 1)
            lRiadok.WriteLine("     </party>")

            lRiadok.WriteLine("     <party>")

            PridajVystupRiadok(lRiadok, "party_qualifier", "SF", 1)
            PridajVystupRiadok(lRiadok, "party_ean", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.EAN, 1)

            lRiadok.WriteLine("     </party>")
            lRiadok.WriteLine("     <party>")

            PridajVystupRiadok(lRiadok, "party_qualifier", "SE", 1)
            PridajVystupRiadok(lRiadok, "party_ean", CType(lDokladPEVE, XpoEcoSun).VlastnaOrganizacia?.EAN, 1)

            lRiadok.WriteLine("     </party>")

            lRiadok.WriteLine("   </message_header>")

            lRiadok.WriteLine("   <line_items>")
            ' The first item is a fixed outer package numbered 1. The SSCC packages that follow
            ' are numbered from 2, because skupinapol starts at 1 and is incremented before each
            ' use.
            lRiadok.WriteLine("     <item>")
            PridajVystupRiadok(lRiadok, "package_number", "1", 1)
            PridajVystupRiadok(lRiadok, "package_reference", "1E", 1)
            PridajVystupRiadok(lRiadok, "package_quantity", "1", 1)
            PridajVystupRiadok(lRiadok, "package_type", "201", 1)
            lRiadok.WriteLine("     </item>")

            Dim skupinapol As Integer = 1
            lAktualneSSCC = ""
            Dim nrpol As Integer = 1

            Dim SSCCmn As Decimal = 1D
            ' This item element is opened before the loop. The first SSCC group fills it, and only
            ' later groups close it and open a new one.
            lRiadok.WriteLine("     <item>")


            ' Positions are taken in row order. The OrderBy on Kód below is stable, so it keeps
            ' this row order among entries that share a code.
            Dim zoznam_sscc = CType(lDokladPEVE, tDokladFS).Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)

            Dim pomTAG As TagJsonStrukturaSSCC
            ' Flattens every position's SSCC list into position and SSCC pairs. A position split
            ' over several packages appears once per package, and a position whose list is empty
            ' gets no article at all.
            Dim zoznam_vyrobnych_sscc_pre_zoradenie As New List(Of Tuple(Of tPolFS, TagJsonVnutornaStrukturaSSCC))
            For Each lpol In zoznam_sscc
                ' The position's Tag string is turned into an object by ImportIne_OrionSSCC. The
                ' Kód, Množstvo and Balík of the entries in its ZoznamSSCC are what the loop below
                ' reads.
                pomTAG = ImportIne_OrionSSCC.KonvertujTagStringNaTagObjekt(lpol.Tag)
                For Each fa In pomTAG.ZoznamSSCC
                    zoznam_vyrobnych_sscc_pre_zoradenie.Add(Tuple.Create(lpol, fa))
                Next
            Next
            ' Example: P1 has codes A qty 5 and B qty 3, and P2 has A qty 2. The sorted pairs are
            ' (P1,A,5), (P2,A,2), (P1,B,3). Package 2 gets code A with a total of 7 and articles 1
            ' and 2. Package 3 gets code B with a total of 3 and article 1.
            For Each nn As Tuple(Of tPolFS, TagJsonVnutornaStrukturaSSCC) In (From f In zoznam_vyrobnych_sscc_pre_zoradenie Order By f.Item2.Kód)
                Dim lpol = nn.Item1
                Dim sscc_data = nn.Item2


                ' A change of code starts a new package. Under Option Compare Text, codes that
                ' differ only in letter case count as the same package. The empty starting value
                ' means that no package is open yet.
                If lAktualneSSCC <> sscc_data.Kód Then
                    ' Closes the previous package's articles and item, then restarts article
                    ' numbering at 1. This is skipped for the first group, whose item was opened
                    ' before the loop.
                    If lAktualneSSCC <> "" Then
                        lRiadok.WriteLine("     </articles>")
                        lRiadok.WriteLine("     </item>")
                        lRiadok.WriteLine("     <item>")
                        nrpol = 1
                    End If

                    skupinapol = skupinapol + 1
                    PridajVystupRiadok(lRiadok, "package_number", skupinapol.ToString, 1)
                    PridajVystupRiadok(lRiadok, "package_reference", "1", 1)
                    PridajVystupRiadok(lRiadok, "package_type", "201", 1)
                    PridajVystupRiadok(lRiadok, "total_weight", "", 1)
                    PridajVystupRiadok(lRiadok, "total_weight_unit", "KGM", 1)
                    PridajVystupRiadok(lRiadok, "height_dim", "", 1)

                    PridajVystupRiadok(lRiadok, "height_unit", "MTR", 1)
                    PridajVystupRiadok(lRiadok, "stacking_package", "1", 1)
                    PridajVystupRiadok(lRiadok, "sscc_code", sscc_data.Kód, 1)

                    ' The package quantity is the sum of Množstvo over all pairs with this code in
                    ' the whole document. It must be known here because the package header is
                    ' written before its articles.
                    lAktualneSSCC = sscc_data.Kód
                    'vypocitat a vlozit mnozstvo v tomto kode
                    PridajVystupRiadok(lRiadok, "next_lower_package_quantity", (From xx In zoznam_vyrobnych_sscc_pre_zoradenie Where xx.Item2.Kód = lAktualneSSCC Select xx.Item2.Množstvo).Sum.ToString, 1)
                    PridajVystupRiadok(lRiadok, "next_lower_package_type", "PC", 1)

                    lRiadok.WriteLine("     <articles>")
                End If

                ' Each pair becomes one article with the package's quantity for that position, not
                ' the position's Vydaj, and with the note "Box " followed by Balík. maxpol and
                ' celkovamnoztvo are updated through ByRef.
                S3XmlBezHelperaPolozky(lRiadok, maxpol, celkovamnoztvo, lpol, sscc_data.Množstvo, "Box " & sscc_data.Balík.ToString, nrpol)

                nrpol += 1

            Next
            ' lTpoh is set to "AA" here, so the file name chosen below ends in _baliky.
            lTpoh = "AA"
            Dim lsucces As Boolean = False

            lRiadok.WriteLine("     </articles>")
            lRiadok.WriteLine("     </item>")
            lRiadok.WriteLine("   </line_items>")

            lRiadok.WriteLine(" <summary>")
            ' nrpol was reset to 1 when the last package opened, so this value counts the articles
            ' in that last package. In the example above, with package A holding 2 articles and
            ' package B holding 1, it writes 1.
            PridajVystupRiadok(lRiadok, "number_of_items", CInt(nrpol - 1).ToString, 1)
            lRiadok.WriteLine(" </summary>")

            lRiadok.WriteLine(" </body>")
            lRiadok.WriteLine("</orion_message>")

            ' For document number 1234 the name is DESADV_1234_baliky.xml. Because append is
            ' False, an existing file with that name is replaced.
            Dim lNazovSuboru As String = "DESADV_" & CType(lDokladPEVE, tDokladFS).Cislo.ToString & If(lTpoh = "DL", "_sumar", "_baliky") & ".xml"
            Me.Subor = New FileInfo(Path.Combine(Me.DirS3, lNazovSuboru))
            ' Each document's write result replaces lSuccess. A failure on an earlier document is
            ' therefore lost when a later one succeeds.
            lSuccess = StrToFileUTF8(lRiadok.ToString, Me.Subor.FullName, False)
        Next
        Return lSuccess
    End Function

    ''' <summary>
    ''' Writes one article element. pocetPolozky and pocetVydaj are running totals owned by the
    ''' caller and updated through ByRef. The quantity comes from SSCCmn and the note from SSCCbal.
    ''' Name, EAN, catalogue number and prices come from lPolFS.
    ''' </summary>
    Private Sub S3XmlBezHelperaPolozky(ByRef Vystup As StringWriter, ByRef pocetPolozky As Integer, ByRef pocetVydaj As Decimal, lPolFS As tPolFS, SSCCmn As Decimal, SSCCbal As String, item_number As Integer)
        Dim lvydaj As Decimal = lPolFS.Vydaj
        pocetPolozky += 1
        pocetVydaj += lvydaj
        Vystup.WriteLine("      <article>")
        PridajVystupRiadok(Vystup, "item_number", item_number.ToString, 1)
        PridajVystupRiadok(Vystup, "article_gtin", lPolFS?.SkladKarta?.Katalog?.EAN, 1)
        PridajVystupRiadok(Vystup, "article_id_supplier", lPolFS?.SkladKarta?.Katalog?.Cislo, 1)
        ' Surovina, PolotovarVyroby, Výrobok and Finalny_produkt give Z, and Tovar gives O. Any
        ' other type, or a missing SkladKarta, gives S.
        If lPolFS.SkladKarta IsNot Nothing Then
            Select Case lPolFS.SkladKarta.Typ
                Case eTypKarty.Surovina
                    PridajVystupRiadok(Vystup, "item_type", "Z", 1)
                Case eTypKarty.PolotovarVyroby
                    PridajVystupRiadok(Vystup, "item_type", "Z", 1)
                Case eTypKarty.Výrobok
                    PridajVystupRiadok(Vystup, "item_type", "Z", 1)
                Case eTypKarty.Tovar
                    PridajVystupRiadok(Vystup, "item_type", "O", 1)
                Case eTypKarty.Finalny_produkt
                    PridajVystupRiadok(Vystup, "item_type", "Z", 1)
                Case Else
                    PridajVystupRiadok(Vystup, "item_type", "S", 1)
            End Select
        Else
            PridajVystupRiadok(Vystup, "item_type", "S", 1)
        End If
        PridajVystupRiadok(Vystup, "article_name", lPolFS.Nazov, 1)
        ' The quantity is the package share passed in by the caller, so one position spread over
        ' two packages produces two articles with their own quantities.
        PridajVystupRiadok(Vystup, "quantity", SSCCmn.ToStringInvariant(3, 3), 1)

        PridajVystupRiadok(Vystup, "unit", "ks", 1)
        PridajVystupRiadok(Vystup, "order_number", "", 1)
        PridajVystupRiadok(Vystup, "order_number_date", "", 1)
        PridajVystupRiadok(Vystup, "order_number_time", "", 1)
        PridajVystupRiadok(Vystup, "date_of_order_format", "102", 1)
        PridajVystupRiadok(Vystup, "supplier_order_number", "", 1)
        PridajVystupRiadok(Vystup, "supplier_order_date", "", 1)
        PridajVystupRiadok(Vystup, "supplier_order_time", "", 1)
        PridajVystupRiadok(Vystup, "promotion_number", "", 1)
        PridajVystupRiadok(Vystup, "note", SSCCbal, 1)
        ' price comes from CenaBezDph. price_retail and price_inc_vat both come from CenaDph, so
        ' those two tags always carry the same value.
        PridajVystupRiadok(Vystup, "price", lPolFS.CenaBezDph.ToStringInvariant(2, 2), 1)
        PridajVystupRiadok(Vystup, "vat_rate", lPolFS.DphSadzba.Percento.ToStringInvariant(0, 0), 1)

        PridajVystupRiadok(Vystup, "price_retail", lPolFS.CenaDph.ToStringInvariant(2, 2), 1)
        PridajVystupRiadok(Vystup, "article_serialnumber", "", 1)
        PridajVystupRiadok(Vystup, "order_line", "", 1)
        PridajVystupRiadok(Vystup, "related_doc_number", "", 1)
        PridajVystupRiadok(Vystup, "tracking_number", "", 1)
        PridajVystupRiadok(Vystup, "tracking_url", "", 1)
        PridajVystupRiadok(Vystup, "taric_code", "", 1)
        PridajVystupRiadok(Vystup, "price_inc_vat", lPolFS.CenaDph.ToStringInvariant(2, 2), 1)

        Vystup.WriteLine("      </article>")

    End Sub

    ''' <summary>
    ''' Zapíše riadok do suboru UTF-8 - prémostenie pre suboru bez path
    ''' </summary>
    ''' <param name="Text"></param>
    ''' <param name="Subor"></param>
    ''' <param name="PridavatNaKoniecSuboru"></param>
    Public Shared Function StrToFileUTF8(Text As String, Subor As String, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean
        Dim TFile As New FileInfo(Subor)
        Dim Writer As StreamWriter
        Dim lSuccess As Boolean = True
        ' Any exception from opening or writing, such as a missing directory or a locked file, is
        ' caught and reported only as a False result, with no message.
        Try
            ' When PridavatNaKoniecSuboru is False, an existing file is overwritten. When it is
            ' True, the text is appended to the end of the file.
            Writer = New StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.GetEncoding("utf-8"))
            Writer.Write(Text)
            Writer.Close()
        Catch ex As Exception
            lSuccess = False
        End Try
        Return lSuccess
    End Function

    ''' <summary>
    ''' Writes one line: pPocetTAB tab characters followed by the value between an opening and a
    ''' closing tag. Every call in this class uses 1 tab, either explicitly or through the default.
    ''' </summary>
    Private Sub PridajVystupRiadok(ByRef pVystup As StringWriter, pTag As String, pHodnota As String, Optional pPocetTAB As Integer = 1)
        Dim lHodnotaBezDiakritiky As String
        pHodnota.IfEmpty(String.Empty)
        ' Special characters are replaced by words rather than by XML entities. For example, "A&B
        ' <x>" becomes "A and B  lt x gt ". & is replaced first, and the later replacements insert
        ' no &, so no text is replaced twice. Apostrophes are removed, # becomes " xxx ", and a
        ' double quote becomes "-". The tag name is written unchanged.
        pHodnota = pHodnota.Replace("&", " and ").Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ").Replace(Chr(34), "-")
        ' Diacritic mapping runs after the replacements, and its result is what is written.
        lHodnotaBezDiakritiky = ZnakyBezDiakritiky(pHodnota)
        pVystup.WriteLine(String.Format("{0}<{1}>{2}</{3}>", StrDup(pPocetTAB, vbTab), pTag, lHodnotaBezDiakritiky, pTag))

    End Sub
    ''' <summary>
    ''' Called by PridajVystupRiadok for every tag value. It returns whatever Retazce.ChrTran gives
    ''' for the text and the two character lists below.
    ''' </summary>
    Public Function ZnakyBezDiakritiky(lPovodneZnaky As String) As String
        Dim lZnakyBezd As String = String.Empty
        lZnakyBezd = lPovodneZnaky
        ' Both lists hold 17 characters and line up by position, for example Ř with R, Ů with U
        ' and ß with s. Keep them the same length and order when adding letters.
        Dim lDizne As String = "ŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
        Dim lBezDizne As String = "RUulsESLlesYuoOUs"
        lZnakyBezd = Retazce.ChrTran(lZnakyBezd, lDizne, lBezDizne)
        Return lZnakyBezd
    End Function


End Class
End Namespace
