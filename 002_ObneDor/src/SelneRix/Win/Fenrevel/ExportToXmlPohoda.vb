' Exports the documents in MainCollection to a dataPack invoice XML file, as issued documents in
' mode VE or received documents in mode PE. There are two separate builders. VytvorXML runs the
' streaming path: PohodaXmlRiadkyText writes each dataPackItem in order through the *Text helpers
' on the lXml writer. PohodaXmlVE runs the index-addressed path: PohodaXmlRiadky and the helpers
' without the Text suffix add elements and find them by their position among elements of the same
' name. Both paths use pocetKodov as the current document number, which ends as the count in the
' file name, and both rewrite placeholder names in the saved file. Option Compare Text makes every
' string = and Select Case in this class case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Uses lXml, MainCollection, uow, SourceObject, ChybaPriTvorbeXML and DajCielovySuborNazovXML,
''' none of which it declares. It leaves the output path in VyslednaCielovaCesta for the caller.
''' </summary>
Public Class ExportToXmlPohoda
    Inherits ExportToXML

    ''' <summary>
    ''' Passed as the directory argument to InicializujParametreText in VytvorXML.
    ''' </summary>
    Private tempUserDirectory As String
    Private lPohodaVE As ObneDor.EcoSun.Data.tDokladVE
    Private poradoveCislo As Integer
    ''' <summary>
    ''' Zero-based number of the document being written; after a run it is the number of documents
    ''' exported. The Riadky methods reset it to 0 before their loop and raise it only after a
    ''' document is fully written, so every helper called for one document sees the same value. In
    ''' the index-addressed path that value picks the document's own header, detail and summary
    ''' elements. The file name then shows the final value after "Spolu".
    ''' </summary>
    Private pocetKodov As Integer
    Private llake As Integer

    ''' <summary>
    ''' Target directory for the result. When it is empty, VyslednaCielovaCesta gets the marker
    ''' NeexistujeAdresar instead of a path.
    ''' </summary>
    Private DirPohoda As String

    ''' <summary>
    ''' Mode string: "VE" writes issued documents and "PE" received ones. Most branches test VE and
    ''' PE in separate If blocks, so any other value matches neither, and elements such as
    ''' inv:invoiceType are then left out. The constructor always overwrites this default.
    ''' </summary>
    Private VePePohoda As String = "VE"

    ''' <summary>
    ''' Number of the original invoice for a received credit note, taken from the first item that
    ''' has CisloPovodnejFA. It is a field so that the header text and the linkedDocuments block
    ''' written later for the same document can reuse it. Only PohodaXmlRiadkyText assigns it, and
    ''' it is never cleared, so it holds the last value found during this export.
    ''' </summary>
    Private povodnecislo As String = ""

    ''' <summary>
    ''' Stores the target directory and the mode; the base receives the application data. Nothing is
    ''' written until VytvorXML or PohodaXmlVE runs, and both read DirPohoda and VePePohoda as set
    ''' here.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As Fw.Data.AplikaciaData, ByVal lDirPohoda As String, ByVal lVePe As String)
        MyBase.New(lAplikaciaData)

        DirPohoda = lDirPohoda
        VePePohoda = lVePe

    End Sub

    ''' <summary>
    ''' Entry point of the streaming export. It returns at once when SourceObject is Nothing.
    ''' Otherwise it initializes the base writer with the FenrevelPohoda file names and the fixed
    ''' arguments 0 and False, then writes the whole file through PohodaXmlVEText. The order
    ''' matters: PohodaXmlVEText first checks ChybaPriTvorbeXML and then writes through lXml.
    ''' </summary>
    Public Sub VytvorXML()
        If SourceObject Is Nothing Then
            Exit Sub
        End If

        Dim vsahovyse As String = ""
        Dim lNastaveniaXML As String = ""

        lNastaveniaXML = "FenrevelPohoda"

        ' "FenrevelPohoda" names both the XML and the XSD file passed to the base initialization.
        MyBase.InicializujParametreText(lNastaveniaXML, tempUserDirectory, lNastaveniaXML & ".xml", lNastaveniaXML & ".xsd", lNastaveniaXML & ".xml", lNastaveniaXML & ".xsd", 0, False)

        ' Items, closing, post-processing of the saved file and the output path all happen inside
        ' this call.
        PohodaXmlVEText()

    End Sub

    ''' <summary>
    ''' Drives the streaming write. It returns at once if ChybaPriTvorbeXML is below zero. Otherwise
    ''' it writes every document, closes the element still open and the writer, reads the saved file
    ''' back to rewrite it, and derives VyslednaCielovaCesta from DirPohoda, the mode and
    ''' pocetKodov. The own organization is loaded from the global settings so that its ICO can go
    ''' into the rewritten text.
    ''' </summary>
    Friend Sub PohodaXmlVEText()

        If ChybaPriTvorbeXML < 0 Then
            Exit Sub
        End If

        ' uow.AplikaciaData must be an AplikaciaDataEcosun. Otherwise CType throws
        ' InvalidCastException before anything is written.
        Dim lNastavenia As ObneDor.EcoSun.Data.NastaveniaEcoSun = CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia

        Dim danovyurad As ObneDor.EcoSun.Data.tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim vlastnaorganizacia As ObneDor.EcoSun.Data.tOrganizacia = lNastavenia.Global.VlastnaOrganizacia


        Dim icdph As String = vlastnaorganizacia.ICDPH
        Dim vlen As Integer

        vlen = Len(vlastnaorganizacia.ICDPH)
        Dim lICO As String = If(vlen >= 2, vlastnaorganizacia.ICDPH.Substring(2, vlen - 2), "")

        Dim jednotliveriadky As String = ""

        ' Writes one dataPackItem per document. It also resets pocetKodov and raises it once per
        ' document, and the file name below reads that count.
        PohodaXmlRiadkyText(lXml)


        ' Each dataPackItem opened in the loop is closed in the loop. This call closes the element
        ' still open around all of them, and UzatvorXMLText(True) then finishes the writer.
        lXml.EndElementText()
        lXml.UzatvorXMLText(True)

        ' The saved file is read back and rewritten only when it exists at
        ' DajCielovySuborNazovXML. The chained Replace calls turn _dat_, _inv_ and _typ_ into the
        ' dat:, inv: and typ: prefixes and _xmlns_inv into xmlns:inv. They also swap a fixed digit
        ' string for the own organization's ICO. If ICO is Nothing, String.Replace removes each
        ' occurrence of the digit string instead.
        If My.Computer.FileSystem.FileExists(DajCielovySuborNazovXML) Then

            Dim lString As String = Subory.FileToStr(DajCielovySuborNazovXML)
            lString = lString.Replace("_dat_", "dat:").Replace("_inv_", "inv:").Replace("_typ_", "typ:").Replace("_xmlns_inv", "xmlns:inv").Replace("00613550", vlastnaorganizacia.ICO)
            Subory.StrToFile(lString, DajCielovySuborNazovXML, False, "")
        End If


        ' VyslednaCielovaCesta becomes either a full file path under DirPohoda or the marker
        ' below. Any code that uses it as a file name has to recognize the marker.
        VyslednaCielovaCesta = DirPohoda

        If VyslednaCielovaCesta <> "" Then
            If VePePohoda = "VE" Then
                ' The date and time parts are not zero-padded. For month 3, day 5, 14:07 and two
                ' documents, the name ends "_3_5_Spolu2_14_7.xml" after the year. Two streaming
                ' exports in the same minute with the same document count get the same name.
                VyslednaCielovaCesta = VyslednaCielovaCesta & "\Pohoda_VE_" & Now.Year.ToString & "_" & Now.Month.ToString & "_" & Now.Day.ToString & "_Spolu" & pocetKodov.ToString & "_" & Now.Hour.ToString & "_" & Now.Minute.ToString & ".xml"
            Else
                ' Any mode other than VE gets the Pohoda_PE_ prefix here, even though the item
                ' code treats unknown modes as neither VE nor PE.
                VyslednaCielovaCesta = VyslednaCielovaCesta & "\Pohoda_PE_" & Now.Year.ToString & "_" & Now.Month.ToString & "_" & Now.Day.ToString & "_Spolu" & pocetKodov.ToString & "_" & Now.Hour.ToString & "_" & Now.Minute.ToString & ".xml"
            End If
        Else
            ' A marker value, not a path. It is written only when DirPohoda is the empty string.
            VyslednaCielovaCesta = "NeexistujeAdresar"
        End If

    End Sub
    ''' <summary>
    ''' Writes one dat:dataPackItem with one inv:invoice per document, in the order MainCollection
    ''' yields them. Each invoice holds inv:invoiceHeader, inv:invoiceDetail and inv:invoiceSummary.
    ''' Every Start call is paired with an EndElementText, so the writer is back at pack level after
    ''' each document. Each element must be a tDokladFS. Depending on the branch it must also cast
    ''' to tDokladFenrevelShop, tDokladVE or tDokladPE. indexpolozky counts items across all
    ''' documents through the ByRef parameter of invoiceDetailText.
    ''' </summary>
    Protected Friend Sub PohodaXmlRiadkyText(lXml As Fw.Win.XMLHelper)
        Dim res As String = ""
        pocetKodov = 0
        Dim indexpolozky As Integer = 0

        Dim sekvencnezoradenie As New DevExpress.Xpo.SortingCollection()
        sekvencnezoradenie.Add(New DevExpress.Xpo.SortProperty("CisloFa", DevExpress.Xpo.DB.SortingDirection.Descending))

        Dim riadok As ObneDor.EcoSun.Data.tDokladFS

        ' The typed loop variable converts each element of MainCollection, so an element that is
        ' not a tDokladFS makes the loop throw.
        For Each riadok In MainCollection
            ' Each document gets its own dataPackItem with version 2.0 and the fixed id "Usr01
            ' (001)". The id is the same for every item in the pack.
            lXml.StartPrefixElementText("dat", "dat:dataPackItem", String.Empty)
            lXml.xmlTextZapis.WriteAttributeString(String.Empty, "version", Nothing, "2.0")
            lXml.xmlTextZapis.WriteAttributeString(String.Empty, "id", String.Empty, "Usr01 (001)")

            ' The invoice element carries version 2.0 and declares xmlns:inv with the invoice
            ' schema URI.
            lXml.StartPrefixElementText("inv", "invoice", "inv")
            lXml.xmlTextZapis.WriteAttributeString(String.Empty, "version", Nothing, "2.0")
            lXml.xmlTextZapis.WriteAttributeString("xmlns", "inv", Nothing, "http://www.stormware.cz/schema/version_2/invoice.xsd")
            lXml.StartPrefixElementText("inv", "inv:invoiceHeader", String.Empty)
            ' A centre is written only for movement type 219. Its ids is "e-shop_" plus the
            ' two-letter code of Typ.Stat, or "e-shop_sk" when Stat is Nothing. Typ and
            ' Typ.TypPohybu are read for every document, so neither may be Nothing.
            If riadok.Typ.TypPohybu.Kod = 219 Then
                lXml.StartPrefixElementText("inv", "inv:centre", String.Empty)
                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "e-shop_" & If(riadok.Typ.Stat Is Nothing, "sk", riadok.Typ.Stat.Skratka2))
                lXml.EndElementText()
            End If
            ' invoiceType follows the mode and the credit-note flag. VE gives issuedCorrectiveTax
            ' or issuedInvoice; PE gives receivedCreditNotice or receivedInvoice. The two separate
            ' If blocks mean that a mode other than VE or PE writes no invoiceType.
            If VePePohoda = "VE" Then
                If riadok.Dobropis Then
                    lXml.PrefixElementHodnotaText("inv", "inv:invoiceType", String.Empty, "issuedCorrectiveTax")
                Else
                    lXml.PrefixElementHodnotaText("inv", "inv:invoiceType", String.Empty, "issuedInvoice")
                End If
            End If
            If VePePohoda = "PE" Then
                If riadok.Dobropis Then
                    lXml.PrefixElementHodnotaText("inv", "inv:invoiceType", String.Empty, "receivedCreditNotice")
                Else
                    lXml.PrefixElementHodnotaText("inv", "inv:invoiceType", String.Empty, "receivedInvoice")
                End If
            End If
            ' numberRequested asks for the local document number CisloFa, written as text.
            lXml.StartPrefixElementText("inv", "inv:number", String.Empty)
            lXml.PrefixElementHodnotaText("inv", "typ:numberRequested", String.Empty, riadok.CisloFa.ToString)
            lXml.EndElementText()
            ' Issued documents use CisloFa as the variable symbol. Received ones must cast to
            ' tDokladPE: symVar is its VS when filled and CisloFa when empty, and
            ' inv:originalDocument then carries CisloKV. For example, an empty VS with CisloFa 57
            ' gives symVar 57.
            If VePePohoda = "VE" Then
                lXml.PrefixElementHodnotaText("inv", "inv:symVar", String.Empty, riadok.CisloFa.ToString)
            Else
                If Fw.Base.ExtensionsString.IsEmpty(CType(riadok, ObneDor.EcoSun.Data.tDokladPE).VS) Then
                    lXml.PrefixElementHodnotaText("inv", "inv:symVar", String.Empty, riadok.CisloFa.ToString)
                Else
                    lXml.PrefixElementHodnotaText("inv", "inv:symVar", String.Empty, CType(riadok, ObneDor.EcoSun.Data.tDokladPE).VS)
                End If
                lXml.PrefixElementHodnotaText("inv", "inv:originalDocument", String.Empty, CType(riadok, ObneDor.EcoSun.Data.tDokladPE).CisloKV)

                ' For a received credit note, the first item in Polozky order that has
                ' CisloPovodnejFA supplies inv:originalDocumentNumber and povodnecislo. Exit For
                ' stops the scan there, so later items cannot replace it. Each item is read as
                ' tPolFS. When no item has the number, no element is written.
                If riadok.Dobropis Then
                    If riadok.Polozky IsNot Nothing Then
                        For Each polozka As ObneDor.EcoSun.Data.tPolFS In riadok.Polozky
                            If polozka.CisloPovodnejFA IsNot Nothing Then
                                lXml.PrefixElementHodnotaText("inv", "inv:originalDocumentNumber", String.Empty, polozka.CisloPovodnejFA)
                                povodnecislo = polozka.CisloPovodnejFA
                                Exit For
                            End If
                        Next
                    Else

                    End If

                End If
            End If

            ' inv:date comes from DatumV, while dateTax and dateAccounting both come from Datum of
            ' the tDokladFenrevelShop.
            lXml.PrefixElementHodnotaText("inv", "inv:date", String.Empty, riadok.DatumV.ToString("yyyy-MM-dd"))
            lXml.PrefixElementHodnotaText("inv", "inv:dateTax", String.Empty, CType(riadok, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"))
            lXml.PrefixElementHodnotaText("inv", "inv:dateAccounting", String.Empty, CType(riadok, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"))
            ' All four dates are formatted yyyy-MM-dd. The two Datum values need the document to
            ' cast to tDokladFenrevelShop.
            lXml.PrefixElementHodnotaText("inv", "inv:dateDue", String.Empty, riadok.DatumSplatnosti.ToString("yyyy-MM-dd"))

            ' inv:accounting is opened once here and closed inside whichever branch below writes
            ' its ids. The close comes before inv:text, so the text is a header child and not part
            ' of accounting.
            lXml.StartPrefixElementText("inv", "inv:accounting", String.Empty)
            If riadok.Ucet IsNot Nothing Then
                ' Mapping by synthetic account: 601 gives "1", 602 gives "2" and 604 gives "3".
                ' Any other account gives "3", except under Dalberel, where a credit note gives
                ' "1".
                Select Case riadok.Ucet.Syntetika.Ucet
                    Case "601"
                        lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "1")
                    Case "602"
                        lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "2")
                    Case "604"
                        lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "3")

                    Case Else
                        If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Dalberel Then
                            If riadok.Dobropis Then
                                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "1")
                            Else
                                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "3")
                            End If
                        Else
                            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "3")
                        End If

                End Select

                lXml.EndElementText()

                ' With an account, the header text is the account's Nazov. Syntetika must not be
                ' Nothing, because the Select above reads it directly.
                lXml.PrefixElementHodnotaText("inv", "inv:text", String.Empty, riadok.Ucet.Nazov)
            Else
                ' Without an account, the defaults depend on the mode. VE gets ids 3 and "Predaj
                ' tovaru"; PE gets ids 1 and usually "Tovar".
                If VePePohoda = "VE" Then
                    lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "3")
                    lXml.EndElementText()
                    lXml.PrefixElementHodnotaText("inv", "inv:text", String.Empty, "Predaj tovaru")
                End If
                ' Separate from the VE test above. With a mode that is neither VE nor PE, neither
                ' block runs, so nothing is written inside accounting.
                If VePePohoda = "PE" Then
                    lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "1")
                    lXml.EndElementText()
                    ' Dalberel received credit notes get no inv:text here. Their text is written
                    ' after the classifications, where it names the original document.
                    If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Dalberel Then
                        If riadok.Dobropis Then

                        Else
                            lXml.PrefixElementHodnotaText("inv", "inv:text", String.Empty, "Tovar")
                        End If
                    Else
                        lXml.PrefixElementHodnotaText("inv", "inv:text", String.Empty, "Tovar")
                    End If

                End If
            End If


            ' Header order from here on: VAT classification, KV DPH classification, Dalberel text,
            ' partner, own identity, payment type, account, constant symbol, liquidation.
            invoiceDpDPHText(riadok, lXml)

            ' Welnedor omits the header KV DPH classification; the item-level one is skipped the
            ' same way.
            If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                'vynechat
            Else
                invoiceKVText(riadok, lXml)
            End If

            ' For a Dalberel received credit note, the header text is written here, after both
            ' classifications, with povodnecislo appended. A povodnecislo of 2301 gives text
            ' ending "k dokladu 2301". And evaluates both operands, which has no effect here
            ' because neither has side effects.
            If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Dalberel Then
                If riadok.Dobropis And VePePohoda = "PE" Then
                    lXml.PrefixElementHodnotaText("inv", "inv:text", String.Empty, "Oprava základu dane (dobropis) k dokladu " & povodnecislo)
                End If

            End If

            ' Partner, own identity and payment each open and close their own element, so after
            ' each call the writer is back at header level.
            invoicePartnerText(riadok, lXml)

            invoiceVlastnaText(lXml)

            invoicePaymentText(riadok, lXml)


            ' Dalberel credit notes get no inv:account. All other documents get one with empty ids
            ' and accountNo.
            If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Dalberel Then
                If riadok.Dobropis Then

                Else
                    lXml.StartPrefixElementText("inv", "inv:account", String.Empty)
                    lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "")
                    lXml.PrefixElementHodnotaText("inv", "typ:accountNo", String.Empty, "")
                    lXml.EndElementText()
                End If
            Else

                lXml.StartPrefixElementText("inv", "inv:account", String.Empty)
                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "")

                lXml.PrefixElementHodnotaText("inv", "typ:accountNo", String.Empty, "")
                lXml.EndElementText()

            End If

            ' Issued documents take the constant symbol from KS, which needs a cast to tDokladVE;
            ' other document types make the cast throw. Received documents always get 0308.
            If VePePohoda = "VE" Then
                lXml.PrefixElementHodnotaText("inv", "inv:symConst", String.Empty, CType(riadok, ObneDor.EcoSun.Data.tDokladVE).KS)
            Else
                lXml.PrefixElementHodnotaText("inv", "inv:symConst", String.Empty, "0308")
            End If

            ' inv:liquidation carries the document total Celkom as amountHome, formatted through
            ' ToStringInvariant(2, 2) like the other header amounts.
            lXml.StartPrefixElementText("inv", "inv:liquidation", String.Empty)
            lXml.PrefixElementHodnotaText("inv", "typ:amountHome", String.Empty, riadok.Celkom.ToStringInvariant(2, 2))
            lXml.EndElementText()
            '<inv:lock2>false</inv:lock2>
            '<inv:markRecord>false</inv:markRecord>
            If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Dalberel Then
                ' inv:lock2 is written only for Dalberel credit notes; inv:markRecord is always
                ' false.
                If riadok.Dobropis Then
                    lXml.PrefixElementHodnotaText("inv", "inv:lock2", String.Empty, "false")
                End If
            End If
            ' markRecord is written as false for every document, after the optional lock2.
            lXml.PrefixElementHodnotaText("inv", "inv:markRecord", String.Empty, "false")
            ' Closes inv:invoiceHeader. Detail and summary follow as its siblings inside
            ' inv:invoice.
            lXml.EndElementText()

            ''''''''''''''''''''''''''''''******detail
            lXml.StartPrefixElementText("inv", "inv:invoiceDetail", String.Empty)
            ' indexpolozky is passed ByRef and keeps counting items across documents. It is not
            ' reset per invoice.
            invoiceDetailText(riadok, indexpolozky, lXml)
            lXml.EndElementText()
            ''''''''''''''''''''''''''''''*****sumar
            lXml.StartPrefixElementText("inv", "inv:invoiceSummary", String.Empty)
            ' Writes inside the inv:invoiceSummary opened just above. When Rak is set, it also
            ' adds inv:foreignCurrency there as a further child.
            invoiceSummaryText(riadok, lXml)
            lXml.EndElementText()

            ' For Dalberel received credit notes the original invoice is linked by number. The
            ' three EndElementText calls close sourceDocument, link and linkedDocuments, in that
            ' order.
            If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Dalberel Then
                If riadok.Dobropis And VePePohoda = "PE" Then
                    lXml.StartPrefixElementText("inv", "inv:linkedDocuments", String.Empty)
                    lXml.StartPrefixElementText("inv", "typ:link", String.Empty)
                    lXml.PrefixElementHodnotaText("inv", "typ:sourceAgenda", String.Empty, "receivedInvoice")
                    lXml.StartPrefixElementText("inv", "typ:sourceDocument", String.Empty)
                    lXml.PrefixElementHodnotaText("inv", "typ:number", String.Empty, povodnecislo)
                    lXml.EndElementText()
                    lXml.EndElementText()
                    lXml.EndElementText()
                End If
            End If

            ' Closes inv:invoice.
            lXml.EndElementText()

            ' Closes dat:dataPackItem, which returns the writer to the pack level for the next
            ' document.
            lXml.EndElementText()

            ' Raised only after the whole document is written. The final value goes into the file
            ' name after "Spolu".
            pocetKodov += 1

        Next


    End Sub
    ''' <summary>
    ''' Writes the header inv:classificationVAT from the first three characters of Typ.Kod, the mode
    ''' and the credit-note flag. Prefix 215 gives UDdodEU. Prefix 115 gives PN for credit notes and
    ''' PDdodEU otherwise, both with nonSubsume. Any other VE document gives UDpdp when a DphPolozky
    ''' entry has performance code N03, else UD. Any other PE document gives PD. For example, Kod
    ''' "2150" starts with 215 and gets UDdodEU in either mode.
    ''' </summary>
    Public Sub invoiceDpDPHText(ByVal riadokDp As ObneDor.EcoSun.Data.tDokladFS, lXml As Fw.Win.XMLHelper)

        lXml.StartPrefixElementText("inv", "inv:classificationVAT", String.Empty)
        If Microsoft.VisualBasic.Left(riadokDp.Typ.Kod, 3) = "215" Then
            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "UDdodEU")
        ElseIf Microsoft.VisualBasic.Left(riadokDp.Typ.Kod, 3) = "115" Then
            If riadokDp.Dobropis Then
                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "PN")
                lXml.PrefixElementHodnotaText("inv", "typ:classificationVATType", String.Empty, "nonSubsume")
            Else
                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "PDdodEU")
                lXml.PrefixElementHodnotaText("inv", "typ:classificationVATType", String.Empty, "nonSubsume")
            End If
        Else

            If VePePohoda = "VE" Then
                If riadokDp.DphPolozky IsNot Nothing Then
                    Dim isviaDph55 As Boolean = False
                    ' The scan stops at the first N03 entry, so UDpdp is written at most once.
                    ' Entries whose DphPlnenie is Nothing are skipped.
                    For Each dph As ObneDor.EcoSun.Data.tDph In riadokDp.DphPolozky
                        If dph.DphPlnenie IsNot Nothing Then
                            If dph.DphPlnenie.Kod = "N03" Then
                                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "UDpdp")              'klasifikacia do EC so samozdanenim
                                isviaDph55 = True
                                Exit For
                            End If

                        End If

                    Next
                    ' UD is the fallback when no entry matched, which includes an empty
                    ' DphPolozky.
                    If Not isviaDph55 Then
                        lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "UD")
                    End If

                Else
                    lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "UD")
                End If
            End If
            ' Not an ElseIf of the VE block. A mode that is neither VE nor PE leaves
            ' classificationVAT empty for documents outside 215 and 115.
            If VePePohoda = "PE" Then
                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "PD")
            End If
        End If              '215/opacny, ostatne
        ' Closes inv:classificationVAT in every branch, including when no ids was written.
        lXml.EndElementText()

    End Sub
    ''' <summary>
    ''' Writes the header inv:classificationKVDPH. Prefixes 215 and 115 give KN in either mode.
    ''' Otherwise a VE document gets C1CN for a credit note or A2CN for any other document when a
    ''' DphPolozky entry has code N03. Without such an entry it gets D2 for prefix 204, C1 for a
    ''' credit note and A1 for the rest. PE documents get C2 for credit notes and B2 otherwise. For
    ''' example, an issued document with prefix 204 and no N03 entry gets D2 even when it is a
    ''' credit note.
    ''' </summary>
    Public Sub invoiceKVText(ByVal riadokKV As ObneDor.EcoSun.Data.tDokladFS, lXml As Fw.Win.XMLHelper)
        lXml.StartPrefixElementText("inv", "inv:classificationKVDPH", String.Empty)
        ' Or evaluates both Left calls. Both read Typ.Kod, so Typ must not be Nothing for any
        ' document.
        If Microsoft.VisualBasic.Left(riadokKV.Typ.Kod, 3) = "215" Or Microsoft.VisualBasic.Left(riadokKV.Typ.Kod, 3) = "115" Then
            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "KN")
        Else
            If VePePohoda = "VE" Then
                Dim pdpdgnnn As Boolean = False
                If riadokKV.DphPolozky IsNot Nothing Then
                    For Each dph As ObneDor.EcoSun.Data.tDph In riadokKV.DphPolozky
                        ' The flag lets the loop continue but writes only for the first N03 entry,
                        ' so exactly one ids is written.
                        If Not pdpdgnnn Then
                            If dph.DphPlnenie IsNot Nothing Then
                                If dph.DphPlnenie.Kod = "N03" Then
                                    If riadokKV.Dobropis Then
                                        lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "C1CN")
                                    Else
                                        lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "A2CN")
                                    End If
                                    pdpdgnnn = True

                                End If
                            End If
                        End If
                    Next
                    ' The 204 rule is checked only when no N03 entry was found, so N03 takes
                    ' priority over the prefix.
                    If Not pdpdgnnn Then

                        Select Case Microsoft.VisualBasic.Left(riadokKV.Typ.Kod, 3)
                            Case "204"
                                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "D2")
                            Case Else
                                If riadokKV.Dobropis Then
                                    lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "C1")
                                Else
                                    lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "A1")
                                End If

                        End Select

                    End If

                Else

                    ' Same choice as above, for a document whose DphPolozky is Nothing.
                    Select Case Microsoft.VisualBasic.Left(riadokKV.Typ.Kod, 3)
                        Case "204"
                            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "D2")
                        Case Else
                            If riadokKV.Dobropis Then
                                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "C1")
                            Else
                                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "A1")
                            End If

                    End Select
                End If
            End If
            ' Received documents outside 215 and 115 ignore DphPolozky and the 204 prefix; only
            ' the credit-note flag matters.
            If VePePohoda = "PE" Then
                If riadokKV.Dobropis Then
                    lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "C2")
                Else
                    lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "B2")
                End If
            End If
        End If
        '                                                                <inv:classificationKVDPH>
        '                                                        <typ:ids>A1</typ:ids>
        '                                                    </inv:classificationKVDPH>
        lXml.EndElementText()
    End Sub
    ''' <summary>
    ''' Requires a tDokladFenrevelShop with a non-Nothing Organizacia; otherwise the cast or the member
    ''' access throws. Writes typ:address, then typ:shipToAddress for documents that are not credit
    ''' notes.
    ''' </summary>
    Public Sub invoicePartnerText(ByVal riadokPartner As ObneDor.EcoSun.Data.tDokladFS, lXml As Fw.Win.XMLHelper)
        lXml.StartPrefixElementText("inv", "inv:partnerIdentity", String.Empty)

        lXml.StartPrefixElementText("inv", "typ:address", String.Empty)

        lXml.PrefixElementHodnotaText("inv", "typ:company", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov)
        ' typ:name repeats the company name cut to 31 characters. A 40-character name keeps its
        ' first 31; a shorter name is kept whole. OrganizaciaNazov must not be Nothing because
        ' Length is read directly.
        lXml.PrefixElementHodnotaText("inv", "typ:name", String.Empty, If(CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov.Length > 31, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov.Substring(0, 31), CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov))
        ' division carries the partner organization's IdOrganizacie. Organizacia must be set, as
        ' it is for ico, dic, phone and email below.
        lXml.PrefixElementHodnotaText("inv", "typ:division", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.IdOrganizacie)

        ' Without a billing address, city, street, zip and the country ids are written as empty
        ' values instead of being left out.
        If riadokPartner.FakturacnaAdresa Is Nothing Then

            lXml.PrefixElementHodnotaText("inv", "typ:city", String.Empty, "")
            lXml.PrefixElementHodnotaText("inv", "typ:street", String.Empty, "")
            lXml.PrefixElementHodnotaText("inv", "typ:zip", String.Empty, "")
            lXml.StartPrefixElementText("inv", "typ:country", String.Empty)

            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "")
            lXml.EndElementText()

        Else
            lXml.PrefixElementHodnotaText("inv", "typ:city", String.Empty, riadokPartner.FakturacnaAdresa.Mesto)
            lXml.PrefixElementHodnotaText("inv", "typ:street", String.Empty, riadokPartner.FakturacnaAdresa.UlicaPlusCislo)
            lXml.PrefixElementHodnotaText("inv", "typ:zip", String.Empty, riadokPartner.FakturacnaAdresa.PSC)
            lXml.StartPrefixElementText("inv", "typ:country", String.Empty)

            ' The null-conditional reads pass Nothing as the country ids when the address has no
            ' Stat.
            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, riadokPartner.FakturacnaAdresa?.Stat?.Skratka2)
            lXml.EndElementText()

        End If
        ' ico and dic come from the partner organization. icDph below comes from the document's
        ' own ICDPH.
        lXml.PrefixElementHodnotaText("inv", "typ:ico", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.ICO)
        lXml.PrefixElementHodnotaText("inv", "typ:dic", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.DIC)

        If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Dalberel Then
            If riadokPartner.Dobropis Then
                ' VATPayerType payer is written only for Dalberel credit notes whose partner has
                ' an IC DPH.
                If CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).ICDPH.IsNotEmpty Then
                    lXml.PrefixElementHodnotaText("inv", "typ:VATPayerType", String.Empty, "payer")
                End If
            End If
        End If

        ' icDph is always written, as an empty string when the document's ICDPH is empty.
        lXml.PrefixElementHodnotaText("inv", "typ:icDph", String.Empty, If(CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).ICDPH.IsEmpty, "", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).ICDPH))

        ' Welnedor exports an empty phone in both the billing and the ship-to address.
        If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            lXml.PrefixElementHodnotaText("inv", "typ:phone", String.Empty, "")
        Else
            lXml.PrefixElementHodnotaText("inv", "typ:phone", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.TelefonneCislaPreTlac)
        End If

        ' Email is the Cislo of the organization's Mail contact, or empty when there is no Mail.
        If CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.Mail Is Nothing Then
            lXml.PrefixElementHodnotaText("inv", "typ:email", String.Empty, "")
        Else
            lXml.PrefixElementHodnotaText("inv", "typ:email", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.Mail.Cislo)
        End If

        ' Closes typ:address. The optional ship-to block that follows is its sibling inside
        ' inv:partnerIdentity.
        lXml.EndElementText()

        If riadokPartner.Dobropis Then


        Else

            ' The ship-to block repeats company, the 31-character name and division, and reuses
            ' the billing city and street. It has no zip and no country.
            lXml.StartPrefixElementText("inv", "typ:shipToAddress", String.Empty)

            lXml.PrefixElementHodnotaText("inv", "typ:company", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov)
            lXml.PrefixElementHodnotaText("inv", "typ:name", String.Empty, If(CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov.Length > 31, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov.Substring(0, 31), CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov))

            lXml.PrefixElementHodnotaText("inv", "typ:division", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.IdOrganizacie)

            If riadokPartner.FakturacnaAdresa Is Nothing Then

                lXml.PrefixElementHodnotaText("inv", "typ:city", String.Empty, "")
                lXml.PrefixElementHodnotaText("inv", "typ:street", String.Empty, "")
            Else
                lXml.PrefixElementHodnotaText("inv", "typ:city", String.Empty, riadokPartner.FakturacnaAdresa.Mesto)
                lXml.PrefixElementHodnotaText("inv", "typ:street", String.Empty, riadokPartner.FakturacnaAdresa.UlicaPlusCislo)
            End If

            If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                lXml.PrefixElementHodnotaText("inv", "typ:phone", String.Empty, "")
            Else
                lXml.PrefixElementHodnotaText("inv", "typ:phone", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.TelefonneCislaPreTlac)
            End If


            If CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.Mail Is Nothing Then
                lXml.PrefixElementHodnotaText("inv", "typ:email", String.Empty, "")
            Else
                lXml.PrefixElementHodnotaText("inv", "typ:email", String.Empty, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.Mail.Cislo)
            End If

            lXml.EndElementText()

        End If


        ' Closes inv:partnerIdentity.
        lXml.EndElementText()

    End Sub
    ''' <summary>
    ''' Writes inv:myIdentity from the own organization in the global settings. typ:title is the
    ''' first seven characters of its Nazov, and surname and name are written empty. City, street
    ''' and zip come from the postal address when there is one, otherwise from the billing address,
    ''' otherwise empty. ico, dic and icDph are written empty whenever the own organization has no
    ''' billing address, even if the numbers themselves are set.
    ''' </summary>
    Public Sub invoiceVlastnaText(lXml As Fw.Win.XMLHelper)

        Dim lNastavenia As ObneDor.EcoSun.Data.NastaveniaEcoSun = CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia

        Dim danovyurad As ObneDor.EcoSun.Data.tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim vlastnaorganizacia As ObneDor.EcoSun.Data.tOrganizacia = lNastavenia.Global.VlastnaOrganizacia


        lXml.StartPrefixElementText("inv", "inv:myIdentity", String.Empty)

        lXml.StartPrefixElementText("inv", "typ:address", String.Empty)

        lXml.PrefixElementHodnotaText("inv", "typ:company", String.Empty, vlastnaorganizacia.Nazov)
        ' A name of ten characters gives a title of its first seven; a name of seven or fewer is
        ' kept whole. Nazov must not be Nothing.
        lXml.PrefixElementHodnotaText("inv", "typ:title", String.Empty, If(vlastnaorganizacia.Nazov.Length > 7, vlastnaorganizacia.Nazov.Substring(0, 7), vlastnaorganizacia.Nazov))
        lXml.PrefixElementHodnotaText("inv", "typ:surname", String.Empty, "")
        lXml.PrefixElementHodnotaText("inv", "typ:name", String.Empty, "")
        ' The postal address takes priority. The billing address is used only when there is no
        ' postal address.
        If vlastnaorganizacia.PostovaAdresa Is Nothing Then
            lXml.PrefixElementHodnotaText("inv", "typ:city", String.Empty, If(vlastnaorganizacia.FakturacnaAdresa Is Nothing, "", vlastnaorganizacia.FakturacnaAdresa.Mesto))

            lXml.PrefixElementHodnotaText("inv", "typ:street", String.Empty, If(vlastnaorganizacia.FakturacnaAdresa Is Nothing, "", vlastnaorganizacia.FakturacnaAdresa.UlicaPlusCislo))
            lXml.PrefixElementHodnotaText("inv", "typ:zip", String.Empty, If(vlastnaorganizacia.FakturacnaAdresa Is Nothing, "", vlastnaorganizacia.FakturacnaAdresa.PSC))
        Else
            lXml.PrefixElementHodnotaText("inv", "typ:city", String.Empty, If(vlastnaorganizacia.PostovaAdresa Is Nothing, "", vlastnaorganizacia.PostovaAdresa.Mesto))

            lXml.PrefixElementHodnotaText("inv", "typ:street", String.Empty, If(vlastnaorganizacia.PostovaAdresa Is Nothing, "", vlastnaorganizacia.PostovaAdresa.UlicaPlusCislo))
            lXml.PrefixElementHodnotaText("inv", "typ:zip", String.Empty, If(vlastnaorganizacia.PostovaAdresa Is Nothing, "", vlastnaorganizacia.PostovaAdresa.PSC))
        End If

        ' All three identifiers depend on FakturacnaAdresa being set, not on their own values.
        lXml.PrefixElementHodnotaText("inv", "typ:ico", String.Empty, If(vlastnaorganizacia.FakturacnaAdresa Is Nothing, "", vlastnaorganizacia.ICO))
        lXml.PrefixElementHodnotaText("inv", "typ:dic", String.Empty, If(vlastnaorganizacia.FakturacnaAdresa Is Nothing, "", vlastnaorganizacia.DIC))
        lXml.PrefixElementHodnotaText("inv", "typ:icDph", String.Empty, If(vlastnaorganizacia.FakturacnaAdresa Is Nothing, "", vlastnaorganizacia.ICDPH))
        ' The two closes end typ:address and then inv:myIdentity.
        lXml.EndElementText()

        lXml.EndElementText()

    End Sub

    ''' <summary>
    ''' Writes inv:paymentType. In VE mode the document must cast to tDokladVE, and its FormaUhrady
    ''' chooses the value. eBezUhrady gives draft, HOT cash, DOB and eSlozenka delivery, Inkaso
    ''' encashment, ZAP compensation, ZauctPreddavku advance and PlatobnaKarta creditcard. Any other
    ''' value gives draft. PE documents are always draft.
    ''' </summary>
    Public Sub invoicePaymentText(ByVal riadokPayment As ObneDor.EcoSun.Data.tDokladFS, lXml As Fw.Win.XMLHelper)

        lXml.StartPrefixElementText("inv", "inv:paymentType", String.Empty)
        If VePePohoda = "VE" Then
            Select Case CType(riadokPayment, ObneDor.EcoSun.Data.tDokladVE).FormaUhrady
                Case ObneDor.EcoSun.Data.eFormaUhrady.eBezUhrady
                    lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "draft")
                Case ObneDor.EcoSun.Data.eFormaUhrady.HOT
                    lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "cash")
                Case ObneDor.EcoSun.Data.eFormaUhrady.DOB
                    lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "delivery")
                Case ObneDor.EcoSun.Data.eFormaUhrady.Inkaso
                    lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "encashment")
                Case ObneDor.EcoSun.Data.eFormaUhrady.ZAP
                    lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "compensation")
                ' eSlozenka gives delivery here, the same value as DOB.
                Case ObneDor.EcoSun.Data.eFormaUhrady.eSlozenka
                    lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "delivery")
                Case ObneDor.EcoSun.Data.eFormaUhrady.ZauctPreddavku
                    lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "advance")
                Case ObneDor.EcoSun.Data.eFormaUhrady.PlatobnaKarta
                    lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "creditcard")


                    '<typ:paymentType>draft</typ:paymentType> <!-- koncept -->
                    '<typ:paymentType>cash</typ:paymentType> <!-- hotovostna platba -->
                    '<typ:paymentType>advance</typ:paymentType> <!-- zalohova faktura -->
                    '<typ:paymentType>creditcard</typ:paymentType> <!-- platba kreditnou kartou -->
                    '<typ:paymentType>postal</typ:paymentType> <!-- postova poukazka -->
                    '<typ:paymentType>delivery</typ:paymentType> <!-- dobierka -->
                    '<typ:paymentType>payment_machine</typ:paymentType> <!-- Konnektor K18 -->
                    '<typ:paymentType>payment_order</typ:paymentType> <!-- Platobny prikaz K01 -->
                    '<typ:paymentType>binding_payment</typ:paymentType> <!-- Vazobna platba K11 -->
                    '<typ:paymentType>group_cash</typ:paymentType> <!-- Hromadna platba v hot K30 -->
                    '<typ:paymentType>compensation</typ:paymentType> <!-- Zapoctom K31 -->
                    '<typ:paymentType>cert_of_receivable</typ:paymentType> <!-- Certifikat o pohladavke K32 -->
                    '<typ:paymentType>payment_card</typ:paymentType> <!-- Platobna karta K40 -->
                    '<typ:paymentType>cert_of_share</typ:paymentType> <!-- Certifikat o podiele K50 -->
                    '<typ:paymentType>kind_of_payment</typ:paymentType> <!-- Ine K99 -->
                    '<typ:paymentType>card</typ:paymentType>
                Case Else
                    lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "draft")
            End Select
        Else
            ' Received documents never read FormaUhrady, so they need no tDokladVE cast.
            lXml.PrefixElementHodnotaText("inv", "typ:paymentType", String.Empty, "draft")
        End If
        lXml.EndElementText()

    End Sub

    ''' <summary>
    ''' Writes one inv:invoiceItem per item of riadokDetail.Polozky, in PoradieRiadku order, into
    ''' the inv:invoiceDetail the caller opened. Each item gets text, quantity, unit, VAT rate, home
    ''' prices, foreign prices when Rak is set, a VAT classification and, except under Welnedor, a
    ''' KV DPH classification with PDP flags. indexPolozky rises once per written item, including
    ''' the optional advance line. Polozky must not be Nothing, and each element must be a tPolFS or
    ''' Cast throws while iterating.
    ''' </summary>
    Public Sub invoiceDetailText(ByVal riadokDetail As ObneDor.EcoSun.Data.tDokladFS, ByRef indexPolozky As Integer, lXml As Fw.Win.XMLHelper)
        '***************************************** DETAIL

        Dim riadok As Integer                               'na riadok vetve

        ' Holds the DokladOPF of the last item, in PoradieRiadku order, that has one. Items
        ' without one leave it unchanged, so it selects the advance line written after the loop.
        Dim vPol As ObneDor.EcoSun.Data.tDokladOPF = Nothing

        ' OrderBy is stable, so items with equal PoradieRiadku keep their Polozky order.
        For Each polozkaFa In riadokDetail.Polozky.Cast(Of ObneDor.EcoSun.Data.tPolFS).OrderBy(Function(x) x.PoradieRiadku)
            If polozkaFa.DokladOPF IsNot Nothing Then
                vPol = polozkaFa.DokladOPF
            End If

            lXml.StartPrefixElementText("inv", "inv:invoiceItem", String.Empty)

            If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                ' Under Welnedor the item text is cut to 89 characters; other setups keep it
                ' whole. The text falls back from Nazov to the catalog name and then to the fixed
                ' label.
                Dim lText As String = If(polozkaFa.Nazov.IsNotEmpty, polozkaFa.Nazov, If(polozkaFa.Katalog IsNot Nothing, polozkaFa.Katalog.Nazov, "položka bez skladovej karty"))
                lXml.PrefixElementHodnotaText("inv", "inv:text", String.Empty, If(lText.Length > 89, lText.Substring(0, 89), lText))
            Else
                lXml.PrefixElementHodnotaText("inv", "inv:text", String.Empty, If(polozkaFa.Nazov.IsNotEmpty, polozkaFa.Nazov, If(polozkaFa.Katalog IsNot Nothing, polozkaFa.Katalog.Nazov, "položka bez skladovej karty")))
            End If
            If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Dalberel Then
                ' For Dalberel received credit notes the quantity is negated: Prijem 0 and Vydaj 2
                ' give -2. The test reads Dobropis from the item's own DokladFS, not from
                ' riadokDetail.
                If polozkaFa.DokladFS.Dobropis And VePePohoda = "PE" Then
                    lXml.PrefixElementHodnotaText("inv", "inv:quantity", String.Empty, ((polozkaFa.Prijem + polozkaFa.Vydaj) * -1).ToStringInvariant(3, 3))
                Else
                    lXml.PrefixElementHodnotaText("inv", "inv:quantity", String.Empty, (polozkaFa.Prijem + polozkaFa.Vydaj).ToStringInvariant(3, 3))
                End If
            Else
                    lXml.PrefixElementHodnotaText("inv", "inv:quantity", String.Empty, (polozkaFa.Prijem + polozkaFa.Vydaj).ToStringInvariant(3, 3))
            End If


            ' Items without a unit get "ks".
            lXml.PrefixElementHodnotaText("inv", "inv:unit", String.Empty, If(polozkaFa.MJ Is Nothing, "ks", polozkaFa.MJ.Kod))
            '                                <inv:coefficient>1.0</inv:coefficient>
            lXml.PrefixElementHodnotaText("inv", "inv:payVAT", String.Empty, "false")
            ' Rate selection works as follows. Without DphPlnenie, DphSadzba decides. With a
            ' self-assessment DphPlnenie (JeSamozdanenie), the item is 0 and none whatever its
            ' rate. Any other DphPlnenie again lets DphSadzba decide. A missing DphSadzba gives 0
            ' and none, the zero type gives 0 and none, the reduced type gives low or, at the
            ' second level Druhá, third, and the basic type gives high.
            If polozkaFa.DphPlnenie Is Nothing Then
                If polozkaFa.DphSadzba Is Nothing Then
                    lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, "0")
                    lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "none")
                Else
                    ' There is no Case Else. A TypDph outside the three handled values writes
                    ' neither percentVAT nor rateVAT.
                    Select Case polozkaFa.DphSadzba.TypDph
                        Case ObneDor.EcoSun.Data.eDphTyp.Nulová
                            lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, "0")
                            lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "none")
                            '<inv:payVAT>false</inv:payVAT>
                            ' <inv:rateVAT>none</inv:rateVAT> <!-- Nezakladna sadzba -->
                        Case ObneDor.EcoSun.Data.eDphTyp.Znížená
                            If polozkaFa.DphSadzba.Uroven = ObneDor.EcoSun.Data.eDphUroven.Druhá Then
                                ' Percento is formatted "00", so 5 becomes "05" and 20 stays "20".
                                ' A fractional percentage is rounded to a whole number by the
                                ' format.
                                lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, polozkaFa.DphSadzba.Percento.ToString("00"))
                                lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "third")
                                '<inv:percentVAT>33.33</inv:percentVAT> <!--druha znizena sadzba-->
                                '<inv:rateVAT>third</inv:rateVAT>
                            Else
                                lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, polozkaFa.DphSadzba.Percento.ToString("00"))
                                lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "low")
                            End If
                        Case ObneDor.EcoSun.Data.eDphTyp.Základná
                            lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, polozkaFa.DphSadzba.Percento.ToString("00"))
                            lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "high")
                            '<inv:percentVAT>25.00</inv:percentVAT> <!-- zakladna sadzba -->
                            '<inv:rateVAT>high</inv:rateVAT>
                            '<inv:percentVAT>22.00</inv:percentVAT> <!-- zakladna sadzba 2004 -->
                            '<inv:rateVAT>high</inv:rateVAT>
                    End Select

                End If
            Else
                ' Self-assessment overrides the rate; such items always show percentVAT 0 and
                ' rateVAT none.
                If polozkaFa.DphPlnenie.JeSamozdanenie Then
                    lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, "0")
                    lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "none")
                Else
                    If polozkaFa.DphSadzba Is Nothing Then
                        lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, "0")
                        lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "none")
                    Else
                        Select Case polozkaFa.DphSadzba.TypDph
                            Case ObneDor.EcoSun.Data.eDphTyp.Nulová
                                lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, "0")
                                lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "none")
                                '<inv:payVAT>false</inv:payVAT>
                                ' <inv:rateVAT>none</inv:rateVAT> <!-- Nezakladna sadzba -->
                            Case ObneDor.EcoSun.Data.eDphTyp.Znížená
                                If polozkaFa.DphSadzba.Uroven = ObneDor.EcoSun.Data.eDphUroven.Druhá Then
                                    lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, polozkaFa.DphSadzba.Percento.ToString("00"))
                                    lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "third")
                                    '<inv:percentVAT>33.33</inv:percentVAT> <!--druha znizena sadzba-->
                                    '<inv:rateVAT>third</inv:rateVAT>
                                Else
                                    lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, polozkaFa.DphSadzba.Percento.ToString("00"))
                                    lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "low")
                                End If
                            Case ObneDor.EcoSun.Data.eDphTyp.Základná
                                lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, polozkaFa.DphSadzba.Percento.ToString("00"))
                                lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "high")
                                '<inv:percentVAT>25.00</inv:percentVAT> <!-- zakladna sadzba -->
                                '<inv:rateVAT>high</inv:rateVAT>
                                '<inv:percentVAT>22.00</inv:percentVAT> <!-- zakladna sadzba 2004 -->
                                '<inv:rateVAT>high</inv:rateVAT>
                        End Select

                    End If
                End If
            End If
            ' The discount is fixed at 0.0 for every item.
            lXml.PrefixElementHodnotaText("inv", "inv:discountPercentage", String.Empty, "0.0")
            'typ:homeCurrency 
            lXml.StartPrefixElementText("inv", "inv:homeCurrency", String.Empty)
            ' Home prices: unitPrice is CenaBezDph and price is SpoluBezDPH. priceVAT and priceSum
            ' follow the rate cases above. A taxed item with SpoluBezDPH 100 and SpoluDPH 120 gets
            ' priceVAT 20 and priceSum 120. Untaxed, zero-rate and self-assessed items get
            ' priceVAT 0 and a priceSum equal to SpoluBezDPH.
            lXml.PrefixElementHodnotaText("inv", "typ:unitPrice", String.Empty, polozkaFa.CenaBezDph.ToStringInvariant(3, 3))
            lXml.PrefixElementHodnotaText("inv", "typ:price", String.Empty, (polozkaFa.SpoluBezDPH).ToStringInvariant(3, 3))
            If polozkaFa.DphPlnenie Is Nothing Then
                If polozkaFa.DphSadzba Is Nothing Then
                    lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                    lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))
                Else
                    ' Only the Nulová type counts as untaxed here. The reduced and basic types,
                    ' and any other TypDph, take the difference between SpoluDPH and SpoluBezDPH.
                    If polozkaFa.DphSadzba.TypDph = ObneDor.EcoSun.Data.eDphTyp.Nulová Then

                        lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                        lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))

                    Else

                        lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, (polozkaFa.SpoluDPH - polozkaFa.SpoluBezDPH).ToStringInvariant(3, 3))
                        lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, (polozkaFa.SpoluDPH).ToStringInvariant(3, 3))

                    End If
                End If
            Else
                If polozkaFa.DphPlnenie.JeSamozdanenie Then
                    lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                    lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))
                Else
                    If polozkaFa.DphSadzba Is Nothing Then
                        lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                        lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))
                    Else
                        If polozkaFa.DphSadzba.TypDph = ObneDor.EcoSun.Data.eDphTyp.Nulová Then

                            lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                            lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))

                        Else

                            lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, (polozkaFa.SpoluDPH - polozkaFa.SpoluBezDPH).ToStringInvariant(3, 3))
                            lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, (polozkaFa.SpoluDPH).ToStringInvariant(3, 3))

                        End If
                    End If
                End If
            End If
            ' Closes inv:homeCurrency.
            lXml.EndElementText()
            'CM cudz mena

            If uow.AplikaciaData.SpolocneAppData.Rak Then
                ' Written only when Rak is set. Each foreign value falls back to its home
                ' counterpart when the Cm value is 0. For example, CmSpoluBezDPH 0 with
                ' SpoluBezDPH 50 gives price 50.
                lXml.StartPrefixElementText("inv", "inv:foreignCurrency", String.Empty)
                If polozkaFa.CmCenaBezDph <> 0 Then
                    lXml.PrefixElementHodnotaText("inv", "typ:unitPrice", String.Empty, polozkaFa.CmCenaBezDph.ToStringInvariant(3, 3))
                Else
                    lXml.PrefixElementHodnotaText("inv", "typ:unitPrice", String.Empty, (polozkaFa.CenaBezDph).ToStringInvariant(3, 3))
                End If

                If polozkaFa.CmSpoluBezDPH <> 0 Then
                    lXml.PrefixElementHodnotaText("inv", "typ:price", String.Empty, (polozkaFa.CmSpoluBezDPH).ToStringInvariant(3, 3))
                Else
                    lXml.PrefixElementHodnotaText("inv", "typ:price", String.Empty, (polozkaFa.SpoluBezDPH).ToStringInvariant(3, 3))
                End If

                If polozkaFa.DphPlnenie Is Nothing Then
                    If polozkaFa.DphSadzba Is Nothing Then
                        ' Both branches write 0, so for untaxed items only priceSum depends on the
                        ' Cm values. It is CmSpoluBezDPH when CmSpoluDPH is nonzero, else
                        ' SpoluBezDPH.
                        If polozkaFa.CmCenaDph <> 0 Then
                            lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                        Else
                            lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                        End If
                        If polozkaFa.CmSpoluDPH <> 0 Then
                            lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.CmSpoluBezDPH.ToStringInvariant(3, 3))
                        Else
                            lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))
                        End If

                    Else
                        If polozkaFa.DphSadzba.TypDph = ObneDor.EcoSun.Data.eDphTyp.Nulová Then
                            If polozkaFa.CmCenaDph <> 0 Then
                                lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                            Else
                                lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                            End If
                            If polozkaFa.CmSpoluDPH <> 0 Then
                                lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.CmSpoluBezDPH.ToStringInvariant(3, 3))
                            Else
                                lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))
                            End If

                        Else

                            ' For taxed items, priceVAT is the Cm difference when CmCenaDph is
                            ' nonzero and the home difference otherwise. priceSum is CmSpoluDPH
                            ' when nonzero, else SpoluDPH. With CmSpoluDPH 60 and CmSpoluBezDPH 50
                            ' and a nonzero CmCenaDph, priceVAT is 10.
                            If polozkaFa.CmCenaDph <> 0 Then
                                lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, (polozkaFa.CmSpoluDPH - polozkaFa.CmSpoluBezDPH).ToStringInvariant(3, 3))
                            Else
                                lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, (polozkaFa.SpoluDPH - polozkaFa.SpoluBezDPH).ToStringInvariant(3, 3))
                            End If
                            If polozkaFa.CmSpoluDPH <> 0 Then
                                lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.CmSpoluDPH.ToStringInvariant(3, 3))
                            Else
                                lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluDPH.ToStringInvariant(3, 3))
                            End If

                        End If
                    End If
                Else
                    ' Self-assessed items follow the untaxed pattern: priceVAT 0 and a net
                    ' priceSum.
                    If polozkaFa.DphPlnenie.JeSamozdanenie Then
                        If polozkaFa.CmCenaDph <> 0 Then
                            lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                        Else
                            lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                        End If
                        If polozkaFa.CmSpoluDPH <> 0 Then
                            lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.CmSpoluBezDPH.ToStringInvariant(3, 3))
                        Else
                            lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))
                        End If

                    Else
                        If polozkaFa.DphSadzba Is Nothing Then
                            If polozkaFa.CmCenaDph <> 0 Then
                                lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                            Else
                                lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                            End If
                            If polozkaFa.CmSpoluDPH <> 0 Then
                                lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.CmSpoluBezDPH.ToStringInvariant(3, 3))
                            Else
                                lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))
                            End If

                        Else
                            If polozkaFa.DphSadzba.TypDph = ObneDor.EcoSun.Data.eDphTyp.Nulová Then
                                If polozkaFa.CmCenaDph <> 0 Then
                                    lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                                Else
                                    lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
                                End If
                                If polozkaFa.CmSpoluDPH <> 0 Then
                                    lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.CmSpoluBezDPH.ToStringInvariant(3, 3))
                                Else
                                    lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluBezDPH.ToStringInvariant(3, 3))
                                End If

                            Else

                                If polozkaFa.CmCenaDph <> 0 Then
                                    lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, (polozkaFa.CmSpoluDPH - polozkaFa.CmSpoluBezDPH).ToStringInvariant(3, 3))
                                Else
                                    lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, (polozkaFa.SpoluDPH - polozkaFa.SpoluBezDPH).ToStringInvariant(3, 3))
                                End If
                                If polozkaFa.CmSpoluDPH <> 0 Then
                                    lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.CmSpoluDPH.ToStringInvariant(3, 3))
                                Else
                                    lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, polozkaFa.SpoluDPH.ToStringInvariant(3, 3))
                                End If

                            End If
                        End If
                    End If
                End If
                ' Closes inv:foreignCurrency.
                lXml.EndElementText()
            End If

            ' The item classificationVAT is written for every item. It is filled only when the
            ' document's Typ.Kod starts with 115 (PN, nonSubsume); for any other type it stays
            ' empty.
            lXml.StartPrefixElementText("inv", "inv:classificationVAT", String.Empty)
            If Microsoft.VisualBasic.Left(riadokDetail.Typ.Kod, 3) = "115" Then
                    lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "PN")
                    lXml.PrefixElementHodnotaText("inv", "typ:classificationVATType", String.Empty, "nonSubsume")
                End If

            lXml.EndElementText()


            If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                'nic
            Else
                ' The KV DPH element is opened here, but each inner branch closes it right after
                ' typ:ids. Any PDP and CodePDP that follow are therefore direct children of
                ' inv:invoiceItem.
                lXml.StartPrefixElementText("inv", "inv:classificationKVDPH", String.Empty)
                ' VE items: credit notes always get C1, with PDP true and a CodePDP when
                ' TuzSamozdanenie is set, and PDP false otherwise. Other items get A1 with PDP
                ' false. The exception is a self-assessed item whose CelkomDph equals
                ' CelkomBezDph, which gets A2 with PDP true and a CodePDP.
                If VePePohoda = "VE" Then
                    If riadokDetail.Dobropis Then
                        If polozkaFa.TuzSamozdanenie Then
                            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "C1")
                            lXml.EndElementText()
                            lXml.PrefixElementHodnotaText("inv", "inv:PDP", String.Empty, "true")
                            ' CodePDP is the first four characters of the catalog's customs tariff
                            ' Kod, or empty without a catalog or tariff. A Kod shorter than four
                            ' characters makes Substring throw.
                            lXml.PrefixElementHodnotaText("inv", "inv:CodePDP", String.Empty, If(polozkaFa.Katalog Is Nothing, "", If(polozkaFa.Katalog.ColnySadzobnik Is Nothing, "", polozkaFa.Katalog.ColnySadzobnik.Kod.Substring(0, 4))))
                        Else
                            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "C1")
                            lXml.EndElementText()
                            lXml.PrefixElementHodnotaText("inv", "inv:PDP", String.Empty, "false")
                        End If
                    Else
                        If polozkaFa.TuzSamozdanenie Then
                            ' Example: CelkomDph 121 and CelkomBezDph 100 differ, giving A1; equal
                            ' totals of 100 give A2.
                            If polozkaFa.CelkomDph - polozkaFa.CelkomBezDph <> 0 Then          'a1 a2
                                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "A1")
                                lXml.EndElementText()
                                lXml.PrefixElementHodnotaText("inv", "inv:PDP", String.Empty, "false")
                            Else
                                lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "A2")
                                lXml.EndElementText()
                                lXml.PrefixElementHodnotaText("inv", "inv:PDP", String.Empty, "true")
                                lXml.PrefixElementHodnotaText("inv", "inv:CodePDP", String.Empty, If(polozkaFa.Katalog Is Nothing, "", If(polozkaFa.Katalog.ColnySadzobnik Is Nothing, "", polozkaFa.Katalog.ColnySadzobnik.Kod.Substring(0, 4))))
                            End If
                        Else          'a1
                            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "A1")
                            lXml.EndElementText()
                            lXml.PrefixElementHodnotaText("inv", "inv:PDP", String.Empty, "false")
                        End If
                    End If
                End If
                ' PE items get KN for type prefix 115 and B2 otherwise, with no PDP elements. Each
                ' branch closes the classification itself.
                If VePePohoda = "PE" Then
                    If Microsoft.VisualBasic.Left(riadokDetail.Typ.Kod, 3) = "115" Then
                        lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "KN")
                        lXml.EndElementText()
                    Else
                        lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, "B2")
                        lXml.EndElementText()
                    End If
                End If
            End If

            ' Closes inv:invoiceItem.
            lXml.EndElementText()

            riadok += 1
            ' Raised once per regular item. Through ByRef, the caller's counter rises with it.
            indexPolozky += 1

        Next

        ' Adds one advance-deduction item per invoice, only under Welnedor and only when some item
        ' referred to a DokladOPF. It is appended after all regular items. And evaluates both
        ' operands here, which is harmless because neither has side effects.
        If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor And Not vPol Is Nothing Then
            invoiceWelnedor(vPol, lXml)
            riadok += 1
            indexPolozky += 1
        End If

    End Sub

    ''' <summary>
    ''' Deduction line for an advance. Its text holds the advance number and the advance date in
    ''' dd.MM.yyyy. Quantity is 0 and VAT is none, and all prices equal the advance Celkom. The
    ''' advance must be a tDokladFenrevelShop for the date cast.
    ''' </summary>
    Public Sub invoiceWelnedor(ByVal lDokladOPF As ObneDor.EcoSun.Data.tDokladOPF, xml As Fw.Win.XMLHelper)
        ' Written as a sibling of the regular items inside the same inv:invoiceDetail, after all
        ' of them.
        lXml.StartPrefixElementText("inv", "inv:invoiceItem", String.Empty)
        lXml.PrefixElementHodnotaText("inv", "inv:text", String.Empty, "Odpočítaná záloha:" & lDokladOPF.CisloPF.ToString & " z " & CType(lDokladOPF, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("dd.MM.yyyy"))
        lXml.PrefixElementHodnotaText("inv", "inv:quantity", String.Empty, "0")
        lXml.PrefixElementHodnotaText("inv", "inv:unit", String.Empty, "ks")
        lXml.PrefixElementHodnotaText("inv", "inv:payVAT", String.Empty, "false")
        lXml.PrefixElementHodnotaText("inv", "inv:percentVAT", String.Empty, "0")
        lXml.PrefixElementHodnotaText("inv", "inv:rateVAT", String.Empty, "none")
        lXml.PrefixElementHodnotaText("inv", "inv:discountPercentage", String.Empty, "0.0")
        'typ:homeCurrency 
        lXml.StartPrefixElementText("inv", "inv:homeCurrency", String.Empty)
        lXml.PrefixElementHodnotaText("inv", "typ:unitPrice", String.Empty, lDokladOPF.Celkom.ToStringInvariant(3, 3))
        lXml.PrefixElementHodnotaText("inv", "typ:price", String.Empty, lDokladOPF.Celkom.ToStringInvariant(3, 3))
        lXml.PrefixElementHodnotaText("inv", "typ:priceVAT", String.Empty, "0")
        lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, lDokladOPF.Celkom.ToStringInvariant(3, 3))
        lXml.EndElementText()
        ' Unlike regular items, the advance line has no classificationVAT and no
        ' classificationKVDPH. After the prices there is only PDP false, and the next call closes
        ' the item.
        lXml.PrefixElementHodnotaText("inv", "inv:PDP", String.Empty, "false")
        lXml.EndElementText()

    End Sub
    ''' <summary>
    ''' Writes rounding settings and per-rate totals into the inv:invoiceSummary that the caller
    ''' opens and closes. Documents whose Typ.Kod starts with 115 put ZakladZakladna into priceNone
    ''' and write 0 in every other bucket. All others map ZakladNulova to none, ZakladZnizena and
    ''' DphZnizena to low, and ZakladZakladna and DphZakladna to high, and keep the third rate at 0.
    ''' When Rak is set, an inv:foreignCurrency block follows.
    ''' </summary>
    Public Sub invoiceSummaryText(ByVal riadokSummary As ObneDor.EcoSun.Data.tDokladFS, lXml As Fw.Win.XMLHelper)
        lXml.PrefixElementHodnotaText("inv", "inv:roundingDocument", String.Empty, "none")
        lXml.PrefixElementHodnotaText("inv", "inv:roundingVAT", String.Empty, "none")
        lXml.StartPrefixElementText("inv", "inv:homeCurrency", String.Empty)
        ' For 115 documents the standard-rate base is reported as the no-VAT amount, and no VAT
        ' amounts are written at all.
        If Microsoft.VisualBasic.Left(riadokSummary.Typ.Kod, 3) = "115" Then
            lXml.PrefixElementHodnotaText("inv", "typ:priceNone", String.Empty, riadokSummary.ZakladZakladna.ToStringInvariant(2, 2))
            lXml.PrefixElementHodnotaText("inv", "typ:priceLow", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:priceLowVAT", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:priceLowSum", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:price3", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:price3VAT", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:price3Sum", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:priceHigh", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:priceHighVAT", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:priceHighSum", String.Empty, "0")
        Else
            ' Each Sum is base plus VAT. For example, ZakladZakladna 100 with DphZakladna 20 gives
            ' priceHighSum 120, and ZakladZnizena 50 with DphZnizena 5 gives priceLowSum 55.
            lXml.PrefixElementHodnotaText("inv", "typ:priceNone", String.Empty, riadokSummary.ZakladNulova.ToStringInvariant(2, 2))
            lXml.PrefixElementHodnotaText("inv", "typ:priceLow", String.Empty, riadokSummary.ZakladZnizena.ToStringInvariant(2, 2))
            lXml.PrefixElementHodnotaText("inv", "typ:priceLowVAT", String.Empty, riadokSummary.DphZnizena.ToStringInvariant(2, 2))
            lXml.PrefixElementHodnotaText("inv", "typ:priceLowSum", String.Empty, (riadokSummary.ZakladZnizena + riadokSummary.DphZnizena).ToStringInvariant(2, 2))
            lXml.PrefixElementHodnotaText("inv", "typ:price3", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:price3VAT", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:price3Sum", String.Empty, "0")
            lXml.PrefixElementHodnotaText("inv", "typ:priceHigh", String.Empty, riadokSummary.ZakladZakladna.ToStringInvariant(2, 2))
            lXml.PrefixElementHodnotaText("inv", "typ:priceHighVAT", String.Empty, riadokSummary.DphZakladna.ToStringInvariant(2, 2))
            lXml.PrefixElementHodnotaText("inv", "typ:priceHighSum", String.Empty, (riadokSummary.ZakladZakladna + riadokSummary.DphZakladna).ToStringInvariant(2, 2))

        End If
        lXml.StartPrefixElementText("inv", "typ:round", String.Empty)
        ' Under Welnedor the rounding is Celkom minus the sum of item SpoluDPH, e.g. 100.00 −
        ' 99.97 gives 0.03. The advance-deduction line is not in Polozky, so it is not part of
        ' this sum. All other setups write 0.
        If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            Dim lCelkom As Decimal = 0
            For Each _polozka As ObneDor.EcoSun.Data.tPolFS In riadokSummary.Polozky
                lCelkom += _polozka.SpoluDPH
            Next
            If riadokSummary.Celkom <> lCelkom Then
                lXml.PrefixElementHodnotaText("inv", "typ:priceRound", String.Empty, (riadokSummary.Celkom - lCelkom).ToStringInvariant(2, 2))
            Else
                lXml.PrefixElementHodnotaText("inv", "typ:priceRound", String.Empty, "0")
            End If
        Else
            lXml.PrefixElementHodnotaText("inv", "typ:priceRound", String.Empty, "0")
        End If

        ' Closes typ:round; the next call closes inv:homeCurrency.
        lXml.EndElementText()
        lXml.EndElementText()

        '********************************************end sumar

        '                    inv:foreignCurrency
        '                                   typ:currency
        '                                           typ:ids  
        '                                    typ:rate  
        '                                        typ:amount  
        '                                  typ:priceSum 
        If uow.AplikaciaData.SpolocneAppData.Rak Then
            ' Foreign-currency block. ids is the KodMeny of the document's Mena, or EUR when Mena
            ' is Nothing. The document must cast to tDokladFenrevelShop.
            lXml.StartPrefixElementText("inv", "inv:foreignCurrency", String.Empty)
            lXml.StartPrefixElementText("inv", "typ:currency", String.Empty)
            lXml.PrefixElementHodnotaText("inv", "typ:ids", String.Empty, If(CType(riadokSummary, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena IsNot Nothing, CType(riadokSummary, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena.KodMeny, "EUR"))
            lXml.EndElementText()
            If CType(riadokSummary, ObneDor.EcoSun.Data.tDokladFenrevelShop).Kurz <> 0 Then

            Else

            End If
            ' amount is fixed at 1.
            lXml.PrefixElementHodnotaText("inv", "typ:amount", String.Empty, "1")
            ' The total falls back from CmCelkom to Celkom when CmCelkom is 0. A document with
            ' CmCelkom 0 and Celkom 80 gives 80.
            lXml.PrefixElementHodnotaText("inv", "typ:priceSum", String.Empty, If(riadokSummary.CmCelkom = 0, riadokSummary.Celkom.ToStringInvariant(2, 2), riadokSummary.CmCelkom.ToStringInvariant(2, 2)))
            lXml.StartPrefixElementText("inv", "typ:round", String.Empty)
            lXml.PrefixElementHodnotaText("inv", "typ:priceRound", String.Empty, "0")
            ' These two calls close typ:round and then inv:foreignCurrency. The caller then closes
            ' inv:invoiceSummary.
            lXml.EndElementText()
            lXml.EndElementText()
        End If
    End Sub

    ''' <summary>
    ''' Entry point of the index-addressed export. Like PohodaXmlVEText it stops when
    ''' ChybaPriTvorbeXML is negative. It then fills the lXml document through PohodaXmlRiadky,
    ''' saves it, runs the same placeholder and ICO rewrite, and sets VyslednaCielovaCesta with a
    ''' _Vlzak suffix. It does not call InicializujParametreText itself. PohodaXmlRiadky adds items
    ''' under a _dat_dataPack element that this method does not create.
    ''' </summary>
    Friend Sub PohodaXmlVE()

        If ChybaPriTvorbeXML < 0 Then
            Exit Sub
        End If

        Dim lNastavenia As ObneDor.EcoSun.Data.NastaveniaEcoSun = CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia

        Dim danovyurad As ObneDor.EcoSun.Data.tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim vlastnaorganizacia As ObneDor.EcoSun.Data.tOrganizacia = lNastavenia.Global.VlastnaOrganizacia


        Dim icdph As String = vlastnaorganizacia.ICDPH
        Dim vlen As Integer

        vlen = Len(vlastnaorganizacia.ICDPH)
        Dim lICO As String = If(vlen >= 2, vlastnaorganizacia.ICDPH.Substring(2, vlen - 2), "")

        Dim jednotliveriadky As String = ""

        PohodaXmlRiadky()

        lXml.RemoveEmptyAttributesXmlns()
        lXml.SaveXML()

        ' Here the rewrite is what turns the underscore names used while building (_dat_, _inv_,
        ' _typ_ and _xmlns_inv) into prefixed names. The change happens only in the saved text.
        If My.Computer.FileSystem.FileExists(DajCielovySuborNazovXML) Then

            Dim lString As String = Subory.FileToStr(DajCielovySuborNazovXML)
            lString = lString.Replace("_dat_", "dat:").Replace("_inv_", "inv:").Replace("_typ_", "typ:").Replace("_xmlns_inv", "xmlns:inv").Replace("00613550", vlastnaorganizacia.ICO)
            Subory.StrToFile(lString, DajCielovySuborNazovXML, False, "")
        End If


        VyslednaCielovaCesta = DirPohoda

        If VyslednaCielovaCesta <> "" Then
            If VePePohoda = "VE" Then
                ' Same naming as the streaming path plus a _Vlzak suffix. Because of the suffix,
                ' the two paths never produce the same file name.
                VyslednaCielovaCesta = VyslednaCielovaCesta & "\Pohoda_VE_" & Now.Year.ToString & "_" & Now.Month.ToString & "_" & Now.Day.ToString & "_Spolu" & pocetKodov.ToString & "_" & Now.Hour.ToString & "_" & Now.Minute.ToString & "_Vlzak.xml"
            Else
                VyslednaCielovaCesta = VyslednaCielovaCesta & "\Pohoda_PE_" & Now.Year.ToString & "_" & Now.Month.ToString & "_" & Now.Day.ToString & "_Spolu" & pocetKodov.ToString & "_" & Now.Hour.ToString & "_" & Now.Minute.ToString & "_Vlzak.xml"
            End If
        Else
            VyslednaCielovaCesta = "NeexistujeAdresar"
        End If

    End Sub

    ''' <summary>
    ''' For each document it adds _dat_dataPackItem, _inv_invoice, _inv_invoiceHeader,
    ''' _inv_invoiceDetail and _inv_invoiceSummary, and fills each through its helper. Each Add
    ''' names a parent element and an index, and pocetKodov is that index. The Nth document is
    ''' attached to the Nth parent of that name. This holds only because every document adds exactly
    ''' one of each and pocetKodov rises by one after each document.
    ''' </summary>
    Protected Friend Sub PohodaXmlRiadky()
        Dim res As String = ""
        pocetKodov = 0
        Dim indexpolozky As Integer = 0

        Dim sekvencnezoradenie As New DevExpress.Xpo.SortingCollection()
        sekvencnezoradenie.Add(New DevExpress.Xpo.SortProperty("CisloFa", DevExpress.Xpo.DB.SortingDirection.Descending))

        For Each riadok As ObneDor.EcoSun.Data.tDokladFS In MainCollection
            ' Attaches the item to the pack at index pocetKodov and sets its fixed version and id,
            ' the same values as the streaming path.
            lXml.AddElementByParentIndex("_dat_dataPack", "_dat_dataPackItem", pocetKodov)
            lXml.SetElementValueByIndexAndAttribute("_dat_dataPackItem", pocetKodov, "version", "2.0")
            lXml.SetElementValueByIndexAndAttribute("_dat_dataPackItem", pocetKodov, "id", "Usr01 (001)")

            lXml.AddElementByParentIndex("_dat_dataPackItem", "_inv_invoice", pocetKodov)
            lXml.SetElementValueByIndexAndAttribute("_inv_invoice", pocetKodov, "version", "2.0")
            ' The attribute named _xmlns_inv becomes xmlns:inv only in the saved text.
            lXml.SetElementValueByIndexAndAttribute("_inv_invoice", pocetKodov, "_xmlns_inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")

            lXml.AddElementByParentIndex("_inv_invoice", "_inv_invoiceHeader", pocetKodov)
            invoiceHeader(riadok)

            lXml.AddElementByParentIndex("_inv_invoice", "_inv_invoiceDetail", pocetKodov)
            ' indexpolozky continues across documents, so each item can be addressed by its
            ' position among all _inv_invoiceItem elements of the export.
            invoiceDetail(riadok, indexpolozky)

            lXml.AddElementByParentIndex("_inv_invoice", "_inv_invoiceSummary", pocetKodov)
            invoiceSummary(riadok)

            ' Raised after header, detail and summary are filled. The helpers therefore read the
            ' same index for the whole document.
            pocetKodov += 1
        Next

    End Sub

    ''' <summary>
    ''' Fills the header at index pocetKodov. It differs from the streaming header in several ways.
    ''' A received credit note gets receivedCorrectiveTax. Received documents take symVar and
    ''' originalDocument both from VS, with no fallback to CisloFa. There is no Dalberel handling.
    ''' Any other account, and a missing account, gives ids 3, and a missing account gets the text
    ''' "Predaj tovaru" in either mode. An empty _inv_priceLevel is added.
    ''' </summary>
    Public Sub invoiceHeader(ByVal riadokHeader As ObneDor.EcoSun.Data.tDokladFS)
        ' Same centre rule as the streaming path: movement type 219 only, with "sk" when Typ.Stat
        ' is Nothing.
        If riadokHeader.Typ.TypPohybu.Kod = 219 Then
            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_centre", pocetKodov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_centre", "_inv_centre", pocetKodov, 0, "_typ_ids", "e-shop_" & If(riadokHeader.Typ.Stat Is Nothing, "sk", riadokHeader.Typ.Stat.Skratka2))
        End If

        If VePePohoda = "VE" Then
            If riadokHeader.Dobropis Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_invoiceType", "issuedCorrectiveTax")
            Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_invoiceType", "issuedInvoice")
            End If
        Else
            ' Any mode other than VE lands here, so an unknown mode is treated as received for the
            ' invoice type.
            If riadokHeader.Dobropis Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_invoiceType", "receivedCorrectiveTax")
            Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_invoiceType", "receivedInvoice")
            End If
        End If

        lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_number", pocetKodov)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_number", "_inv_number", pocetKodov, 0, "_typ_numberRequested", riadokHeader.CisloFa.ToString)

        If VePePohoda = "VE" Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_symVar", riadokHeader.CisloFa.ToString)
        Else
            ' The document must cast to tDokladPE. An empty VS is written as it is.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_symVar", CType(riadokHeader, ObneDor.EcoSun.Data.tDokladPE).VS)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_originalDocument", CType(riadokHeader, ObneDor.EcoSun.Data.tDokladPE).VS)
        End If

        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_date", riadokHeader.DatumV.ToString("yyyy-MM-dd"))
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_dateTax", CType(riadokHeader, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"))
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_dateAccounting", CType(riadokHeader, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"))
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_dateDue", riadokHeader.DatumSplatnosti.ToString("yyyy-MM-dd"))

        lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_accounting", pocetKodov)

        ' The two classification elements are added after _inv_accounting, before its ids and the
        ' header text are set.
        invoiceDpDPH(riadokHeader)
        invoiceKV(riadokHeader)

        ' No credit-note or Dalberel variants here. Only 601, 602 and 604 are told apart, and
        ' every other case writes 3.
        If riadokHeader.Ucet IsNot Nothing Then
            Select Case riadokHeader.Ucet.Syntetika.Ucet
                Case "601"
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_accounting", "_inv_accouting", pocetKodov, 0, "_typ_ids", "1")
                Case "602"
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_accounting", "_inv_accouting", pocetKodov, 0, "_typ_ids", "2")
                Case "604"
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_accounting", "_inv_accouting", pocetKodov, 0, "_typ_ids", "3")
                Case Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_accounting", "_inv_accouting", pocetKodov, 0, "_typ_ids", "3")
            End Select
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_text", riadokHeader.Ucet.Nazov)
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_accounting", "_inv_accouting", pocetKodov, 0, "_typ_ids", "3")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_text", "Predaj tovaru")
        End If

        invoicePartner(riadokHeader)

        invoiceVlastna()

        ' _inv_priceLevel with an empty ids is added only in this path.
        lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_priceLevel", pocetKodov)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_priceLevel", "_inv_priceLevel", pocetKodov, 0, "_typ_ids", "")

        invoicePayment(riadokHeader)

        ' _inv_account with empty ids and accountNo is added for every document, credit notes
        ' included.
        lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_account", pocetKodov)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_account", "_inv_account", pocetKodov, 0, "_typ_ids", "")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_account", "_inv_account", pocetKodov, 0, "_typ_accountNo", "")

        If VePePohoda = "VE" Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_symConst", CType(riadokHeader, ObneDor.EcoSun.Data.tDokladVE).KS)
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_symConst", "0308")
        End If

        lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_liquidation", pocetKodov)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_liquidation", "_inv_liquidation", pocetKodov, 0, "_typ_amountHome", "448")

        ' markRecord is false for every document; no lock2 is written in this path.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader", "_inv_invoiceHeader", pocetKodov, 0, "_inv_markRecord", "false")
    End Sub

    ''' <summary>
    ''' Adds _inv_partnerIdentity with _typ_address and _typ_shipToAddress to this document's
    ''' header. Unlike invoicePartnerText, the ship-to address is added for credit notes too, and no
    ''' VATPayerType is written. The same casts and the 31-character name cut apply: the document
    ''' must be a tDokladFenrevelShop with an Organizacia and a non-Nothing OrganizaciaNazov.
    ''' </summary>
    Public Sub invoicePartner(ByVal riadokPartner As ObneDor.EcoSun.Data.tDokladFS)
        lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_partnerIdentity", pocetKodov)
        lXml.AddElementByParentIndex("_inv_partnerIdentity", "_typ_address", pocetKodov)

        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_company", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_name", If(CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov.Length > 31, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov.Substring(0, 31), CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov))
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_division", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.IdOrganizacie)

        If riadokPartner.FakturacnaAdresa Is Nothing Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", "")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", "")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", "")
            ' _typ_country is added under the address with pocetKodov as the index, then its ids
            ' is set. Without a billing address, every value is empty.
            lXml.AddElementByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_country", pocetKodov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address/_typ_country", "_typ_country", pocetKodov, 0, "_typ_ids", "")
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", riadokPartner.FakturacnaAdresa.Mesto)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", riadokPartner.FakturacnaAdresa.UlicaPlusCislo)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", riadokPartner.FakturacnaAdresa.PSC)
            lXml.AddElementByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_country", pocetKodov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address/_typ_country", "_typ_country", pocetKodov, 0, "_typ_ids", riadokPartner.FakturacnaAdresa?.Stat?.Skratka2)
        End If

        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_ico", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.ICO)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_dic", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.DIC)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_icDph", If(CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).ICDPH.IsEmpty, "", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).ICDPH))

        If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_phone", "")
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_phone", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.TelefonneCislaPreTlac)
        End If

        If CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.Mail Is Nothing Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_email", "")
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_email", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.Mail.Cislo)
        End If

        ' Ship-to repeats company, name and division and reuses the billing city and street. It
        ' has no zip and no country, as in the streaming path.
        lXml.AddElementByParentIndex("_inv_partnerIdentity", "_typ_shipToAddress", pocetKodov)

        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_company", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_name", If(CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov.Length > 31, CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov.Substring(0, 31), CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).OrganizaciaNazov))
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_division", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.IdOrganizacie)

        If riadokPartner.FakturacnaAdresa Is Nothing Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_city", "")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_street", "")
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_city", riadokPartner.FakturacnaAdresa.Mesto)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_street", riadokPartner.FakturacnaAdresa.UlicaPlusCislo)
        End If

        If CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_phone", "")
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_phone", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.TelefonneCislaPreTlac)
        End If

        If CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.Mail Is Nothing Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_email", "")
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_partnerIdentity/_typ_shipToAddress", "_typ_shipToAddress", pocetKodov, 0, "_typ_email", CType(riadokPartner, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.Mail.Cislo)
        End If
    End Sub

    ''' <summary>
    ''' Adds _inv_myIdentity with one _typ_address for the own organization. Company, the
    ''' seven-character title, the empty surname and name, and the postal-then-billing address
    ''' fallback all match invoiceVlastnaText. ico and dic are written whether or not a billing
    ''' address exists, and no icDph element is added.
    ''' </summary>
    Public Sub invoiceVlastna()
        Dim lNastavenia As ObneDor.EcoSun.Data.NastaveniaEcoSun = CType(uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia

        Dim danovyurad As ObneDor.EcoSun.Data.tDanovyUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim vlastnaorganizacia As ObneDor.EcoSun.Data.tOrganizacia = lNastavenia.Global.VlastnaOrganizacia

        lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_myIdentity", pocetKodov)
        lXml.AddElementByParentIndex("_inv_myIdentity", "_typ_address", pocetKodov)

        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_company", vlastnaorganizacia.Nazov)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_title", If(vlastnaorganizacia.Nazov.Length > 7, vlastnaorganizacia.Nazov.Substring(0, 7), vlastnaorganizacia.Nazov))
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_surname", "")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_name", "")

        ' Postal address first, then billing, then empty values, as in the streaming path.
        If vlastnaorganizacia.PostovaAdresa Is Nothing Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", If(vlastnaorganizacia.FakturacnaAdresa Is Nothing, "", vlastnaorganizacia.FakturacnaAdresa.Mesto))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", If(vlastnaorganizacia.FakturacnaAdresa Is Nothing, "", vlastnaorganizacia.FakturacnaAdresa.UlicaPlusCislo))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", If(vlastnaorganizacia.FakturacnaAdresa Is Nothing, "", vlastnaorganizacia.FakturacnaAdresa.PSC))
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", If(vlastnaorganizacia.PostovaAdresa Is Nothing, "", vlastnaorganizacia.PostovaAdresa.Mesto))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", If(vlastnaorganizacia.PostovaAdresa Is Nothing, "", vlastnaorganizacia.PostovaAdresa.UlicaPlusCislo))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", If(vlastnaorganizacia.PostovaAdresa Is Nothing, "", vlastnaorganizacia.PostovaAdresa.PSC))
        End If

        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_ico", vlastnaorganizacia.ICO)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_dic", vlastnaorganizacia.ICDPH)
    End Sub

    ''' <summary>
    ''' Adds _inv_classificationVAT to this document's header and fills ids by the same rules as
    ''' invoiceDpDPHText, with one difference. Prefix 115 always gives PDdodEU with nonSubsume,
    ''' whether or not the document is a credit note. For VE documents, the N03 scan sets UDpdp
    ''' once, and the flag stops later matches from setting it again.
    ''' </summary>
    Public Sub invoiceDpDPH(ByVal riadokDp As ObneDor.EcoSun.Data.tDokladFS)
        lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_classificationVAT", pocetKodov)
        If Microsoft.VisualBasic.Left(riadokDp.Typ.Kod, 3) = "215" Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UDdodEU")
        ElseIf Microsoft.VisualBasic.Left(riadokDp.Typ.Kod, 3) = "115" Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "PDdodEU")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_classificationVATType", "nonSubsume")
        Else
            If VePePohoda = "VE" Then
                If riadokDp.DphPolozky IsNot Nothing Then
                    Dim isviaDph55 As Boolean = False
                    For Each dph As ObneDor.EcoSun.Data.tDph In riadokDp.DphPolozky
                        If Not isviaDph55 Then
                            If dph.DphPlnenie IsNot Nothing Then
                                If dph.DphPlnenie.Kod = "N03" Then
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UDpdp")
                                    isviaDph55 = True
                                End If
                            End If
                        End If
                    Next
                    If Not isviaDph55 Then
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UD")
                    End If
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UD")
                End If
            End If
            If VePePohoda = "PE" Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "PD")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds _inv_classificationKVDPH and fills ids with the same choices as invoiceKVText. Prefixes
    ''' 215 and 115 give KN. For VE: C1CN or A2CN when an N03 entry exists, else D2 for prefix 204,
    ''' C1 for credit notes and A1 otherwise. For PE: C2 for credit notes, B2 otherwise.
    ''' </summary>
    Public Sub invoiceKV(ByVal riadokKV As ObneDor.EcoSun.Data.tDokladFS)
        lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_classificationKVDPH", pocetKodov)
        If Microsoft.VisualBasic.Left(riadokKV.Typ.Kod, 3) = "215" Or Microsoft.VisualBasic.Left(riadokKV.Typ.Kod, 3) = "115" Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "KN")
        Else
            If VePePohoda = "VE" Then
                If riadokKV.DphPolozky IsNot Nothing Then
                    Dim pdpdgnnn As Boolean = False
                    For Each dph As ObneDor.EcoSun.Data.tDph In riadokKV.DphPolozky
                        If Not pdpdgnnn Then
                            If dph.DphPlnenie IsNot Nothing Then
                                If dph.DphPlnenie.Kod = "N03" Then
                                    If riadokKV.Dobropis Then
                                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "C1CN")
                                    Else
                                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "A2CN")
                                    End If
                                    pdpdgnnn = True
                                End If
                            End If
                        End If
                    Next
                    If Not pdpdgnnn Then
                        Select Case Microsoft.VisualBasic.Left(riadokKV.Typ.Kod, 3)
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
                    Select Case Microsoft.VisualBasic.Left(riadokKV.Typ.Kod, 3)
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
            If VePePohoda = "PE" Then
                If riadokKV.Dobropis Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "C2")
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "B2")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds _inv_paymentType and maps FormaUhrady as invoicePaymentText does, except that eSlozenka
    ''' gives postal here. PE documents get draft without reading FormaUhrady.
    ''' </summary>
    Public Sub invoicePayment(ByVal riadokPayment As ObneDor.EcoSun.Data.tDokladFS)
        If VePePohoda = "VE" Then
            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_paymentType", pocetKodov)
            Select Case CType(riadokPayment, ObneDor.EcoSun.Data.tDokladVE).FormaUhrady
                Case ObneDor.EcoSun.Data.eFormaUhrady.eBezUhrady
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "draft")
                Case ObneDor.EcoSun.Data.eFormaUhrady.HOT
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "cash")
                Case ObneDor.EcoSun.Data.eFormaUhrady.DOB
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "delivery")
                Case ObneDor.EcoSun.Data.eFormaUhrady.Inkaso
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "encashment")
                Case ObneDor.EcoSun.Data.eFormaUhrady.ZAP
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "compensation")
                ' eSlozenka gives postal in this path; DOB alone gives delivery.
                Case ObneDor.EcoSun.Data.eFormaUhrady.eSlozenka
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "postal")
                Case ObneDor.EcoSun.Data.eFormaUhrady.ZauctPreddavku
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "advance")
                Case ObneDor.EcoSun.Data.eFormaUhrady.PlatobnaKarta
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "creditcard")
                Case Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "draft")
            End Select
        Else
            lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_paymentType", pocetKodov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "draft")
        End If
    End Sub

    ''' <summary>
    ''' Sets rounding and per-rate totals on this document's summary, using the same buckets as
    ''' invoiceSummaryText. priceRound is always 0; there is no Welnedor rounding. The
    ''' foreign-currency block depends on the document having a Mena or movement type 215, not on
    ''' Rak.
    ''' </summary>
    Public Sub invoiceSummary(ByVal riadokSummary As ObneDor.EcoSun.Data.tDokladFS)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary", "_inv_invoiceSummary", pocetKodov, 0, "_inv_roundingDocument", "none")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary", "_inv_invoiceSummary", pocetKodov, 0, "_inv_roundingVAT", "none")
        lXml.AddElementByParentIndex("_inv_invoiceSummary", "_inv_homeCurrency", pocetKodov)
        If Microsoft.VisualBasic.Left(riadokSummary.Typ.Kod, 3) = "115" Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceNone", riadokSummary.ZakladZakladna.ToStringInvariant(2, 2))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceLow", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceLowVAT", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceLowSum", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_price3", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_price3VAT", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_price3Sum", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceHigh", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceHighVAT", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceHighSum", "0")
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceNone", riadokSummary.ZakladNulova.ToStringInvariant(2, 2))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceLow", riadokSummary.ZakladZnizena.ToStringInvariant(2, 2))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceLowVAT", riadokSummary.DphZnizena.ToStringInvariant(2, 2))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceLowSum", (riadokSummary.ZakladZnizena + riadokSummary.DphZnizena).ToStringInvariant(2, 2))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_price3", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_price3VAT", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_price3Sum", "0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceHigh", riadokSummary.ZakladZakladna.ToStringInvariant(2, 2))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceHighVAT", riadokSummary.DphZakladna.ToStringInvariant(2, 2))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_inv_homeCurrency", pocetKodov, 0, "_typ_priceHighSum", (riadokSummary.ZakladZakladna + riadokSummary.DphZakladna).ToStringInvariant(2, 2))
        End If
        ' _typ_round is added under the summary's home currency and always gets priceRound 0.
        lXml.AddElementByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency", "_typ_round", pocetKodov)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_homeCurrency/_typ_round", "_typ_round", pocetKodov, 0, "_typ_priceRound", "0")

        ' Or evaluates both operands, so Typ.TypPohybu must be non-Nothing even when Mena is set.
        ' The cast also requires a tDokladFenrevelShop.
        If CType(riadokSummary, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena IsNot Nothing Or riadokSummary.Typ.TypPohybu.Kod = 215 Then
            lXml.AddElementByParentIndex("_inv_invoiceSummary", "_inv_foreignCurrency", pocetKodov)
            lXml.AddElementByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_foreignCurrency", "_typ_currency", pocetKodov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_foreignCurrency/_typ_currency", "_typ_currency", pocetKodov, 0, "_typ_ids", If(CType(riadokSummary, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena IsNot Nothing, CType(riadokSummary, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena.KodMeny, "EUR"))
            If CType(riadokSummary, ObneDor.EcoSun.Data.tDokladFenrevelShop).Kurz <> 0 Then

            Else

            End If
            ' amount is fixed at 1, and priceSum falls back from CmCelkom to Celkom when CmCelkom
            ' is 0. Both values go on _inv_foreignCurrency itself, not under _typ_currency.
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_foreignCurrency", "_inv_foreignCurrency", pocetKodov, 0, "_typ_amount", "1")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_foreignCurrency", "_inv_foreignCurrency", pocetKodov, 0, "_typ_priceSum", If(riadokSummary.CmCelkom = 0, riadokSummary.Celkom.ToStringInvariant(2, 2), riadokSummary.CmCelkom.ToStringInvariant(2, 2)))
            lXml.AddElementByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_foreignCurrency", "_typ_round", pocetKodov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceSummary/_inv_foreignCurrency/_typ_round", "_typ_round", pocetKodov, 0, "_typ_priceRound", "0")
        End If
    End Sub

    ''' <summary>
    ''' Adds one _inv_invoiceItem per item, in PoradieRiadku order, to this document's
    ''' _inv_invoiceDetail. riadok restarts at 0 for each document, while indexPolozky keeps
    ''' counting across documents; the setters receive both. Compared with invoiceDetailText, this
    ''' path differs as follows. It adds _inv_coefficient 1.0. It never cuts the text or negates the
    ''' quantity. It adds no advance line. It adds the KV DPH element even under Welnedor. It writes
    ''' no ids for PE items outside prefix 115. It decides foreign prices per item.
    ''' </summary>
    Public Sub invoiceDetail(ByVal riadokDetail As ObneDor.EcoSun.Data.tDokladFS, ByRef indexPolozky As Integer)
        Dim riadok As Integer = 0

        For Each polozka In riadokDetail.Polozky.Cast(Of ObneDor.EcoSun.Data.tPolFS).OrderBy(Function(x) x.PoradieRiadku)
            ' The new item goes into the current document's _inv_invoiceDetail, the one at index
            ' pocetKodov.
            lXml.AddElementByParentIndex("_inv_invoiceDetail", "_inv_invoiceItem", pocetKodov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_text", If(polozka.Nazov.IsNotEmpty, polozka.Nazov, If(polozka.Katalog IsNot Nothing, polozka.Katalog.Nazov, "položka bez skladovej karty")))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_quantity", (polozka.Prijem + polozka.Vydaj).ToStringInvariant(3, 3))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_unit", If(polozka.MJ Is Nothing, "ks", polozka.MJ.Kod))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_coefficient", "1.0")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_payVAT", "false")

            If polozka.DphPlnenie Is Nothing Then
                If polozka.DphSadzba Is Nothing Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", "0")
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "none")
                Else
                    Select Case polozka.DphSadzba.TypDph
                        Case ObneDor.EcoSun.Data.eDphTyp.Nulová
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", "0")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "none")
                        Case ObneDor.EcoSun.Data.eDphTyp.Znížená
                            If polozka.DphSadzba.Uroven = ObneDor.EcoSun.Data.eDphUroven.Druhá Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", polozka.DphSadzba.Percento.ToString("00"))
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "third")
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", polozka.DphSadzba.Percento.ToString("00"))
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "low")
                            End If
                        Case ObneDor.EcoSun.Data.eDphTyp.Základná
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", polozka.DphSadzba.Percento.ToString("00"))
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "high")
                    End Select
                End If
            Else
                If polozka.DphPlnenie.JeSamozdanenie Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", "0")
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "none")
                Else
                    If polozka.DphSadzba Is Nothing Then
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", "0")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "none")
                    Else
                        Select Case polozka.DphSadzba.TypDph
                            Case ObneDor.EcoSun.Data.eDphTyp.Nulová
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", "0")
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "none")
                            Case ObneDor.EcoSun.Data.eDphTyp.Znížená
                                If polozka.DphSadzba.Uroven = ObneDor.EcoSun.Data.eDphUroven.Druhá Then
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", polozka.DphSadzba.Percento.ToString("00"))
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "third")
                                Else
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", polozka.DphSadzba.Percento.ToString("00"))
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "low")
                                End If
                            Case ObneDor.EcoSun.Data.eDphTyp.Základná
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_percentVAT", polozka.DphSadzba.Percento.ToString("00"))
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_rateVAT", "high")
                        End Select
                    End If
                End If
            End If

            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_discountPercentage", "0.0")

            ' Home prices follow the same rules as invoiceDetailText. priceVAT is SpoluDPH minus
            ' SpoluBezDPH only for taxed items that are not self-assessed; all other items get 0
            ' and a net priceSum.
            lXml.AddElementByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_homeCurrency", pocetKodov)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_unitPrice", polozka.CenaBezDph.ToStringInvariant(3, 3))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_price", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
            If polozka.DphPlnenie Is Nothing Then
                If polozka.DphSadzba Is Nothing Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                Else
                    If polozka.DphSadzba.TypDph = ObneDor.EcoSun.Data.eDphTyp.Nulová Then
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                    Else
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceVAT", (polozka.SpoluDPH - polozka.SpoluBezDPH).ToStringInvariant(3, 3))
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluDPH.ToStringInvariant(3, 3))
                    End If
                End If
            Else
                If polozka.DphPlnenie.JeSamozdanenie Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                Else
                    If polozka.DphSadzba Is Nothing Then
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                    Else
                        If polozka.DphSadzba.TypDph = ObneDor.EcoSun.Data.eDphTyp.Nulová Then
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                        Else
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceVAT", (polozka.SpoluDPH - polozka.SpoluBezDPH).ToStringInvariant(3, 3))
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_homeCurrency", "_inv_homeCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluDPH.ToStringInvariant(3, 3))
                        End If
                    End If
                End If
            End If

            ' Or evaluates both sides, so polozka.DokladFS and its Typ.TypPohybu must be set even
            ' when Mena is. DokladFS must also cast to tDokladFenrevelShop.
            If CType(polozka.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena IsNot Nothing Or polozka.DokladFS.Typ.TypPohybu.Kod = 215 Then
                lXml.AddElementByParentIndex("_inv_invoiceItem", "_inv_foreignCurrency", indexPolozky)
                lXml.AddElementByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_typ_currency", indexPolozky)
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency/_typ_currency", "_typ_currency", indexPolozky, riadok, "_typ_ids", If(CType(polozka.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena IsNot Nothing, CType(polozka.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena.KodMeny, "EUR"))
                ' Each foreign value falls back to the home value when its Cm counterpart is 0,
                ' using the same rules as the Rak block of the streaming path.
                If polozka.CmCenaBezDph <> 0 Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_unitPrice", polozka.CmCenaBezDph.ToStringInvariant(3, 3))
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_unitPrice", polozka.CenaBezDph.ToStringInvariant(3, 3))
                End If
                If polozka.CmSpoluBezDPH <> 0 Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_price", polozka.CmSpoluBezDPH.ToStringInvariant(3, 3))
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_price", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                End If

                If polozka.DphPlnenie Is Nothing Then
                    If polozka.DphSadzba Is Nothing Then
                        If polozka.CmCenaDph <> 0 Then
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                        Else
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                        End If
                        If polozka.CmSpoluDPH <> 0 Then
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.CmSpoluBezDPH.ToStringInvariant(3, 3))
                        Else
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                        End If
                    Else
                        If polozka.DphSadzba.TypDph = ObneDor.EcoSun.Data.eDphTyp.Nulová Then
                            If polozka.CmCenaDph <> 0 Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                            End If
                            If polozka.CmSpoluDPH <> 0 Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.CmSpoluBezDPH.ToStringInvariant(3, 3))
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                            End If
                        Else
                            If polozka.CmCenaDph <> 0 Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", (polozka.CmSpoluDPH - polozka.CmSpoluBezDPH).ToStringInvariant(3, 3))
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", (polozka.SpoluDPH - polozka.SpoluBezDPH).ToStringInvariant(3, 3))
                            End If
                            If polozka.CmSpoluDPH <> 0 Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.CmSpoluDPH.ToStringInvariant(3, 3))
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluDPH.ToStringInvariant(3, 3))
                            End If
                        End If
                    End If
                Else
                    If polozka.DphPlnenie.JeSamozdanenie Then
                        If polozka.CmCenaDph <> 0 Then
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                        Else
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                        End If
                        If polozka.CmSpoluDPH <> 0 Then
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.CmSpoluBezDPH.ToStringInvariant(3, 3))
                        Else
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                        End If
                    Else
                        If polozka.DphSadzba Is Nothing Then
                            If polozka.CmCenaDph <> 0 Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                            End If
                            If polozka.CmSpoluDPH <> 0 Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.CmSpoluBezDPH.ToStringInvariant(3, 3))
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                            End If
                        Else
                            If polozka.DphSadzba.TypDph = ObneDor.EcoSun.Data.eDphTyp.Nulová Then
                                If polozka.CmCenaDph <> 0 Then
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                                Else
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", "0")
                                End If
                                If polozka.CmSpoluDPH <> 0 Then
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.CmSpoluBezDPH.ToStringInvariant(3, 3))
                                Else
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluBezDPH.ToStringInvariant(3, 3))
                                End If
                            Else
                                If polozka.CmCenaDph <> 0 Then
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", (polozka.CmSpoluDPH - polozka.CmSpoluBezDPH).ToStringInvariant(3, 3))
                                Else
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceVAT", (polozka.SpoluDPH - polozka.SpoluBezDPH).ToStringInvariant(3, 3))
                                End If
                                If polozka.CmSpoluDPH <> 0 Then
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.CmSpoluDPH.ToStringInvariant(3, 3))
                                Else
                                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_foreignCurrency", "_inv_foreignCurrency", indexPolozky, riadok, "_typ_priceSum", polozka.SpoluDPH.ToStringInvariant(3, 3))
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Always added; it is filled only when the document's type starts with 115.
            lXml.AddElementByParentIndex("_inv_invoiceItem", "_inv_classificationVAT", indexPolozky)
            If Microsoft.VisualBasic.Left(riadokDetail.Typ.Kod, 3) = "115" Then
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationVAT", "_inv_classificationVAT", indexPolozky, riadok, "_typ_ids", "PN")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationVAT", "_inv_classificationVAT", indexPolozky, riadok, "_typ_classificationVATType", "nonSubsume")
            End If

            ' Always added in this path, Welnedor or not. For a mode other than VE or PE it stays
            ' empty.
            lXml.AddElementByParentIndex("_inv_invoiceItem", "_inv_classificationKVDPH", indexPolozky)
            If VePePohoda = "VE" Then
                If riadokDetail.Dobropis Then
                    If polozka.TuzSamozdanenie Then
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, riadok, "_typ_ids", "C1")
                        ' PDP and CodePDP are set on the _inv_invoiceItem itself, not on the
                        ' classification element. CodePDP takes the first four characters of the
                        ' customs tariff Kod, which must be at least four characters long.
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_PDP", "true")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_CodePDP", If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.ColnySadzobnik Is Nothing, "", polozka.Katalog.ColnySadzobnik.Kod.Substring(0, 4))))
                    Else
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, riadok, "_typ_ids", "C1")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_PDP", "false")
                    End If
                Else
                    If polozka.TuzSamozdanenie Then
                        ' A self-assessed item with nonzero VAT gets A1 without PDP. Zero VAT
                        ' gives A2 with PDP true and its code.
                        If polozka.CelkomDph - polozka.CelkomBezDph <> 0 Then
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, riadok, "_typ_ids", "A1")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_PDP", "false")
                        Else
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, riadok, "_typ_ids", "A2")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_PDP", "true")
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_CodePDP", If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.ColnySadzobnik Is Nothing, "", polozka.Katalog.ColnySadzobnik.Kod.Substring(0, 4))))
                        End If
                    Else
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, riadok, "_typ_ids", "A1")
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem", "_inv_invoiceItem", indexPolozky, riadok, "_inv_PDP", "false")
                    End If
                End If
            End If
            ' PE items outside prefix 115 leave _inv_classificationKVDPH empty.
            If VePePohoda = "PE" Then
                If Microsoft.VisualBasic.Left(riadokDetail.Typ.Kod, 3) = "115" Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceDetail/_inv_invoiceItem/_inv_classificationKVDPH", "_inv_classificationKVDPH", indexPolozky, riadok, "_typ_ids", "KN")
                End If
            End If

            ' riadok is the item's position within the document, and indexPolozky is its position
            ' across the whole export. The setters above rely on both.
            riadok += 1
            indexPolozky += 1
        Next
    End Sub


End Class
End Namespace
