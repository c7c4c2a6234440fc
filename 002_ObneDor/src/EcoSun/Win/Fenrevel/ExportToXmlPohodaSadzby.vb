' Builds an XML export of issued invoice documents. Each document in MainCollection becomes one
' data-pack item holding an invoice with a header, one detail item per VAT entry and a summary,
' all written through the inherited lXml builder. VytvorXML sets the export parameters and calls
' PohodaXmlVE, which calls PohodaXmlRiadky to build the rows, saves the file, rewrites its text so
' the underscore placeholders in element names become prefixed names, and computes the result
' path. The field pocetKodov is shared state: it holds the index of the current document, and the
' header, partner, classification and summary methods all use it to address that document's
' elements, so they only target the right invoice while PohodaXmlRiadky is iterating. Because of
' Option Compare Text, string comparisons such as the Kod checks and the Select Case on code
' prefixes ignore letter case.
Option Compare Text

Imports System.Xml
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Relies on the inherited members lXml, uow, oAplikaciaData, sourceObject, MainCollection and
    ''' ChybaPriTvorbeXML. sourceObject must be set before VytvorXML is called, or the call does
    ''' nothing.
    ''' </summary>
    Public Class ExportToXmlPohodaSadzby : Inherits ExportToXML

        ''' <summary>
        ''' Only read here, as the directory argument that VytvorXML passes to InicializujParametre.
        ''' </summary>
        Private tempUserDirectory As String
        ''' <summary>
        ''' The loop in PohodaXmlRiadky declares its own variable with this name, so the loop does
        ''' not assign this field.
        ''' </summary>
        Private lPohodaVE As tDokladVE
        Private poradoveCislo As Integer
        ''' <summary>
        ''' Zero-based index of the document being exported. PohodaXmlRiadky resets it to 0 and
        ''' increments it after each document. Every AddElementByParentIndex and
        ''' SetElementValueByParentPath call for header, partner, own identity, classification,
        ''' payment and summary passes it, so all of one invoice's elements land under the same
        ''' data-pack item.
        ''' </summary>
        Private pocetKodov As Integer
        ''' <summary>
        ''' invoiceDpDPH and invoiceKV each declare a local Boolean with this name, which hides this
        ''' field inside those methods.
        ''' </summary>
        Private llake As Integer

        ''' <summary>
        ''' Folder used to build VyslednaCielovaCesta at the end of PohodaXmlVE. An empty value
        ''' makes that path the marker text NeexistujeAdresar instead of a file path.
        ''' </summary>
        Private DirPohoda As String

        ''' <summary>
        ''' Passes the application data to the base exporter and keeps the target folder for the
        ''' result path computed after saving.
        ''' </summary>
        Public Sub New(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData, ByVal lDirPohoda As String)
            MyBase.New(lAplikaciaData)
            DirPohoda = lDirPohoda
        End Sub


        ''' <summary>
        ''' Entry point. It configures the base exporter with source and target names, then runs the
        ''' whole build, save and rename sequence in PohodaXmlVE. Nothing is configured or written
        ''' when sourceObject is Nothing.
        ''' </summary>
        Public Sub VytvorXML()

            ' Early exit: without a source object no parameters are set, so the later calls to
            ' lXml and DajCielovySuborNazovXML would have nothing to work on.
            If sourceObject Is Nothing Then Return

            Dim lNazovZdrojovehoZostavy As String = ""

            Dim lNazovKoncovehoSuboru As String = ""

            lNazovKoncovehoSuboru = "FenrevelPohoda"
            ' Source and target use the same base name "FenrevelPohoda". This must run before
            ' PohodaXmlVE, which reads the target file name set here.
            MyBase.InicializujParametre("FenrevelPohoda", tempUserDirectory, lNazovKoncovehoSuboru & ".xml", lNazovKoncovehoSuboru & ".xsd", lNazovKoncovehoSuboru & ".xml", lNazovKoncovehoSuboru & ".xsd", 0, False)

            '------------------------------ Export XML -------------------------------------------
            PohodaXmlVE()


        End Sub

        'Exportuje VE do Pohody
        Friend Sub PohodaXmlVE()

            'ak bol chybovy priznak v dokladoch alebo prvkoch dokladov pri priprave dat pre tvorbu XML, tak nevytvaraj XML
            If ChybaPriTvorbeXML < 0 Then Return

            ' The application data must be an AplikaciaDataEcosun for this cast to succeed; the
            ' own organization is read from its global settings once for the post-processing step
            ' below.
            With CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia
                Dim CastVlastnaOrganizacia As tDanovyUrad = .Global.VlastnaOrganizacia.DanovyUrad
                Dim CastMyOrganizacia As tOrganizacia = .Global.VlastnaOrganizacia

                ' ICDPH is read without a null check, so the own organization must have a non-null
                ' ICDPH or the Length call fails.
                Dim liName As String = CastMyOrganizacia.ICDPH
                Dim liLength As Integer = CastMyOrganizacia.ICDPH.Length
                ' Keeps ICDPH without its first two characters when it is longer than two,
                ' otherwise an empty string. For example, a 12-character value yields its last 10
                ' characters, and a 2-character value yields "".
                Dim liValue As String = If(liLength > 2, CastMyOrganizacia.ICDPH.Substring(2, liLength - 2), "")

                Dim lLocationPohoda As String = ""

                '------------------------------ Vytvor Riadky XML -------------------------------------------
                PohodaXmlRiadky()

                '------------------------------ Mazanie prazdnych elementov ---------------------------------
                lXml.RemoveEmptyAttributesXmlns()

                '------------------------------ Ulozenie XML -------------------------------------------------
                lXml.SaveXML()
                ' The text rewrite only runs when SaveXML actually produced the target file; if
                ' the file is missing, the step is skipped silently.
                If My.Computer.FileSystem.FileExists(MyBase.DajCielovySuborNazovXML) Then
                    Dim lStr = Subory.FileToStr(MyBase.DajCielovySuborNazovXML)
                    ' String.Replace is ordinal and case-sensitive regardless of Option Compare
                    ' Text. So only the exact placeholders are turned into the prefixes dat:,
                    ' inv:, typ: and the attribute xmlns:inv, and the literal 00613550 in the
                    ' saved text is replaced by the own organization's ICO. Any organization or
                    ' item text that happens to contain these exact sequences is rewritten too.
                    lStr = lStr.Replace("_dat_", "dat:").Replace("_inv_", "inv:").Replace("_typ_", "typ:").Replace("_xmlns_inv", "xmlns:inv").Replace("00613550", CastMyOrganizacia.ICO)
                    ' Writes the rewritten text back over the same target file, so the saved file
                    ' holds the prefixed element names.
                    Subory.StrToFile(lStr, MyBase.DajCielovySuborNazovXML, False, "")
                End If

                ' VyslednaCielovaCesta only records a path built from DirPohoda. The XML itself
                ' stays in the target file set by InicializujParametre.
                VyslednaCielovaCesta = DirPohoda
                If VyslednaCielovaCesta <> "" Then
                    ' Year, month and day come from Now and are not zero-padded, so month 3 and
                    ' day 5 give the suffix _3_5. Two exports on the same day therefore yield the
                    ' same path.
                    VyslednaCielovaCesta = VyslednaCielovaCesta + "\PohodaS_VE_" + Now.Year.ToString + "_" + Now.Month.ToString + "_" + Now.Day.ToString + ".xml"
                Else
                    ' A marker string rather than a path, which tells callers that no target
                    ' folder was configured.
                    VyslednaCielovaCesta = "NeexistujeAdresar"
                End If

            End With
        End Sub

        ''' <summary>
        ''' Builds the whole invoice tree: one data-pack item per document in MainCollection, in the
        ''' order the collection enumerates them. Each item gets an invoice with header, detail and
        ''' summary, filled by the methods below using pocetKodov as the document index.
        ''' </summary>
        Protected Friend Sub PohodaXmlRiadky()

            Dim strPohodaRealKod As String = ""

            ' Restarting at 0 makes the first document's elements land at index 0, in step with
            ' the element index expected by AddElementByParentIndex.
            pocetKodov = 0
            ' Declared once outside the loop and passed ByRef to invoiceDetail, so it keeps
            ' counting across documents. For example, if the first document has two VAT entries
            ' with DphPlnenie set, they use 0 and 1, and the second document's items start at 2.
            Dim indexPolozky As Integer = 0

            Dim lSorting As New SortingCollection
            lSorting.Add(New SortProperty("CisloFa", DevExpress.Xpo.DB.SortingDirection.Descending))

            ' Each entry must be a tDokladVE. invoiceDetail later casts it to tDokladFS, so
            ' entries that are not also tDokladFS fail there.
            For Each lPohodaVE As tDokladVE In MainCollection

                ' The data-pack item and its version and id attributes are created first, because
                ' the invoice element is added under the item at the same index.
                lXml.AddElementByParentIndex("_dat_dataPack", "_dat_dataPackItem", pocetKodov)
                lXml.SetElementValueByIndexAndAttribute("_dat_dataPackItem", pocetKodov, "version", "2.0")
                lXml.SetElementValueByIndexAndAttribute("_dat_dataPackItem", pocetKodov, "id", "Usr01 (001)")

                ' The invoice element carries the version and the namespace attribute _xmlns_inv.
                ' After saving, that attribute name is rewritten to xmlns:inv.
                lXml.AddElementByParentIndex("_dat_dataPackItem", "_inv_invoice", pocetKodov)
                lXml.SetElementValueByIndexAndAttribute("_inv_invoice", pocetKodov, "version", "2.0")
                lXml.SetElementValueByIndexAndAttribute("_inv_invoice", pocetKodov, "_xmlns_inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")

                ' The header element must exist before invoiceHeader runs, since every header
                ' field is set under the header at index pocetKodov.
                lXml.AddElementByParentIndex("_inv_invoice", "_inv_invoiceHeader", pocetKodov)
                invoiceHeader(lPohodaVE)

                ' invoiceDetail adds one item per VAT entry and advances indexPolozky through the
                ' ByRef argument.
                lXml.AddElementByParentIndex("_inv_invoice", "_inv_invoiceDetail", pocetKodov)
                invoiceDetail(lPohodaVE, indexPolozky)


                ' The summary element is added last and only gets the two rounding settings.
                lXml.AddElementByParentIndex("_inv_invoice", "_inv_invoiceSummary", pocetKodov)
                invoiceSummary(lPohodaVE)

                ' Incremented only after all parts of the document are written, so every sub-call
                ' for one document sees the same index.
                pocetKodov += 1
            Next
        End Sub

        'Exportuj hlavicku
        Public Sub invoiceHeader(ByVal riadokHeader As tDokladVE)

            ' Credit notes (Dobropis) are exported with invoice type issuedCorrectiveTax, and all
            ' other documents as issuedInvoice.
            If riadokHeader.Dobropis = True Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_invoiceType", "issuedCorrectiveTax")
            Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_invoiceType", "issuedInvoice")
            End If
            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_number", pocetKodov)
            ' CisloFa is written both as the requested document number and as the variable symbol,
            ' so the two always match.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_number", "_inv_number", pocetKodov, 0, "_typ_numberRequested", riadokHeader.CisloFa.ToString)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_symVar", riadokHeader.CisloFa.ToString)
            ' _inv_date takes DatumV, while both the tax date and the accounting date take Datum.
            ' All dates use the yyyy-MM-dd pattern, so the month and day are zero-padded here.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_date", riadokHeader.DatumV.ToString("yyyy-MM-dd"))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_dateTax", riadokHeader.Datum.ToString("yyyy-MM-dd"))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_dateAccounting", riadokHeader.Datum.ToString("yyyy-MM-dd"))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_dateDue", riadokHeader.DatumSplatnosti.ToString("yyyy-MM-dd"))

            ' The accounting ids are a fixed literal chosen only by the Pelmevex flag, not by any
            ' field of the document.
            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_accounting", pocetKodov)
            ' The Pelmevex flag selects the accounting ids here and, together with it, the bank
            ' account ids and constant symbol below. Both places must be kept consistent.
            If oAplikaciaData.SpolocneAppData.Pelmevex Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_accounting", "_inv_accouting", pocetKodov, 0, "_typ_ids", "3")
            Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_accounting", "_inv_accouting", pocetKodov, 0, "_typ_ids", "4")
            End If

            ' The VAT classification and the VAT-ledger classification are both derived from the
            ' document type code and its VAT entries (see invoiceDpDPH and invoiceKV).
            invoiceDpDPH(riadokHeader)

            invoiceKV(riadokHeader)

            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_text", "Predaj tovaru")
            ' The partner and own identity blocks are added after the text field and before the
            ' price level, in this fixed call order.
            invoicePartner(riadokHeader)

            invoiceVlastna()

            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_priceLevel", pocetKodov)
            ' The price level is written with empty ids.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_priceLevel", "_inv_priceLevel", pocetKodov, 0, "_typ_ids", "")

            ' The payment type comes from FormaUhrady through the mapping in invoicePayment.
            invoicePayment(riadokHeader)

            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_account", pocetKodov)
            If oAplikaciaData.SpolocneAppData.Pelmevex Then
                ' In the Pelmevex branch the account ids are a fixed literal and the account
                ' number is empty. In the other branch both are empty.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_account", "_inv_account", pocetKodov, 0, "_typ_ids", "365")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_account", "_inv_account", pocetKodov, 0, "_typ_accountNo", "")
                ' For Pelmevex the constant symbol is fixed. Otherwise it is the document's KS.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_symConst", "0308")
            Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_account", "_inv_account", pocetKodov, 0, "_typ_ids", "")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_account", "_inv_account", pocetKodov, 0, "_typ_accountNo", "")
                ' KS is written as it stands, with no null or empty handling.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_symConst", riadokHeader.KS)
            End If

            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_liquidation", pocetKodov)

            ' The liquidation home amount is a fixed literal for every document, and markRecord is
            ' always false.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_liquidation", "_inv_liquidation", pocetKodov, 0, "_typ_amountHome", "448")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_markRecord", "false")
        End Sub
        'Partner bill
        Public Sub invoicePartner(ByVal riadokPartner As tDokladVE)
            ' Builds the partner identity from the document's organization. Both the billing
            ' address and the ship-to address are filled from the same FakturacnaAdresa.
            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_partnerIdentity", pocetKodov)
            lXml.AddElementByParentIndex("_inv_partnerIdentity", "_typ_address", pocetKodov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_company", riadokPartner.OrganizaciaNazov)
            ' _typ_company keeps the full name, while _typ_name is cut to its first 31 characters.
            ' A 40-character name keeps characters 1 to 31, and a 20-character name is kept whole.
            ' OrganizaciaNazov must not be Nothing, since Length is read directly.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_name", If(riadokPartner.OrganizaciaNazov.Length > 31, riadokPartner.OrganizaciaNazov.Substring(0, 31), riadokPartner.OrganizaciaNazov))
            ' Organizacia must be set on every exported document; it is dereferenced here and for
            ' ICO, DIC, phone and mail without a null check.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_division", riadokPartner.Organizacia.IdOrganizacie)
            ' With no billing address, city, street and zip are written as empty strings, so the
            ' elements still exist.
            If riadokPartner.FakturacnaAdresa Is Nothing Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", "")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", "")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", "")
            Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", riadokPartner.FakturacnaAdresa.Mesto)
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", riadokPartner.FakturacnaAdresa.UlicaPlusCislo)
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", riadokPartner.FakturacnaAdresa.PSC)
            End If
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_ico", riadokPartner.Organizacia.ICO)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_dic", riadokPartner.Organizacia.DIC)
            ' An empty partner ICDPH is exported as the text 0 rather than left blank.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_icDph", If(riadokPartner.ICDPH.IsEmpty, "0", riadokPartner.ICDPH))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_phone", riadokPartner.Organizacia.TelefonneCislaPreTlac)

            ' Mail is an object whose Cislo holds the address. A missing Mail gives an empty email
            ' element instead of a null dereference.
            If riadokPartner.Organizacia.Mail Is Nothing Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_email", "")
            Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_email", riadokPartner.Organizacia.Mail.Cislo)
            End If

            '-------------------- doprava
            lXml.AddElementByParentIndex("_inv_partnerIdentity", "_typ_shipToAddress", pocetKodov)
            ' The ship-to block repeats the partner name (with the same 31-character cut for
            ' _typ_name) and the billing city and street. It has no zip element.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_company", riadokPartner.OrganizaciaNazov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_name", If(riadokPartner.OrganizaciaNazov.Length > 31, riadokPartner.OrganizaciaNazov.Substring(0, 31), riadokPartner.OrganizaciaNazov))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_division", riadokPartner.Organizacia.IdOrganizacie)
            ' Same null handling as the billing address: with no FakturacnaAdresa, city and street
            ' are empty strings.
            If riadokPartner.FakturacnaAdresa Is Nothing Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_city", "")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_street", "")
            Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_city", riadokPartner.FakturacnaAdresa.Mesto)
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_street", riadokPartner.FakturacnaAdresa.UlicaPlusCislo)
            End If
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_phone", riadokPartner.Organizacia.TelefonneCislaPreTlac)
            ' The email is taken from the same Mail object as in the billing address, with the
            ' same null fallback.
            If riadokPartner.Organizacia.Mail Is Nothing Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_email", "")
            Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_email", riadokPartner.Organizacia.Mail.Cislo)
            End If
        End Sub

        ''' <summary>
        ''' Writes the exporting organization's own identity under the current header, from the
        ''' global settings rather than from the document.
        ''' </summary>
        Public Sub invoiceVlastna()
            With CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia
                Dim CastVlastnaOrganizacia As tDanovyUrad = .Global.VlastnaOrganizacia.DanovyUrad
                Dim CastMyOrganizacia As tOrganizacia = .Global.VlastnaOrganizacia

                lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_myIdentity", pocetKodov)
                lXml.AddElementByParentIndex("_inv_myIdentity", "_typ_address", pocetKodov)
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_company", CastMyOrganizacia.Nazov)
                ' The title is the first seven characters of the own organization's name.
                ' Substring(0, 7) requires Nazov to have at least seven characters, or it throws.
                ' Surname and name are then written empty.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_title", CastMyOrganizacia.Nazov.Substring(0, 7))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_surname", "")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_name", "")

                ' The postal address is preferred. Only when it is missing is the billing address
                ' used, and when both are missing the fields are empty strings.
                If CastMyOrganizacia.PostovaAdresa Is Nothing Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", If(CastMyOrganizacia.FakturacnaAdresa Is Nothing, "", CastMyOrganizacia.FakturacnaAdresa.Mesto))
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", If(CastMyOrganizacia.FakturacnaAdresa Is Nothing, "", CastMyOrganizacia.FakturacnaAdresa.UlicaPlusCislo))
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", If(CastMyOrganizacia.FakturacnaAdresa Is Nothing, "", CastMyOrganizacia.FakturacnaAdresa.PSC))
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", If(CastMyOrganizacia.PostovaAdresa Is Nothing, "", CastMyOrganizacia.PostovaAdresa.Mesto))
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", If(CastMyOrganizacia.PostovaAdresa Is Nothing, "", CastMyOrganizacia.PostovaAdresa.UlicaPlusCislo))
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", If(CastMyOrganizacia.PostovaAdresa Is Nothing, "", CastMyOrganizacia.PostovaAdresa.PSC))
                End If

                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_ico", CastMyOrganizacia.ICO)
                ' _typ_dic receives the own organization's ICDPH, whereas the partner block fills
                ' _typ_dic from DIC.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_dic", CastMyOrganizacia.ICDPH)
            End With
        End Sub

        ''' <summary>
        ''' Chooses the VAT classification ids for the document. A type code starting with 215 gives
        ''' UDdodEU. Otherwise, any VAT entry whose DphPlnenie code is N03 gives UDpdp, and
        ''' everything else gives UD. For example, a 204 document with entries coded VT03 and N03
        ''' gets UDpdp.
        ''' </summary>
        Public Sub invoiceDpDPH(ByVal riadokDp As tDokladVE)
            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_classificationVAT", pocetKodov)
            ' Left takes up to three characters, so a code shorter than three characters cannot
            ' match 215. Typ must not be Nothing.
            If Left(riadokDp.Typ.Kod, 3) = "215" Then 'ZL
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UDdodEU")
            Else

                If Not riadokDp.DphPolozky Is Nothing Then
                    Dim llake As Boolean = False
                    ' The document is cast to tDokladFS to read its VAT entries, so a tDokladVE
                    ' that is not a tDokladFS raises an invalid cast here. The null check above
                    ' reads DphPolozky through the tDokladVE itself.
                    For Each dphPolozka As tDph In CType(riadokDp, tDokladFS).DphPolozky
                        ' Once an N03 entry has been found, the remaining entries are skipped, so
                        ' the ids are set at most once per document.
                        If llake Then
                        Else
                            ' Entries without DphPlnenie never count as N03.
                            If Not dphPolozka.DphPlnenie Is Nothing Then
                                If dphPolozka.DphPlnenie.Kod = "N03" Then
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UDpdp")
                                    llake = True
                                End If
                            End If
                        End If
                    Next
                    ' Reached when no entry is N03, including when the entry list is empty. The
                    ' document then falls back to UD.
                    If llake = False Then
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UD")
                    End If
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UD")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Chooses the VAT-ledger classification for the document header. Type prefix 215 gives KN.
        ''' Otherwise, the first N03 entry gives C1CN for a credit note or A2CN for an invoice.
        ''' Without an N03 entry, prefix 204 gives D2, a credit note gives C1, and anything else
        ''' gives A1. For example, a non-credit 210 document with no N03 entry gets A1.
        ''' </summary>
        Public Sub invoiceKV(ByVal riadokKV As tDokladVE)

            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_classificationKVDPH", pocetKodov)
            If Left(riadokKV.Typ.Kod, 3) = "215" Then 'ZL
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "KN")
            Else
                'Pridane 14.02.2023
                If Not riadokKV.DphPolozky Is Nothing Then
                    Dim llake As Boolean = False
                    ' Same tDokladFS cast as in invoiceDpDPH, with the same requirement on the
                    ' document type.
                    For Each dphPolozka As tDph In CType(riadokKV, tDokladFS).DphPolozky
                        If llake Then
                        Else
                            If Not dphPolozka.DphPlnenie Is Nothing Then
                                If dphPolozka.DphPlnenie.Kod = "N03" Then
                                    ' The N03 case still distinguishes credit notes: C1CN for them
                                    ' and A2CN for ordinary invoices.
                                    If riadokKV.Dobropis Then
                                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "C1CN")
                                    Else
                                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "A2CN")
                                    End If
                                    ' Setting the flag stops further entries from overwriting the
                                    ' ids and skips the fallback below.
                                    llake = True
                                End If
                            End If
                        End If
                    Next
                    If llake = False Then
                        ' The 204 prefix takes priority over the credit-note flag, so a 204 credit
                        ' note still gets D2.
                        Select Case Left(riadokKV.Typ.Kod, 3)
                            Case "204"
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "D2")
                            Case Else
                                If riadokKV.Dobropis Then
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "C1")
                                Else
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "A1")
                                End If
                        End Select
                    End If
                Else
                    ' Same fallback as above, used when the document has no VAT entry collection
                    ' at all.
                    Select Case Left(riadokKV.Typ.Kod, 3)
                        Case "204"
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "D2")
                        Case Else
                            If riadokKV.Dobropis Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "C1")
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "A1")
                            End If
                    End Select
                End If
            End If

        End Sub

        ''' <summary>
        ''' Maps FormaUhrady to the payment type text: PP to draft, HOT to cash, DOB to delivery,
        ''' Postou to encashment, ZAP to compensation, eSlozenka to postal, ZauctPreddavku to
        ''' advance, and PlatobnaKarta to creditcard.
        ''' </summary>
        Public Sub invoicePayment(ByVal riadokPayment As tDokladVE)
            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_paymentType", pocetKodov)
            Select Case riadokPayment.FormaUhrady
                Case eFormaUhrady.PP
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "draft")

                Case eFormaUhrady.HOT
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "cash")

                Case eFormaUhrady.DOB
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "delivery")

                Case eFormaUhrady.Postou
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "encashment")

                Case eFormaUhrady.ZAP
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "compensation")

                Case eFormaUhrady.eSlozenka
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "postal")

                Case eFormaUhrady.ZauctPreddavku
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "advance")

                Case eFormaUhrady.PlatobnaKarta
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "creditcard")

                Case Else
                    ' Any form of payment not listed above is exported as draft, the same as PP.
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "draft")
            End Select
        End Sub

        Public Sub invoiceSummary(ByVal riadokSummary As tDokladVE)
            ' Both document and VAT rounding are always set to none, so the summary carries no
            ' rounding instruction.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary", "_inv_invoiceSummary", pocetKodov, 0, "_inv_roundingDocument", "none")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary", "_inv_invoiceSummary", pocetKodov, 0, "_inv_roundingVAT", "none")
        End Sub

        'rozne sadzby preto navyseni parametra o index dph
        Public Sub invoiceDetail(ByVal riadokDetail As tDokladVE, ByRef indexPolozky As Integer)

            ' Adds one invoice item per VAT entry of the document. Each item gets its text,
            ' quantity, unit, rate, amounts and VAT-ledger classification. indexPolozky addresses
            ' the item and indexSadzby counts entries within this document; both are passed as the
            ' two index arguments of SetElementValueByParentPath.
            Dim indexSadzby As Integer = 0
            'Pre vsetky ostatne sa generuje riadok pre kazdu sadzbu
            For Each dphPolozka As tDph In CType(riadokDetail, tDokladFS).DphPolozky
                ' The new item is added under the detail element at index pocetKodov, the current
                ' document.
                lXml.AddElementByParentIndex("_inv_invoiceDetail", "_inv_invoiceItem", pocetKodov)
                ' The descriptive text is filled only when the entry has a DphPlnenie; otherwise
                ' it is empty.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_text", If(dphPolozka.DphPlnenie Is Nothing, "", "Predaj tovaru pre základ dane a odvod DPH"))
                ' Quantity is always 1 and the coefficient 1.0, so the unit price written below
                ' equals the line price.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_quantity", "1.000")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_unit", If(dphPolozka.MJ Is Nothing, "", dphPolozka.MJ.Kod))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_coefficient", "1.0")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_payVAT", "false")

                'ak chceme spravny export Pohody, tak musime dodat default sadzbu
                If dphPolozka.DphSadzba Is Nothing Then
                    ' An entry without a rate still gets rateVAT none, because the comment above
                    ' states that a default rate is required for a correct export.
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "none")
                Else
                    ' Nulová maps to none, Základná to high, and Znížená to low, or to third when
                    ' its Uroven is Druhá. A TypDph value outside these three cases leaves rateVAT
                    ' unset.
                    Select Case dphPolozka.DphSadzba.TypDph
                        Case eDphTyp.Nulová
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "none")

                        Case eDphTyp.Znížená
                            If dphPolozka.DphSadzba.Uroven = eDphUroven.Druhá Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "third")
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "low")
                            End If

                        Case eDphTyp.Základná
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "high")

                    End Select
                End If


                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_discountPercentage", "0.0")

                lXml.AddElementByParentIndex("_inv_invoiceItem", "_inv_homeCurrency", indexPolozky)
                ' Unit price and price are both the entry's ZakladVykaz, priceVAT is DphVykaz, and
                ' priceSum is their sum. For example, a base of 100 and VAT of 20 give a priceSum
                ' of 120. All amounts use the same ToStringInvariant(3, 3) formatting.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, indexSadzby, "_typ_unitPrice", dphPolozka.ZakladVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, indexSadzby, "_typ_price", dphPolozka.ZakladVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, indexSadzby, "_typ_priceVAT", dphPolozka.DphVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, indexSadzby, "_typ_priceSum", (dphPolozka.ZakladVykaz + dphPolozka.DphVykaz).ToStringInvariant(3, 3))

                lXml.AddElementByParentIndex("_inv_invoiceItem", "_inv_foreignCurrency", indexPolozky)
                ' The foreign-currency block repeats exactly the home-currency values, with no
                ' exchange-rate conversion.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, indexSadzby, "_typ_unitPrice", dphPolozka.ZakladVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, indexSadzby, "_typ_price", dphPolozka.ZakladVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, indexSadzby, "_typ_priceVAT", dphPolozka.DphVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, indexSadzby, "_typ_priceSum", (dphPolozka.ZakladVykaz + dphPolozka.DphVykaz).ToStringInvariant(3, 3))

                lXml.AddElementByParentIndex("_inv_invoiceItem", "_inv_classificationKVDPH", indexPolozky)
                'Pridane  14.02.2023
                If Not dphPolozka.DphPlnenie Is Nothing Then
                    ' The item classification depends on the DphPlnenie code. VT03 and VT04 branch
                    ' further on the partner and the document; N03 is always A2 with reverse
                    ' charge; VEU03 and any other code get empty ids with reverse charge off.
                    Select Case dphPolozka.DphPlnenie.Kod
                        Case "VT03", "VT04"
                            ' A partner that is a physical person (Fyzický) gets D2 and no reverse
                            ' charge, whatever the document type or amounts.
                            If riadokDetail.Organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "D2")
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")
                            Else
                                ' Documents whose type is ERP or a simplified document
                                ' (ZjednodusenyDoklad) get D1 without reverse charge.
                                If riadokDetail.Typ.ERP Or riadokDetail.Typ.ZjednodusenyDoklad Then
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "D1")
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")
                                Else
                                    ' For credit notes, an entry with non-zero VAT is C1. An entry
                                    ' with zero VAT is treated as reverse charge: A2, PDP true,
                                    ' and the code taken from ColnySadzobnik, which must then be
                                    ' set.
                                    If riadokDetail.Dobropis Then
                                        If dphPolozka.DphVykaz <> 0 Then
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "C1")
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")
                                        Else
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "A2")
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "true")
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_CodePDP", dphPolozka.ColnySadzobnik.Kod)
                                        End If
                                    Else
                                        ' For ordinary invoices, non-zero VAT gives A1. Zero VAT
                                        ' gives A2 with PDP true and the fixed code 1001 instead
                                        ' of the entry's ColnySadzobnik. For example, a base of
                                        ' 500 with VAT of 0 yields A2 and 1001.
                                        If dphPolozka.DphVykaz <> 0 Then
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "A1")
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")

                                        Else
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "A2")
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "true")
                                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_CodePDP", "1001")

                                        End If
                                    End If
                                End If
                            End If

                        Case "N03"
                            ' N03 entries are always reverse charge with their own ColnySadzobnik
                            ' code, so that property must not be Nothing for them.
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "A2")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "true")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_CodePDP", dphPolozka.ColnySadzobnik.Kod)

                        Case "VEU03"
                            ' VEU03 gets empty classification ids and PDP false, the same result
                            ' as the Case Else below.
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")

                        Case Else
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")
                    End Select
                    ' The counters advance only inside this branch, that is, only for entries that
                    ' have a DphPlnenie. The next entry then uses the next item index.
                    indexSadzby += 1
                    indexPolozky += 1
                Else
                    ' An entry without DphPlnenie is classified D2 without reverse charge. Since
                    ' the counters are not advanced here, the next entry is written with the same
                    ' indexPolozky and indexSadzby.
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "D2")
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")
                End If

            Next

        End Sub

        ''' <summary>
        ''' A variant of invoiceDetail that writes the same item fields and amounts, but classifies
        ''' each item from the credit-note flag and the entry's Samozdanenie flag instead of the
        ''' DphPlnenie code. Its counters advance for every entry.
        ''' </summary>
        Public Sub invoiceDetailSadzby(ByVal riadokDetail As tDokladVE, ByRef indexPolozky As Integer)

            Dim indexSadzby As Integer = 0
            'Pre vsetky ostatne sa generuje riadok pre kazdu sadzbu
            For Each dphPolozka As tDph In CType(riadokDetail, tDokladFS).DphPolozky
                ' As in invoiceDetail, the item is added under the detail element at index
                ' pocetKodov.
                lXml.AddElementByParentIndex("_inv_invoiceDetail", "_inv_invoiceItem", pocetKodov)
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_text", If(dphPolozka.DphPlnenie Is Nothing, "", "Predaj tovaru pre základ dane a odvod DPH"))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_quantity", "1.000")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_unit", If(dphPolozka.MJ Is Nothing, "", dphPolozka.MJ.Kod))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_coefficient", "1.0")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_payVAT", "false")

                'ak chceme spravny export Pohody, tak musime dodat default sadzbu
                If dphPolozka.DphSadzba Is Nothing Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "none")
                Else
                    Select Case dphPolozka.DphSadzba.TypDph
                        Case eDphTyp.Nulová
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "none")

                        Case eDphTyp.Znížená
                            If dphPolozka.DphSadzba.Uroven = eDphUroven.Druhá Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "third")
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "low")
                            End If

                        Case eDphTyp.Základná
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_rateVAT", "high")

                    End Select
                End If


                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_discountPercentage", "0.0")

                lXml.AddElementByParentIndex("_inv_invoiceItem", "_inv_homeCurrency", indexPolozky)
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, indexSadzby, "_typ_unitPrice", dphPolozka.ZakladVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, indexSadzby, "_typ_price", dphPolozka.ZakladVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, indexSadzby, "_typ_priceVAT", dphPolozka.DphVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, indexSadzby, "_typ_priceSum", (dphPolozka.ZakladVykaz + dphPolozka.DphVykaz).ToStringInvariant(3, 3))

                lXml.AddElementByParentIndex("_inv_invoiceItem", "_inv_foreignCurrency", indexPolozky)
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, indexSadzby, "_typ_unitPrice", dphPolozka.ZakladVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, indexSadzby, "_typ_price", dphPolozka.ZakladVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, indexSadzby, "_typ_priceVAT", dphPolozka.DphVykaz.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, indexSadzby, "_typ_priceSum", (dphPolozka.ZakladVykaz + dphPolozka.DphVykaz).ToStringInvariant(3, 3))

                lXml.AddElementByParentIndex("_inv_invoiceItem", "_inv_classificationKVDPH", indexPolozky)
                ' Credit notes always get C1. A self-assessed entry (Samozdanenie) additionally
                ' gets PDP true and the fixed code 1001.
                If riadokDetail.Dobropis Then
                    If dphPolozka.Samozdanenie Then
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "C1")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "true")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_CodePDP", "1001")
                    Else
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "C1")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")
                    End If
                Else
                    ' On ordinary invoices, a self-assessed entry with non-zero VAT is A1 without
                    ' reverse charge, and one with zero VAT is A2 with PDP true and code 1001. For
                    ' example, Samozdanenie with VAT of 0 gives A2 and 1001.
                    If dphPolozka.Samozdanenie Then
                        If dphPolozka.DphVykaz <> 0 Then
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "A1")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")
                        Else
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "A2")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "true")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_CodePDP", "1001")
                        End If
                    Else
                        ' Entries that are not self-assessed on an ordinary invoice are A1 without
                        ' reverse charge.
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, indexSadzby, "_typ_ids", "A1")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, indexSadzby, "_inv_PDP", "false")

                    End If
                End If
                ' Unlike invoiceDetail, both counters advance for every entry, so each entry gets
                ' its own item index. Because indexPolozky is ByRef, the caller sees the total.
                indexSadzby += 1
                indexPolozky += 1

            Next

        End Sub

    End Class
End Namespace
