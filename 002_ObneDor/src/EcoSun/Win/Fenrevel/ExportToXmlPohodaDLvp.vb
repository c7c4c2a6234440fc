' Builds an XML data pack with one receipt (prijemka) entry per document in MainCollection, saves
' it, then reworks the saved text. VytvorXML prepares the inherited exporter under the
' FenrevelPohoda file prefix and calls PohodaXmlVE. PohodaXmlVE has PohodaXmlRiadky add, for each
' document, a dataPackItem with a header (invoiceHeader, which calls invoicePartner), a detail
' with one item per batch or per plain line (invoiceDetail) and a summary (invoiceSummary). Names
' are built with underscore codes such as _pri_ and _xmlns_pri, and after saving they become pri:
' and xmlns:pri in the file text. The builders share pocetKodov, the zero-based index of the
' current document, and invoicePartner leaves riadokPartnerICO for the text pass, while Option
' Compare Text makes the = and Select Case string tests case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Receipt export built on ExportToXML. It works through the inherited sourceObject,
''' MainCollection, lXml, uow, ChybaPriTvorbeXML, DajCielovySuborNazovXML, VyslednaCielovaCesta and
''' InicializujParametre. The fields pocetKodov and riadokPartnerICO are rewritten while an export
''' runs, so an instance carries the state of one run at a time. invoiceVlastna, invoiceDpDPH,
''' invoiceKV and invoicePayment build further header parts and address the current document through
''' pocetKodov in the same way as the other builders.
''' </summary>
Public Class ExportToXmlPohodaDLvp
    Inherits ExportToXML
    Dim tempUserDirectory As String
    Dim lPohodaVE As tDokladVE                'riadok zo ObneDor.EcoSun.Data.tDokladFS
    Dim poradoveCislo As Integer
    ''' <summary>
    ''' Zero-based index of the dataPackItem being written. PohodaXmlRiadky sets it to 0 before its
    ''' loop and adds 1 after each document. Every builder passes it to lXml, so new header, detail
    ''' and summary elements go under the current document; while the third document is written it
    ''' holds 2. After the loop it equals the number of documents written.
    ''' </summary>
    Dim pocetKodov As Integer
    Dim llake As Integer
    ''' <summary>
    ''' Target directory handed to the constructor. It is read only in PohodaXmlVE to form
    ''' VyslednaCielovaCesta. An empty value produces the marker NeexistujeAdresar instead of a
    ''' path.
    ''' </summary>
    Dim DirPohoda As String
    ''' <summary>
    ''' ICO of the current document's organisation, overwritten by invoicePartner for every
    ''' document. The text pass in PohodaXmlVE runs once over the whole file after the loop, so it
    ''' uses the value left by the last document. On a new instance with an empty MainCollection it
    ''' is still Nothing, and String.Replace with a null new value removes the matched text.
    ''' </summary>
    Dim riadokPartnerICO As String


    ''' <summary>
    ''' Takes the application data for the base exporter and the directory that later goes into the
    ''' result path. The directory is stored as given, with no checks, and is used only at the very
    ''' end of PohodaXmlVE.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData, ByVal lDirPohoda As String)
        MyBase.New(lAplikaciaData)
        DirPohoda = lDirPohoda
    End Sub

    ''' <summary>
    ''' Entry point of the export. With no sourceObject it does nothing. Otherwise it prepares the
    ''' base exporter under one file prefix and then builds, saves and post-processes the XML
    ''' through PohodaXmlVE.
    ''' </summary>
    Public Sub VytvorXML()


        ' With no source object the method returns before InicializujParametre, so no file is
        ' prepared and VyslednaCielovaCesta keeps whatever value it held before.
        If sourceObject Is Nothing Then Exit Sub
        Dim VystupnySuborImportu As String = ""

        Dim PrefixSuboru As String = ""
        PrefixSuboru = "FenrevelPohoda"
        ' All four file names come from one prefix, giving FenrevelPohoda.xml and
        ' FenrevelPohoda.xsd. This call has to come before PohodaXmlVE, which reads
        ' ChybaPriTvorbeXML and starts adding to lXml at once.
        InicializujParametre(PrefixSuboru, tempUserDirectory, PrefixSuboru & ".xml", PrefixSuboru & ".xsd", PrefixSuboru & ".xml", PrefixSuboru & ".xsd", 0)    'spustenie metody start v potomkovi
        PohodaXmlVE()

    End Sub
    ''' <summary>
    ''' Builds the whole pack, saves it to DajCielovySuborNazovXML, rewrites the saved text and sets
    ''' VyslednaCielovaCesta. It relies on InicializujParametre having run first, which VytvorXML
    ''' arranges.
    ''' </summary>
    Friend Sub PohodaXmlVE()
        ' A negative ChybaPriTvorbeXML ends the method before anything is built or saved. Zero or
        ' a positive value lets it go on.
        If Not ChybaPriTvorbeXML >= 0 Then Exit Sub
        ' The double cast throws InvalidCastException unless uow.AplikaciaData is an
        ' AplikaciaDataEcosun and its Nastavenia is a NastaveniaEcoSun. That would stop the export
        ' before any document is written.
        Dim Nastavenia As NastaveniaEcoSun = CType(CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia, NastaveniaEcoSun)
        Dim danovyurad As tDanovyUrad = Nastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lvlasatnaorganizacia As tOrganizacia = Nastavenia.Global.VlastnaOrganizacia
        Dim vlasdph As String = lvlasatnaorganizacia.ICDPH
        Dim dlzkadph As Integer = lvlasatnaorganizacia.ICDPH.Length
        ' ICDPH must be set and at least two characters long. A null ICDPH throws at Length on the
        ' line above, and a one-character value makes Substring(2, dlzkadph - 2) throw
        ' ArgumentOutOfRangeException. A ten-character value yields its last eight characters.
        ' Because this runs before PohodaXmlRiadky, a bad value stops the export with nothing
        ' built.
        Dim uet As String = lvlasatnaorganizacia.ICDPH.Substring(2, dlzkadph - 2)
        Dim dic As String = ""              'vratime do poli
        ' Adds every document's dataPackItem to lXml. Only after this call is the tree complete
        ' and ready to save.
        PohodaXmlRiadky()

        ' The tree is cleaned and saved first. The string replacements below work on the saved
        ' file text, not on lXml.
        lXml.RemoveEmptyAttributesXmlns()
        lXml.SaveXML()
        ' If the save left no file at DajCielovySuborNazovXML, the rename pass is skipped and the
        ' file keeps its underscore names. VyslednaCielovaCesta is still set below in either case.
        If My.Computer.FileSystem.FileExists(DajCielovySuborNazovXML) Then
            Dim dataString As String = Subory.FileToStr(DajCielovySuborNazovXML)
            ' The summary's total node is built as _pri_foreignCurrencySum, apart from the
            ' _pri_foreignCurrency nodes of the items, and this rename gives it the same name as
            ' theirs. It has to run before _pri_ becomes pri: on the next line, or the longer
            ' pattern would no longer be found.
            dataString = dataString.Replace("_pri_foreignCurrencySum", "_pri_foreignCurrency")
            ' String.Replace compares ordinally and case-sensitively whatever Option Compare says.
            ' It works on the whole text, element values included, so a product name or number
            ' containing _dat_, _pri_ or _typ_ is changed as well. Every occurrence of the fixed
            ' digit string is replaced with riadokPartnerICO, the ICO of the last document
            ' written.
            dataString = dataString.Replace("_dat_", "dat:").Replace("_pri_", "pri:").Replace("_typ_", "typ:").Replace("_xmlns_pri", "xmlns:pri").Replace("00613550", riadokPartnerICO)
            ' Each _xmlns_ attribute name set in PohodaXmlRiadky needs a matching replacement in
            ' these lines. A prefix added there but not here stays in the file under its
            ' underscore name. No pattern in these lines is part of another, so their order among
            ' themselves does not matter.
            dataString = dataString.Replace("_xmlns_rsp", "xmlns:rsp").Replace("_xmlns_rdc", "xmlns:rdc").Replace("_xmlns_lst", "xmlns:lst").Replace("_xmlns_lStk", "xmlns:lStk").Replace("_xmlns_lAdb", "xmlns:lAdb")
            dataString = dataString.Replace("_xmlns_lCen", "xmlns:lCen").Replace("_xmlns_lAcv", "xmlns:lAcv").Replace("_xmlns_acu", "xmlns:acu").Replace("_xmlns_inv", "xmlns:inv").Replace("_xmlns_vch", "xmlns:vch")
            dataString = dataString.Replace("_xmlns_int", "xmlns:int").Replace("_xmlns_stk", "xmlns:stk").Replace("_xmlns_ord", "xmlns:ord").Replace("_xmlns_ofr", "xmlns:ofr").Replace("_xmlns_enq", "xmlns:enq")
            dataString = dataString.Replace("_xmlns_vyd", "xmlns:vyd").Replace("_xmlns_bal", "xmlns:bal").Replace("_xmlns_pre", "xmlns:pre").Replace("_xmlns_vyr", "xmlns:vyr").Replace("_xmlns_pro", "xmlns:pro")
            dataString = dataString.Replace("_xmlns_con", "xmlns:con").Replace("_xmlns_adb", "xmlns:adb").Replace("_xmlns_prm", "xmlns:prm").Replace("_xmlns_lCon", "xmlns:lCon").Replace("_xmlns_ctg", "xmlns:ctg")
            dataString = dataString.Replace("_xmlns_ipm", "xmlns:ipm").Replace("_xmlns_str", "xmlns:str").Replace("_xmlns_idp", "xmlns:idp").Replace("_xmlns_sup", "xmlns:sup").Replace("_xmlns_prn", "xmlns:prn")
            dataString = dataString.Replace("_xmlns_isd", "xmlns:isd").Replace("_xmlns_sEET", "xmlns:sEET").Replace("_xmlns_act", "xmlns:act").Replace("_xmlns_bnk", "xmlns:bnk").Replace("_xmlns_sto", "xmlns:sto")
            dataString = dataString.Replace("_xmlns_grs", "xmlns:grs").Replace("_xmlns_acp", "xmlns:acp").Replace("_xmlns_csh", "xmlns:csh").Replace("_xmlns_bka", "xmlns:bka").Replace("_xmlns_ilt", "xmlns:ilt")
            dataString = dataString.Replace("_xmlns_nms", "xmlns:nms").Replace("_xmlns_pay", "xmlns:pay").Replace("_xmlns_mKasa", "xmlns:mKasa").Replace("_xmlns_gdp", "xmlns:gdp").Replace("_xmlns_est", "xmlns:est")
            dataString = dataString.Replace("_xmlns_cen", "xmlns:cen").Replace("_xmlns_acv", "xmlns:acv").Replace("_xmlns_afp", "xmlns:afp").Replace("_xmlns_vat", "xmlns:vat").Replace("_xmlns_rgn", "xmlns:rgn")
            dataString = dataString.Replace("_xmlns_ftr", "xmlns:ftr").Replace("_xmlns_asv", "xmlns:asv").Replace("_xmlns_arch", "xmlns:arch").Replace("_xmlns_req", "xmlns:req").Replace("_xmlns_mov", "xmlns:mov")
            dataString = dataString.Replace("_xmlns_rec", "xmlns:rec").Replace("_xmlns_typ", "xmlns:typ")

            ' The reworked text overwrites the same file, so DajCielovySuborNazovXML ends up
            ' holding the prefixed names.
            Subory.StrToFile(dataString, DajCielovySuborNazovXML, False)
        End If
        VyslednaCielovaCesta = DirPohoda
        ' Date parts are not zero-padded: month 3 and day 5 give Pohoda_DL_ plus year, then
        ' _3_5.xml. Two runs on one day therefore produce the same name. An empty DirPohoda gives
        ' the marker NeexistujeAdresar instead. Nothing in this method writes to that path; it
        ' only records it.
        If VyslednaCielovaCesta <> "" Then VyslednaCielovaCesta = VyslednaCielovaCesta & "\Pohoda_DL_" & Now.Year.ToString & "_" & Now.Month.ToString & "_" & Now.Day.ToString & ".xml" Else VyslednaCielovaCesta = "NeexistujeAdresar"
    End Sub
    ''' <summary>
    ''' Loops over MainCollection and builds one dataPackItem per document, holding the receipt with
    ''' its header, detail and summary, then raises pocetKodov. The underscore names used here must
    ''' match the replacement table in PohodaXmlVE.
    ''' </summary>
    Protected Friend Sub PohodaXmlRiadky()
        Dim navratovyString As String = ""
        ' Reset so the first document is written at index 0. The builders called from the loop
        ' read this field rather than taking the document index as a parameter.
        pocetKodov = 0
        ' Running item index over all documents. It is passed ByRef to invoiceDetail and never
        ' reset between documents. With two entries in the first document and three in the second
        ' it goes 0, 1, then 2, 3, 4.
        Dim riziadkiVFakture As Integer = 0
        Dim riadkySS As SortingCollection = New SortingCollection From {New SortProperty("CisloFa", DB.SortingDirection.Descending)}
        ' Each element must be a tDokladVE or the loop throws InvalidCastException, and
        ' invoicePartner and invoiceDetail cast further to their own types. An empty collection
        ' gives a pack with no dataPackItem.
        For Each row As tDokladVE In MainCollection

            lXml.AddElementByParentIndex("_dat_dataPack", "_dat_dataPackItem", pocetKodov)
            lXml.SetElementValueByIndexAndAttribute("_dat_dataPackItem", pocetKodov, "version", "2.0")
            ' Every dataPackItem gets the same version and the same fixed id. Items are told apart
            ' only by their position, which pocetKodov tracks.
            lXml.SetElementValueByIndexAndAttribute("_dat_dataPackItem", pocetKodov, "id", "Usr01 (001)")

            lXml.AddElementByParentIndex("_dat_dataPackItem", "_pri_prijemka", pocetKodov)
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemka", pocetKodov, "version", "2.0")
            ' The attribute is set under the name _xmlns_pri and becomes xmlns:pri only in the
            ' text pass after saving.
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemka", pocetKodov, "_xmlns_pri", "http://www.stormware.cz/schema/version_2/prijemka.xsd")

            ' Header element of the current receipt, added at index pocetKodov. invoiceHeader
            ' fills it after the namespace attributes below.
            lXml.AddElementByParentIndex("_pri_prijemka", "_pri_prijemkaHeader", pocetKodov)
            ' The same namespace declarations are set on the header, the detail and the summary,
            ' in the same order. To keep the three blocks alike, a change to one list goes into
            ' all three and into the replacement table in PohodaXmlVE.
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_rsp", "http://www.stormware.cz/schema/version_2/response.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_rdc", "http://www.stormware.cz/schema/version_2/documentresponse.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_typ", "http://www.stormware.cz/schema/version_2/type.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_lst", "http://www.stormware.cz/schema/version_2/list.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_lStk", "http://www.stormware.cz/schema/version_2/list_stock.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_lAdb", "http://www.stormware.cz/schema/version_2/list_addBook.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_lCen", "http://www.stormware.cz/schema/version_2/list_centre.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_lAcv", "http://www.stormware.cz/schema/version_2/list_activity.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_acu", "http://www.stormware.cz/schema/version_2/accountingunit.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_vch", "http://www.stormware.cz/schema/version_2/voucher.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_int", "http://www.stormware.cz/schema/version_2/intDoc.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_stk", "http://www.stormware.cz/schema/version_2/stock.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_ord", "http://www.stormware.cz/schema/version_2/order.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_ofr", "http://www.stormware.cz/schema/version_2/offer.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_enq", "http://www.stormware.cz/schema/version_2/enquiry.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_vyd", "http://www.stormware.cz/schema/version_2/vydejka.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_bal", "http://www.stormware.cz/schema/version_2/balance.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_pre", "http://www.stormware.cz/schema/version_2/prevodka.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_vyr", "http://www.stormware.cz/schema/version_2/vyroba.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_pro", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_con", "http://www.stormware.cz/schema/version_2/contract.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_adb", "http://www.stormware.cz/schema/version_2/addressbook.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_prm", "http://www.stormware.cz/schema/version_2/parameter.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_lCon", "http://www.stormware.cz/schema/version_2/list_contract.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_ctg", "http://www.stormware.cz/schema/version_2/category.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_ipm", "http://www.stormware.cz/schema/version_2/intParam.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_str", "http://www.stormware.cz/schema/version_2/storage.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_idp", "http://www.stormware.cz/schema/version_2/individualPrice.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_sup", "http://www.stormware.cz/schema/version_2/supplier.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_prn", "http://www.stormware.cz/schema/version_2/print.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_isd", "http://www.stormware.cz/schema/version_2/isdoc.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_sEET", "http://www.stormware.cz/schema/version_2/sendEET.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_act", "http://www.stormware.cz/schema/version_2/accountancy.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_bnk", "http://www.stormware.cz/schema/version_2/bank.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_sto", "http://www.stormware.cz/schema/version_2/store.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_grs", "http://www.stormware.cz/schema/version_2/groupStocks.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_acp", "http://www.stormware.cz/schema/version_2/actionPrice.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_csh", "http://www.stormware.cz/schema/version_2/cashRegister.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_bka", "http://www.stormware.cz/schema/version_2/bankAccount.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_ilt", "http://www.stormware.cz/schema/version_2/inventoryLists.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_nms", "http://www.stormware.cz/schema/version_2/numericalSeries.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_pay", "http://www.stormware.cz/schema/version_2/payment.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_mKasa", "http://www.stormware.cz/schema/version_2/mKasa.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_gdp", "http://www.stormware.cz/schema/version_2/GDPR.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_est", "http://www.stormware.cz/schema/version_2/establishment.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_cen", "http://www.stormware.cz/schema/version_2/centre.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_acv", "http://www.stormware.cz/schema/version_2/activity.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_afp", "http://www.stormware.cz/schema/version_2/accountingFormOfPayment.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_vat", "http://www.stormware.cz/schema/version_2/classificationVAT.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_rgn", "http://www.stormware.cz/schema/version_2/registrationNumber.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_ftr", "http://www.stormware.cz/schema/version_2/filter.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_asv", "http://www.stormware.cz/schema/version_2/accountingSalesVouchers.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_arch", "http://www.stormware.cz/schema/version_2/archive.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_req", "http://www.stormware.cz/schema/version_2/productRequirement.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_mov", "http://www.stormware.cz/schema/version_2/movement.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaHeader", pocetKodov, "_xmlns_rec", "http://www.stormware.cz/schema/version_2/recyclingContrib.xsd")

            ' Header content is added after its namespace attributes. invoiceHeader and the
            ' invoicePartner call inside it both address the header through pocetKodov.
            invoiceHeader(row)
            ' Detail element of the current receipt. Its item entries are added by invoiceDetail
            ' after the namespace attributes.
            lXml.AddElementByParentIndex("_pri_prijemka", "_pri_prijemkaDetail", pocetKodov)
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_rsp", "http://www.stormware.cz/schema/version_2/response.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_rdc", "http://www.stormware.cz/schema/version_2/documentresponse.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_typ", "http://www.stormware.cz/schema/version_2/type.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_lst", "http://www.stormware.cz/schema/version_2/list.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_lStk", "http://www.stormware.cz/schema/version_2/list_stock.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_lAdb", "http://www.stormware.cz/schema/version_2/list_addBook.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_lCen", "http://www.stormware.cz/schema/version_2/list_centre.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_lAcv", "http://www.stormware.cz/schema/version_2/list_activity.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_acu", "http://www.stormware.cz/schema/version_2/accountingunit.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_vch", "http://www.stormware.cz/schema/version_2/voucher.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_int", "http://www.stormware.cz/schema/version_2/intDoc.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_stk", "http://www.stormware.cz/schema/version_2/stock.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_ord", "http://www.stormware.cz/schema/version_2/order.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_ofr", "http://www.stormware.cz/schema/version_2/offer.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_enq", "http://www.stormware.cz/schema/version_2/enquiry.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_vyd", "http://www.stormware.cz/schema/version_2/vydejka.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_bal", "http://www.stormware.cz/schema/version_2/balance.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_pre", "http://www.stormware.cz/schema/version_2/prevodka.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_vyr", "http://www.stormware.cz/schema/version_2/vyroba.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_pro", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_con", "http://www.stormware.cz/schema/version_2/contract.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_adb", "http://www.stormware.cz/schema/version_2/addressbook.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_prm", "http://www.stormware.cz/schema/version_2/parameter.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_lCon", "http://www.stormware.cz/schema/version_2/list_contract.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_ctg", "http://www.stormware.cz/schema/version_2/category.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_ipm", "http://www.stormware.cz/schema/version_2/intParam.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_str", "http://www.stormware.cz/schema/version_2/storage.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_idp", "http://www.stormware.cz/schema/version_2/individualPrice.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_sup", "http://www.stormware.cz/schema/version_2/supplier.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_prn", "http://www.stormware.cz/schema/version_2/print.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_isd", "http://www.stormware.cz/schema/version_2/isdoc.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_sEET", "http://www.stormware.cz/schema/version_2/sendEET.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_act", "http://www.stormware.cz/schema/version_2/accountancy.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_bnk", "http://www.stormware.cz/schema/version_2/bank.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_sto", "http://www.stormware.cz/schema/version_2/store.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_grs", "http://www.stormware.cz/schema/version_2/groupStocks.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_acp", "http://www.stormware.cz/schema/version_2/actionPrice.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_csh", "http://www.stormware.cz/schema/version_2/cashRegister.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_bka", "http://www.stormware.cz/schema/version_2/bankAccount.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_ilt", "http://www.stormware.cz/schema/version_2/inventoryLists.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_nms", "http://www.stormware.cz/schema/version_2/numericalSeries.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_pay", "http://www.stormware.cz/schema/version_2/payment.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_mKasa", "http://www.stormware.cz/schema/version_2/mKasa.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_gdp", "http://www.stormware.cz/schema/version_2/GDPR.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_est", "http://www.stormware.cz/schema/version_2/establishment.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_cen", "http://www.stormware.cz/schema/version_2/centre.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_acv", "http://www.stormware.cz/schema/version_2/activity.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_afp", "http://www.stormware.cz/schema/version_2/accountingFormOfPayment.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_vat", "http://www.stormware.cz/schema/version_2/classificationVAT.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_rgn", "http://www.stormware.cz/schema/version_2/registrationNumber.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_ftr", "http://www.stormware.cz/schema/version_2/filter.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_asv", "http://www.stormware.cz/schema/version_2/accountingSalesVouchers.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_arch", "http://www.stormware.cz/schema/version_2/archive.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_req", "http://www.stormware.cz/schema/version_2/productRequirement.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_mov", "http://www.stormware.cz/schema/version_2/movement.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaDetail", pocetKodov, "_xmlns_rec", "http://www.stormware.cz/schema/version_2/recyclingContrib.xsd")


            ' riziadkiVFakture comes back raised by the number of entries written for this
            ' document, so the next document continues the count where this one stopped.
            invoiceDetail(row, riziadkiVFakture)
            ' Summary element of the current receipt. invoiceSummary fills it once its namespace
            ' attributes are set.
            lXml.AddElementByParentIndex("_pri_prijemka", "_pri_prijemkaSummary", pocetKodov)
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_rsp", "http://www.stormware.cz/schema/version_2/response.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_rdc", "http://www.stormware.cz/schema/version_2/documentresponse.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_typ", "http://www.stormware.cz/schema/version_2/type.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_lst", "http://www.stormware.cz/schema/version_2/list.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_lStk", "http://www.stormware.cz/schema/version_2/list_stock.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_lAdb", "http://www.stormware.cz/schema/version_2/list_addBook.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_lCen", "http://www.stormware.cz/schema/version_2/list_centre.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_lAcv", "http://www.stormware.cz/schema/version_2/list_activity.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_acu", "http://www.stormware.cz/schema/version_2/accountingunit.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_vch", "http://www.stormware.cz/schema/version_2/voucher.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_int", "http://www.stormware.cz/schema/version_2/intDoc.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_stk", "http://www.stormware.cz/schema/version_2/stock.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_ord", "http://www.stormware.cz/schema/version_2/order.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_ofr", "http://www.stormware.cz/schema/version_2/offer.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_enq", "http://www.stormware.cz/schema/version_2/enquiry.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_vyd", "http://www.stormware.cz/schema/version_2/vydejka.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_bal", "http://www.stormware.cz/schema/version_2/balance.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_pre", "http://www.stormware.cz/schema/version_2/prevodka.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_vyr", "http://www.stormware.cz/schema/version_2/vyroba.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_pro", "http://www.stormware.cz/schema/version_2/prodejka.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_con", "http://www.stormware.cz/schema/version_2/contract.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_adb", "http://www.stormware.cz/schema/version_2/addressbook.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_prm", "http://www.stormware.cz/schema/version_2/parameter.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_lCon", "http://www.stormware.cz/schema/version_2/list_contract.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_ctg", "http://www.stormware.cz/schema/version_2/category.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_ipm", "http://www.stormware.cz/schema/version_2/intParam.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_str", "http://www.stormware.cz/schema/version_2/storage.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_idp", "http://www.stormware.cz/schema/version_2/individualPrice.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_sup", "http://www.stormware.cz/schema/version_2/supplier.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_prn", "http://www.stormware.cz/schema/version_2/print.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_isd", "http://www.stormware.cz/schema/version_2/isdoc.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_sEET", "http://www.stormware.cz/schema/version_2/sendEET.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_act", "http://www.stormware.cz/schema/version_2/accountancy.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_bnk", "http://www.stormware.cz/schema/version_2/bank.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_sto", "http://www.stormware.cz/schema/version_2/store.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_grs", "http://www.stormware.cz/schema/version_2/groupStocks.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_acp", "http://www.stormware.cz/schema/version_2/actionPrice.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_csh", "http://www.stormware.cz/schema/version_2/cashRegister.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_bka", "http://www.stormware.cz/schema/version_2/bankAccount.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_ilt", "http://www.stormware.cz/schema/version_2/inventoryLists.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_nms", "http://www.stormware.cz/schema/version_2/numericalSeries.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_pay", "http://www.stormware.cz/schema/version_2/payment.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_mKasa", "http://www.stormware.cz/schema/version_2/mKasa.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_gdp", "http://www.stormware.cz/schema/version_2/GDPR.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_est", "http://www.stormware.cz/schema/version_2/establishment.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_cen", "http://www.stormware.cz/schema/version_2/centre.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_acv", "http://www.stormware.cz/schema/version_2/activity.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_afp", "http://www.stormware.cz/schema/version_2/accountingFormOfPayment.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_vat", "http://www.stormware.cz/schema/version_2/classificationVAT.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_rgn", "http://www.stormware.cz/schema/version_2/registrationNumber.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_ftr", "http://www.stormware.cz/schema/version_2/filter.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_asv", "http://www.stormware.cz/schema/version_2/accountingSalesVouchers.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_arch", "http://www.stormware.cz/schema/version_2/archive.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_req", "http://www.stormware.cz/schema/version_2/productRequirement.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_mov", "http://www.stormware.cz/schema/version_2/movement.xsd")
            lXml.SetElementValueByIndexAndAttribute("_pri_prijemkaSummary", pocetKodov, "_xmlns_rec", "http://www.stormware.cz/schema/version_2/recyclingContrib.xsd")
            invoiceSummary(row)
            ' Raised last, after the summary, so header, detail and summary of one document all
            ' use the same index.
            pocetKodov += 1
        Next
    End Sub
    ''' <summary>
    ''' Fills the header of the current document with its number, date, text, partner identity and
    ''' three flags. Each value is addressed through pocetKodov.
    ''' </summary>
    Sub invoiceHeader(ByVal riadokHeader As tDokladVE)
        lXml.AddElementByParentIndex("_pri_prijemkaHeader", "_pri_number", pocetKodov)
        ' A number element is added under the header, and Cislo goes into it as the requested
        ' number.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_number", "_pri_number", pocetKodov, 0, "_typ_numberRequested", riadokHeader.Cislo.ToString())
        ' DatumV is written with a four-digit year and two-digit month and day, joined by hyphens.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader", "_pri_prijemkaHeader", pocetKodov, 0, "_pri_date", (riadokHeader.DatumV.ToString("yyyy-MM-dd")))
        ' The text is FA followed by CisloFa, so CisloFa 1234 gives FA1234.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader", "_pri_prijemkaHeader", pocetKodov, 0, "_pri_text", "FA" & riadokHeader.CisloFa.ToString())
        ' The partner identity is added after the text and before the flags. invoicePartner also
        ' stores this document's ICO in riadokPartnerICO.
        invoicePartner(riadokHeader)

        ' The executed, delivered and mark flags are always written as the string false, whatever
        ' the document holds.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader", "_pri_prijemkaHeader", pocetKodov, 0, "_pri_isExecuted", "false")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader", "_pri_prijemkaHeader", pocetKodov, 0, "_pri_isDelivered", "false")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader", "_pri_prijemkaHeader", pocetKodov, 0, "_pri_markRecord", "false")

    End Sub
    ''' <summary>
    ''' The partner identity is filled from the own organisation in the settings, not from the
    ''' document. The document's organisation supplies only its ICO, kept in riadokPartnerICO for
    ''' the text replacement after saving. Every row must be a tDokladFenrevelShop with Organizacia set.
    ''' Otherwise DirectCast throws InvalidCastException, or the ICO access throws, and the export
    ''' stops.
    ''' </summary>
    Sub invoicePartner(ByVal riadokPartner As tDokladVE)
        Dim Nastavenia As NastaveniaEcoSun = CType(CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia, NastaveniaEcoSun)
        Dim danovyurad As tDanovyUrad = Nastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lvlasatnaorganizacia As tOrganizacia = Nastavenia.Global.VlastnaOrganizacia
        Dim vlasdph As String = lvlasatnaorganizacia.ICDPH
        ' As in PohodaXmlVE, ICDPH must be set and at least two characters long, or the Substring
        ' below throws. This runs again for every document, so the rule holds each time.
        Dim dlzkadph As Integer = lvlasatnaorganizacia.ICDPH.Length
        Dim uet As String = lvlasatnaorganizacia.ICDPH.Substring(2, dlzkadph - 2)
        riadokPartnerICO = DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.ICO
        lXml.AddElementByParentIndex("_pri_prijemkaHeader", "_pri_partnerIdentity", pocetKodov)
        lXml.AddElementByParentIndex("_pri_partnerIdentity", "_typ_address", pocetKodov)
        ' The company name comes from the own organisation in the settings and is the same for
        ' every document.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_company", Nastavenia.Global.VlastnaOrganizacia.Nazov)


        ' With no billing address, city, street and zip are written as empty strings rather than
        ' left out.
        If Nastavenia.Global.VlastnaOrganizacia.FakturacnaAdresa Is Nothing Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", "")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", "")
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", "")
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", Nastavenia.Global.VlastnaOrganizacia.FakturacnaAdresa.Mesto)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", Nastavenia.Global.VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo)
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", Nastavenia.Global.VlastnaOrganizacia.FakturacnaAdresa.PSC)
        End If
        ' ICO and DIC here belong to the own organisation. The document's own ICO reaches the file
        ' only through riadokPartnerICO in the text pass.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_ico", Nastavenia.Global.VlastnaOrganizacia.ICO)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_dic", Nastavenia.Global.VlastnaOrganizacia.DIC)
        lXml.AddElementByParentIndex("_typ_address", "_typ_country", pocetKodov)
        ' The country is always SK, whatever the address holds.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_pri_partnerIdentity/_typ_address/_typ_country", "_typ_country", pocetKodov, 0, "_typ_ids", "SK")
    End Sub
    ''' <summary>
    ''' Builds a myIdentity block under the current header from the own organisation in the
    ''' settings. It prefers the postal address, falls back to the billing address, and writes empty
    ''' strings when both are missing.
    ''' </summary>
    Sub invoiceVlastna()
        Dim Nastavenia As NastaveniaEcoSun = CType(CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia, NastaveniaEcoSun)
        Dim danovyurad As tDanovyUrad = Nastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lvlasatnaorganizacia As tOrganizacia = Nastavenia.Global.VlastnaOrganizacia

        lXml.AddElementByParentIndex("_pri_prijemkaHeader", "_inv_myIdentity", pocetKodov)
        lXml.AddElementByParentIndex("_inv_myIdentity", "_typ_address", pocetKodov)
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_company", lvlasatnaorganizacia.Nazov)
        ' The title is the first seven characters of Nazov. A name shorter than seven characters
        ' makes Substring throw ArgumentOutOfRangeException, and a null name throws as well.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_title", lvlasatnaorganizacia.Nazov.Substring(0, 7))
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_surname", "")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_name", "")
        ' Without a postal address the billing address is used field by field. If that is missing
        ' too, city, street and zip are empty.
        If lvlasatnaorganizacia.PostovaAdresa Is Nothing Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", If(lvlasatnaorganizacia.FakturacnaAdresa Is Nothing, "", lvlasatnaorganizacia.FakturacnaAdresa.Mesto))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", If(lvlasatnaorganizacia.FakturacnaAdresa Is Nothing, "", lvlasatnaorganizacia.FakturacnaAdresa.UlicaPlusCislo))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", If(lvlasatnaorganizacia.FakturacnaAdresa Is Nothing, "", lvlasatnaorganizacia.FakturacnaAdresa.PSC))
        Else
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_city", If(lvlasatnaorganizacia.PostovaAdresa Is Nothing, "", lvlasatnaorganizacia.PostovaAdresa.Mesto))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_street", If(lvlasatnaorganizacia.PostovaAdresa Is Nothing, "", lvlasatnaorganizacia.PostovaAdresa.UlicaPlusCislo))
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_zip", If(lvlasatnaorganizacia.PostovaAdresa Is Nothing, "", lvlasatnaorganizacia.PostovaAdresa.PSC))
        End If
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_ico", lvlasatnaorganizacia.ICO)
        ' The dic field here receives ICDPH, while invoicePartner writes DIC into its own dic
        ' field.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_myIdentity/_typ_address", "_typ_address", pocetKodov, 0, "_typ_dic", lvlasatnaorganizacia.ICDPH)
    End Sub
    ''' <summary>
    ''' Adds the VAT classification to the current header. Type codes starting with 215 get UDdodEU.
    ''' Otherwise a VAT line with fulfilment code N03 gives UDpdp, and anything else, a missing line
    ''' list included, gives UD.
    ''' </summary>
    Sub invoiceDpDPH(ByVal riadokDp As tDokladVE)
        lXml.AddElementByParentIndex("_pri_prijemkaHeader", "_inv_classificationVAT", pocetKodov)                     'za kor_INV_ZMENY
        ' Left returns the whole code when it is shorter than three characters, so 21 never
        ' matches and 21507 does. A null Typ throws before anything is written.
        If Left(riadokDp.Typ.Kod, 3) = "215" Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UDdodEU")
        Else   '<typ:itemUD id="21">UDp</typ:itemUD> <typ:itemUD id="22">UDpdp</typ:itemUD> <typ:itemUD id="23">UDdp</typ:itemUD> <typ:itemUD id="24">UDdodEU</typ:itemUD> <typ:itemUD id="30">UDRVdR</typ:itemUD>
            If riadokDp.DphPolozky IsNot Nothing Then
                Dim nasielZahranicie As Boolean = False
                ' The flag makes the loop skip every line after the first N03 match, so the value
                ' is written at most once. Lines with no DphPlnenie are passed over.
                For Each row As tDph In riadokDp.DphPolozky
                    If nasielZahranicie Then
                        Continue For
                    End If
                    If row.DphPlnenie IsNot Nothing Then
                        If row.DphPlnenie.Kod = "N03" Then
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UDpdp")
                            nasielZahranicie = True
                        End If
                    End If
                Next
                If Not nasielZahranicie Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UD")
                End If
            Else
                ' A missing line list gives UD, the same result as a list with no N03 line.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationVAT", "_inv_classificationVAT", pocetKodov, 0, "_typ_ids", "UD")
            End If

        End If
    End Sub
    ''' <summary>
    ''' Adds the KV DPH classification to the current header. One code is chosen per document from
    ''' the type code, the VAT lines and the Dobropis flag.
    ''' </summary>
    Sub invoiceKV(ByVal riadokKV As tDokladVE)
        lXml.AddElementByParentIndex("_pri_prijemkaHeader", "_inv_classificationKVDPH", pocetKodov)
        ' Type codes starting with 215 give KN before any VAT line is looked at.
        If Left(riadokKV.Typ.Kod, 3) = "215" Then
            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "KN")
        Else '<typ:itemKVDPH id="1">A1</typ:itemKVDPH> <typ:itemKVDPH id="2">A2</typ:itemKVDPH> <typ:itemKVDPH id="3">A2CN</typ:itemKVDPH> <typ:itemKVDPH id="4">A3</typ:itemKVDPH> <typ:itemKVDPH id="5">B1</typ:itemKVDPH> <typ:itemKVDPH id="6">B2</typ:itemKVDPH> <typ:itemKVDPH id="7">B2CN</typ:itemKVDPH> <typ:itemKVDPH id="8">B3</typ:itemKVDPH> <typ:itemKVDPH id="9">PN</typ:itemKVDPH> <typ:itemKVDPH id="10">C1</typ:itemKVDPH>
            '< typ:itemKVDPH id = "11" > C2 </ typ:itemKVDPH >
            '< typ:itemKVDPH id = "12" > C2CN </ typ:itemKVDPH >
            '< typ:itemKVDPH id = "13" > C3 </ typ:itemKVDPH >
            '< typ:itemKVDPH id = "14" > D1 </ typ:itemKVDPH >
            '< typ:itemKVDPH id = "15" > D2 </ typ:itemKVDPH >
            '< typ:itemKVDPH id = "16" > D3 </ typ:itemKVDPH >
            If riadokKV.DphPolozky IsNot Nothing Then
                Dim nasielZahranicie As Boolean = False
                For Each row As tDph In riadokKV.DphPolozky
                    If nasielZahranicie Then
                        Continue For
                    End If
                    If row.DphPlnenie IsNot Nothing Then
                        ' The first N03 line decides the code: Dobropis True gives C1CN, False
                        ' gives A2CN.
                        If row.DphPlnenie.Kod = "N03" Then
                            If riadokKV.Dobropis Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "C1CN")
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "A2CN")
                            End If
                            nasielZahranicie = True
                        End If
                    End If
                Next
                If Not nasielZahranicie Then
                    ' With no N03 line, a type code starting with 204 gives D2 whatever Dobropis
                    ' is. Other codes give C1 when Dobropis is True and A1 otherwise. For example,
                    ' type 20410 gives D2, and type 30010 with Dobropis True gives C1.
                    Select Case Left(riadokKV.Typ.Kod, 3)
                        Case "204"
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "D2")
                        Case Else
                            If riadokKV.Dobropis Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "C1")
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "A1")
                            End If
                    End Select
                End If
            Else
                ' A missing line list follows the same choice as a list with no N03 line.
                Select Case Left(riadokKV.Typ.Kod, 3)
                    Case "204"
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "D2")
                    Case Else
                        If riadokKV.Dobropis Then
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "C1")
                        Else
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", pocetKodov, 0, "_typ_ids", "A1")
                        End If
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds the payment type to the current header by mapping FormaUhrady to a fixed string.
    ''' Nedefinovane and any value not listed both give draft.
    ''' </summary>
    Sub invoicePayment(ByVal riadokPayment As tDokladVE)
        lXml.AddElementByParentIndex("_pri_prijemkaHeader", "_inv_paymentType", pocetKodov)
        Select Case riadokPayment.FormaUhrady
            Case eFormaUhrady.Nedefinovane
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "draft") '<typ:itemPayment id="0">draft</typ:itemPayment> <typ:itemPayment id="1">cash</typ:itemPayment> <typ:itemPayment id="2">draft</typ:itemPayment> <typ:itemPayment id="3">delivery</typ:itemPayment> <typ:itemPayment id="4">encashment</typ:itemPayment>
            Case eFormaUhrady.DOB
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "cash") '<typ:itemPayment id="0">draft</typ:itemPayment> <typ:itemPayment id="1">cash</typ:itemPayment> <typ:itemPayment id="2">draft</typ:itemPayment> <typ:itemPayment id="3">delivery</typ:itemPayment> <typ:itemPayment id="4">encashment</typ:itemPayment>
            Case eFormaUhrady.PlatobnaKarta
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "delivery")  '<typ:itemPayment id="0">draft</typ:itemPayment> <typ:itemPayment id="1">cash</typ:itemPayment> <typ:itemPayment id="2">draft</typ:itemPayment> <typ:itemPayment id="3">delivery</typ:itemPayment> <typ:itemPayment id="4">encashment</typ:itemPayment>
            Case eFormaUhrady.Inkaso
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "encashment")
            Case eFormaUhrady.ZAP
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "compensation")
            Case eFormaUhrady.Postou
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "postal")
            Case eFormaUhrady.ZauctPreddavku
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "advance")
            Case eFormaUhrady.Šekov
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "creditcard")
            Case Else
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaHeader/_inv_paymentType", "_inv_paymentType", pocetKodov, 0, "_typ_paymentType", "draft")
        End Select

    End Sub
    ''' <summary>
    ''' Fills the summary of the current document with rounding settings, a home-currency block and
    ''' a foreign-currency sum. Only the zero-rate bucket and the foreign total carry amounts; all
    ''' the other buckets are written as 0.
    ''' </summary>
    Sub invoiceSummary(ByVal riadokSummary As tDokladVE)
        'pri prijemkaSummary
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary", "_pri_prijemkaSummary", pocetKodov, 0, "_pri_roundingDocument", "none")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary", "_pri_prijemkaSummary", pocetKodov, 0, "_pri_roundingVAT", "none")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary", "_pri_prijemkaSummary", pocetKodov, 0, "_pri_typeCalculateVATInclusivePrice", "VATNewMethod")
        '---------------------------------------------
        lXml.AddElementByParentIndex("_pri_prijemkaSummary", "_pri_homeCurrency", pocetKodov)
        Dim nepovinneDataSu As Boolean = True
        '- 1 InvoiceSummary_homeCurrency
        Dim obsnula As Decimal = riadokSummary.ZakladNulova + riadokSummary.ZakladZnizena + riadokSummary.ZakladZakladna
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_priceNone", obsnula.ToStringInvariant(3, 3))
        ' The low, high and third rate prices, their VAT and their sums are written as the literal
        ' 0, whatever the document holds.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_priceLow", "0")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_priceLowVAT", "0")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_priceLowSum", "0")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_priceHigh", "0")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_priceHighVAT", "0")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_priceHighSum", "0")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_price3", "0")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_price3VAT", "0")
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_homeCurrency", "_pri_homeCurrency", pocetKodov, 0, "_typ_price3Sum", "0")
        '-2 InvoiceSummary_foreignCurrencySum
        lXml.AddElementByParentIndex("_pri_prijemkaSummary", "_pri_foreignCurrencySum", pocetKodov)                          'za kor_INV_ZMENY
        Dim jecudzia_mena As Boolean = True
        lXml.AddElementByParentIndex("_pri_foreignCurrencySum", "_typ_currency", pocetKodov)
        ' The currency is always EUR.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_foreignCurrencySum/_typ_currency", "_typ_ids", pocetKodov, 0, "_typ_ids", "EUR")    'za kor_INV_ZMENY
        Dim obsudzia As Decimal = riadokSummary.ZakladNulova + riadokSummary.ZakladZnizena + riadokSummary.ZakladZakladna
        ' Rate 1.0 and amount 1 are fixed. priceSum is the same sum of bases as priceNone, so
        ' bases of 10, 20 and 70 make both totals 100.
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_foreignCurrencySum", "_pri_foreignCurrencySum", pocetKodov, 0, "_typ_rate", "1.0")               'za kor_INV_ZMENY
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_foreignCurrencySum", "_pri_foreignCurrencySum", pocetKodov, 0, "_typ_amount", "1")           'za kor_INV_ZMENY
        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaSummary/_pri_foreignCurrencySum", "_pri_foreignCurrencySum", pocetKodov, 0, "_typ_priceSum", obsudzia.ToStringInvariant(3, 3))           'za kor_INV_ZMENY
    End Sub
    ''' <summary>
    ''' Writes the detail entries of one document. A line with batches gives one entry per batch,
    ''' and a line without batches gives one entry of its own. indexPolozky is the running index
    ''' over all documents and comes back raised by the number of entries. citac counts entries
    ''' within this document from 0.
    ''' </summary>
    Sub invoiceDetail(ByVal riadokDetail As tDokladVE, ByRef indexPolozky As Integer)
        Dim citac As Integer = 0
        Dim suborvypocty As Integer = 0
        ' The document must be a tDokladFS with tPolFS lines, or the casts throw. Together with
        ' the cast in invoicePartner, every document has to pass both casts.
        For Each dly As tPolFS In DirectCast(riadokDetail, tDokladFS).Polozky.Cast(Of tPolFS)()
            ' Reset for each line so the check after the batch loop counts only this line's
            ' batches.
            suborvypocty = 0
            ' For each line, all batches of the document are scanned and those whose PolFS has the
            ' line's Oid are kept, so the work grows with lines times batches. Entries follow the
            ' order of Sarze.
            For Each lsarza As tPolFsSarza In DirectCast(riadokDetail, tDokladFS).Sarze.Cast(Of tPolFsSarza)().Where(Function(x) x.PolFS.Oid = dly.Oid)
                suborvypocty += 1
                ' The new entry is added with pocetKodov as its index, while its values are set
                ' through indexPolozky and citac. Both counters advance once per entry below.
                lXml.AddElementByParentIndex("_pri_prijemkaDetail", "_pri_prijemkaItem", pocetKodov)
                Dim jeFenrevelGold As Boolean = True '    noveoasgold
                ' Without a catalogue entry, the text is the line's Nazov. With one, it is the
                ' trimmed catalogue name, with the trimmed line name added only when that name is
                ' empty. For example, catalogue "  " with line " Bolt " gives Bolt, and catalogue
                ' Nut gives Nut.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_text", If(lsarza.PolFS.Katalog Is Nothing, lsarza.PolFS.Nazov, lsarza.PolFS.Katalog.Nazov.Trim + If(lsarza.PolFS.Katalog.Nazov.Trim.IsEmpty, lsarza.PolFS.Nazov.Trim, "")))
                ' The quantity comes from the batch. Name, unit, rate and prices come from the
                ' line, so a line split into two batches gives two entries with the same line
                ' prices.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_quantity", lsarza.Mnozstvo.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_unit", If(lsarza.PolFS.MJ Is Nothing, "", lsarza.PolFS.MJ.Kod))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_coefficient", "1.0")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_payVAT", "false")
                ' A missing VAT rate is written as none. For the reduced type, level Druhá gives
                ' third and any other level gives low.
                If lsarza.PolFS.DphSadzba Is Nothing Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "none")
                Else
                    Select Case lsarza.PolFS.DphSadzba.TypDph
                        Case eDphTyp.Nulová
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "none")
                        Case eDphTyp.Znížená
                            If dly.DphSadzba.Uroven = eDphUroven.Druhá Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "third") 'od27092023
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "low") 'od27092023
                            End If

                        Case eDphTyp.Základná
                            Dim aaa As Boolean = True
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "none")
                    End Select
                End If
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_discountPercentage", "0.0")
                '----- polozka suma
                lXml.AddElementByParentIndex("_pri_prijemkaItem", "_pri_homeCurrency", indexPolozky)
                ' The unit price is the line price without VAT. price and priceSum both take
                ' CelkomDph and priceVAT is 0, so the entry shows no separate VAT.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_homeCurrency", "_pri_homeCurrency", indexPolozky, citac, "_typ_unitPrice", lsarza.PolFS.CenaBezDph.ToStringInvariant(3, 3))
                Dim bobz As Boolean = True
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_homeCurrency", "_pri_homeCurrency", indexPolozky, citac, "_typ_price", lsarza.PolFS.CelkomDph.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_homeCurrency", "_pri_homeCurrency", indexPolozky, citac, "_typ_priceVAT", "0")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_homeCurrency", "_pri_homeCurrency", indexPolozky, citac, "_typ_priceSum", lsarza.PolFS.CelkomDph.ToStringInvariant(3, 3))
                '--- polozka foreig
                lXml.AddElementByParentIndex("_pri_prijemkaItem", "_pri_foreignCurrency", indexPolozky)
                ' The foreign unit price falls back to the home price when CmCenaBezDph is zero:
                ' CmCenaBezDph 0 with CenaBezDph 12 gives 12.
                If lsarza.PolFS.CmCenaBezDph <> 0 Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_unitPrice", lsarza.PolFS.CmCenaBezDph.ToStringInvariant(3, 3))
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_unitPrice", lsarza.PolFS.CenaBezDph.ToStringInvariant(3, 3))
                End If
                Dim aesc As Boolean = True
                ' price and priceSum use CmSpoluDPH only when CmSpoluBezDPH is non-zero, and
                ' CelkomDph otherwise. Both fields follow the same test.
                If lsarza.PolFS.CmSpoluBezDPH <> 0 Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_price", lsarza.PolFS.CmSpoluDPH.ToStringInvariant(3, 3))
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_price", lsarza.PolFS.CelkomDph.ToStringInvariant(3, 3))
                End If
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_priceVAT", "0")
                If lsarza.PolFS.CmSpoluBezDPH <> 0 Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_priceSum", lsarza.PolFS.CmSpoluDPH.ToStringInvariant(3, 3))
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_priceSum", lsarza.PolFS.CelkomDph.ToStringInvariant(3, 3))
                End If
                ' The code is the catalogue number when there is a catalogue, and the line name
                ' otherwise.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_code", If(lsarza.PolFS.Katalog Is Nothing, lsarza.PolFS.Nazov, lsarza.PolFS.Katalog.Cislo))
                lXml.AddElementByParentIndex("_pri_prijemkaItem", "_pri_stockItem", indexPolozky)                                   'za kor_INV_ZMENY 
                lXml.AddElementByParentIndex("_pri_stockItem", "_typ_store", indexPolozky)
                ' Batch entries always name the store 01-Hlavní. Entries without batches take the
                ' store from the line's stock card instead.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem/_typ_store", "_typ_store", indexPolozky, citac, "_typ_ids", "01-Hlavní")
                lXml.AddElementByParentIndex("_pri_stockItem", "_typ_stockItem", indexPolozky)
                ' Without a catalogue, the stock id is the line's Cislo. With a catalogue, the id
                ' is written only when its EAN is empty, so an item with an EAN is identified by
                ' its EAN alone.
                If lsarza.PolFS.Katalog Is Nothing Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem/_typ_stockItem", "_typ_stockItem", indexPolozky, citac, "_typ_ids", If(lsarza.PolFS.Katalog Is Nothing, lsarza.PolFS.Cislo, lsarza.PolFS.Katalog.Cislo))
                Else
                    If lsarza.PolFS.Katalog.EAN.IsEmpty Then
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem/_typ_stockItem", "_typ_stockItem", indexPolozky, citac, "_typ_ids", If(lsarza.PolFS.Katalog Is Nothing, lsarza.PolFS.Cislo, lsarza.PolFS.Katalog.Cislo))
                    End If
                End If
                ' The EAN is empty when the line has no catalogue.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem/_typ_stockItem", "_typ_stockItem", indexPolozky, citac, "_typ_EAN", If(lsarza.PolFS.Katalog Is Nothing, "", lsarza.PolFS.Katalog.EAN))
                ' The batch value becomes the serial number. The batch expiry becomes the
                ' expiration date, formatted with a four-digit year.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem", "_pri_stockItem", indexPolozky, citac, "_typ_serialNumber", lsarza.Sarza)
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_expirationDate", lsarza.Exspiracia.ToString("yyyy-MM-dd"))
                ' Both counters rise once per entry. citac restarts for each document, while
                ' indexPolozky carries on across documents.
                citac += 1
                indexPolozky += 1
            Next
            ' A count still at 0 means no batch matched this line, so one entry is written from
            ' the line itself.
            If suborvypocty = 0 Then
                lXml.AddElementByParentIndex("_pri_prijemkaDetail", "_pri_prijemkaItem", pocetKodov)
                Dim jeoasgold1 As Boolean = True
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_text", If(dly.Katalog Is Nothing, dly.Nazov, dly.Katalog.Nazov.Trim + If(dly.Katalog.Nazov.Trim.IsEmpty, dly.Nazov.Trim, "")))
                ' The quantity is Prijem plus Vydaj: 5 received and 0 issued give 5.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_quantity", (dly.Prijem + dly.Vydaj).ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_unit", If(dly.MJ Is Nothing, "", dly.MJ.Kod))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_coefficient", "1.0")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_payVAT", "false")
                If dly.DphSadzba Is Nothing Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "none")
                Else
                    ' Nulová gives none, Znížená gives third for level Druhá and low otherwise,
                    ' and Základná gives high.
                    Select Case CType(dly, tPol).DphSadzba.TypDph
                        Case eDphTyp.Nulová
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "none")
                        Case eDphTyp.Znížená
                            If CType(dly, tPol).DphSadzba.Uroven = eDphUroven.Druhá Then
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "third") 'od27092023
                            Else
                                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "low") 'od27092023
                            End If
                        Case eDphTyp.Základná
                            lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_rateVAT", "high") 'od27092023
                    End Select
                End If
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_discountPercentage", "0.0")
                lXml.AddElementByParentIndex("_pri_prijemkaItem", "_pri_homeCurrency", indexPolozky)
                ' Prices follow the same rules as batch entries: the unit price is without VAT,
                ' price and priceSum take CelkomDph, and priceVAT is 0.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_homeCurrency", "_pri_homeCurrency", indexPolozky, citac, "_typ_unitPrice", dly.CenaBezDph.ToStringInvariant(3, 3))
                Dim lsdph As Boolean = True
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_homeCurrency", "_pri_homeCurrency", indexPolozky, citac, "_typ_price", dly.CelkomDph.ToStringInvariant(3, 3))
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_homeCurrency", "_pri_homeCurrency", indexPolozky, citac, "_typ_priceVAT", "0")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_homeCurrency", "_pri_homeCurrency", indexPolozky, citac, "_typ_priceSum", dly.CelkomDph.ToStringInvariant(3, 3))
                lXml.AddElementByParentIndex("_pri_prijemkaItem", "_pri_foreignCurrency", indexPolozky)
                If dly.CmCenaBezDph <> 0 Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_unitPrice", dly.CmCenaBezDph.ToStringInvariant(3, 3))
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_unitPrice", dly.CenaBezDph.ToStringInvariant(3, 3))
                End If
                Dim esc As Boolean = True
                If dly.CmSpoluBezDPH <> 0 Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_price", dly.CmSpoluDPH.ToStringInvariant(3, 3))
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_price", dly.CelkomDph.ToStringInvariant(3, 3))
                End If
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_priceVAT", "0")
                If dly.CmSpoluBezDPH <> 0 Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_priceSum", dly.CmSpoluDPH.ToStringInvariant(3, 3))
                Else
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_foreignCurrency", "_pri_foreignCurrency", indexPolozky, citac, "_typ_priceSum", dly.CelkomDph.ToStringInvariant(3, 3))
                End If
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_code", If(dly.Katalog Is Nothing, dly.Nazov, dly.Katalog.Cislo))
                lXml.AddElementByParentIndex("_pri_prijemkaItem", "_pri_stockItem", indexPolozky)
                lXml.AddElementByParentIndex("_pri_stockItem", "_typ_store", indexPolozky)

                ' The store is the number of the stock card's Sklad, or empty when the line has no
                ' stock card. A card with no Sklad throws.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem/_typ_store", "_typ_store", indexPolozky, citac, "_typ_ids", If(dly.SkladKarta Is Nothing, "", dly.SkladKarta.Sklad.Cislo))
                lXml.AddElementByParentIndex("_pri_stockItem", "_typ_stockItem", indexPolozky)
                If dly.Katalog Is Nothing Then
                    lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem/_typ_stockItem", "_typ_stockItem", indexPolozky, citac, "_typ_ids", If(dly.Katalog Is Nothing, dly.Cislo, dly.Katalog.Cislo))
                Else
                    If dly.Katalog.EAN.IsEmpty Then
                        lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem/_typ_stockItem", "_typ_stockItem", indexPolozky, citac, "_typ_ids", If(dly.Katalog Is Nothing, dly.Cislo, dly.Katalog.Cislo))
                    End If
                End If
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem/_typ_stockItem", "_typ_stockItem", indexPolozky, citac, "_typ_EAN", If(dly.Katalog Is Nothing, "", dly.Katalog.EAN))
                ' Entries without batches get an empty serial number and an empty expiration date.
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem/_pri_stockItem", "_pri_stockItem", indexPolozky, citac, "_typ_serialNumber", "")
                lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_pri_prijemka/_pri_prijemkaDetail/_pri_prijemkaItem", "_pri_prijemkaItem", indexPolozky, citac, "_pri_expirationDate", "")
                ' Same counter rule as for batch entries, so the next line or document continues
                ' from here.
                citac += 1
                indexPolozky += 1
            End If
        Next
    End Sub
End Class
End Namespace
