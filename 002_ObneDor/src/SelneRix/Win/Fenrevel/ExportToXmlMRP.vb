' Turns the documents in MainCollection into an invoice XML tree held in lXml, saves it, and then
' works out a dated target path under the directory passed to the constructor. VytvorXML sets up
' the base export parameters and calls MrpXmlVE. MrpXmlVE reads VlastnaOrganizacia from the
' Nastavenia, lets MrpXmlRiadky build one Invoice branch per document, strips empty xmlns
' attributes and saves. The field pocetKodov is the index of the Invoice being filled, and every
' helper that writes header, company or summary values finds its element through it, so it may
' only advance once a document is complete. Item rows use a second counter that runs across all
' invoices. Further helpers write delivery address, identity, VAT classification and payment type
' elements, some of them under other element paths.
Option Compare Text

Imports DevExpress.XtraExport.Helpers
Imports DevExpress.Utils.CommonDialogs.Internal
Imports DevExpress.XtraGrid.Views.Card.ViewInfo
Imports System
Imports System.ComponentModel

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base

Imports DevExpress.XtraEditors

Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Builds one XML file of issued invoices for the FENREVEL export: an Invoice element per document
''' under IssuedInvoices, each with header values, a Company element, Items and SumValues.
''' </summary>
Public Class ExportToXmlMRP
    Inherits ExportToXML

    Dim tempUserDirectory As String
    Dim lPohodaVE As tDokladVE
    Dim poradoveCislo As Integer
    ''' <summary>
    ''' Index of the Invoice element currently being written. Every header, Company, Items and
    ''' SumValues call uses it. MrpXmlRiadky resets it to zero and increments it after each
    ''' document.
    ''' </summary>
    Dim pocetKodov As Integer
    Dim llake As Integer
    Dim DirMRP As String
    ''' <summary>
    ''' Konstruktor pre export podladu s session-om
    ''' </summary>
    ''' <param name="lAplikaciaData"></param>
    ''' <remarks></remarks>
    Sub New(ByVal lAplikaciaData As AplikaciaData, ByVal lDirMRP As String)
        MyBase.New(lAplikaciaData)

        ' DirMRP is used only to build VyslednaCielovaCesta at the end of MrpXmlVE. An empty value
        ' leads to the NeexistujeAdresar marker instead of a path.
        Me.DirMRP = lDirMRP

    End Sub

    ''' <summary>
    ''' Zakladny supervedenie FENREVEL
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VytvorXML()
        Dim DirCislo As String
        Dim temp As String
        ' Without a source object the method returns before InicializujParametre runs, so lXml is
        ' not prepared and nothing is written.
        If sourceObject Is Nothing Then Exit Sub
        temp = ""
        DirCislo = ""
        Dim doklad As String = "FenrevelMRP"
        ' The single name FenrevelMRP feeds all four file-name arguments, giving FenrevelMRP.xml
        ' and FenrevelMRP.xsd twice. The directory argument is the tempUserDirectory field.
        InicializujParametre(doklad, tempUserDirectory, doklad & ".xml", doklad & ".xsd", doklad & ".xml", doklad & ".xsd", 0, False)
        MrpXmlVE()

    End Sub
    ''' <summary>
    ''' Vytvorenie XML dokladu VE pre FENREVEL
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub MrpXmlVE()
        Dim nstr As NastaveniaSelneRix
        Dim urad As tDanovyUrad
        Dim vlas As tOrganizacia
        Dim ICDPH As String
        Dim dlzka As Integer
        Dim DICBezSK As String
        Dim temp As String

        ' A negative ChybaPriTvorbeXML stops the export here, before Nastavenia are read or any
        ' element is added.
        If Me.ChybaPriTvorbeXML < 0 Then Exit Sub

        ' Nastavenia are reached by casting uow.AplikaciaData to AplikaciaDataSelnerix. Any other
        ' application data type makes DirectCast throw InvalidCastException.
        nstr = DirectCast(uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia
        urad = nstr.Global.VlastnaOrganizacia.DanovyUrad
        vlas = nstr.Global.VlastnaOrganizacia
        ICDPH = vlas.ICDPH
        dlzka = vlas.ICDPH.Length
        ' Drops the first two characters of the ICDPH. A 12-character value gives dlzka 12 and
        ' Substring(2, 10), the last ten characters. A value shorter than two characters makes
        ' Substring throw ArgumentOutOfRangeException, and a Nothing ICDPH already fails at the
        ' Length read above.
        DICBezSK = vlas.ICDPH.Substring(2, dlzka - 2)
        temp = ""

        ' Vytvorenie jednolivych poloziek dokladu
        ' dlhsi cyklus kde prechadzame vsetky polozky

        MrpXmlRiadky()
        ' Empty xmlns attributes are removed before SaveXML so the saved file is written without
        ' them. MrpXmlRiadky must have finished every Invoice before this point.
        lXml.RemoveEmptyAttributesXmlns()
        lXml.SaveXML(True)

        ' test spravnych atributov xmlns=http://url adresa pre xsd subor
        VyslednaCielovaCesta = DirMRP

        ' The path is built only after saving. Month and day are not zero-padded, so the fifth day
        ' of the third month ends the name in _3_5.xml, and two runs on the same day produce the
        ' same name.
        If VyslednaCielovaCesta <> "" Then
            VyslednaCielovaCesta = VyslednaCielovaCesta & "\MRP_VE_" & Now.Year.ToString & "_" & Now.Month.ToString & "_" & Now.Day.ToString & ".xml"
        Else
            ' Marker value left in VyslednaCielovaCesta when no directory was given to the
            ' constructor.
            VyslednaCielovaCesta = "NeexistujeAdresar"
        End If
    End Sub
    ''' <summary>
    ''' Vytvorenie xml riadkov dokladu VE pre FENREVEL
    ''' </summary>
    ''' <remarks></remarks>
    Protected Friend Sub MrpXmlRiadky()
        Dim Uloz As String
        Dim dok As tDokladVE
        Uloz = ""
        ' pocetKodov restarts at zero so the first document fills Invoice index 0. jjj is the
        ' running item index handed ByRef to invoiceItems and is not reset between documents.
        pocetKodov = 0
        Dim jjj As Integer
        jjj = 0
        Dim lSort As SortingCollection = New SortingCollection()
        lSort.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))

        ' Each document is cast to tDokladFS, tDokladFenrevelShop and tDokladPEVE below; any other
        ' type fails the DirectCast with InvalidCastException.
        For Each dok In Me.MainCollection
            ' tvorenie stromovej struktury jednotlivych dokladov vo fakture
            ' dokladhead
            Me.lXml.AddElementByParentIndex("IssuedInvoices", "Invoice", Me.pocetKodov)
            ' invoiceHeader ends by calling invoicePartner, so the Company element is added after
            ' all header values and before Items.
            invoiceHeader(dok)

            ' doklady detail - jednotlive riadky faktury 
            ' + sadzby DPH v jednotlivych riadkoch
            Me.lXml.AddElementByParentIndex("Invoice", "Items", Me.pocetKodov)
            ' After this call jjj has grown by the document's row count. For example, documents
            ' with 3 and then 2 rows leave jjj at 3 when the second invoice starts and at 5 after
            ' it.
            invoiceItems(dok, jjj)

            ' doklady sumary
            Me.lXml.AddElementByParentIndex("Invoice", "SumValues", Me.pocetKodov)

            ' Incrementing last keeps every add and set call of this pass pointed at the same
            ' Invoice index. Moving it earlier would shift this document's Items and SumValues to
            ' the next index.
            Me.pocetKodov += 1
        Next

    End Sub
    ''' <summary>
    ''' Writes header values into the Invoice at index pocetKodov, each under the name given as the
    ''' fifth argument. Fixed literals stand where the document supplies no value, such as
    ''' RoundingAmount 0.00, both exchange rates 1 and VatCountry SK.
    ''' </summary>
    Sub invoiceHeader(ByVal riadokHeader As tDokladVE)
        ' invoiceHeader
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "DocumentNumber", DirectCast(riadokHeader, tDokladFS).CisloFa.ToString)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "IssueDate", riadokHeader.DatumV.ToString("yyyy-MM-dd"))
        ' Mena?.KodMeny passes Nothing when the document has no Mena.
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "CurrencyCode", DirectCast(riadokHeader, tDokladFenrevelShop).Mena?.KodMeny)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "ValuesWithTax", "F")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "DocType", " ")

        ' The three tax bases and two tax amounts all use ToStringInvariant(2, 2). Only the
        ' zero-rate base is written; there is no zero-rate tax value.
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "ZeroTaxRateAmount", riadokHeader.ZakladNulova.ToStringInvariant(2, 2))
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "ReducedTaxRateAmount", riadokHeader.ZakladZnizena.ToStringInvariant(2, 2))
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "BaseTaxRateAmount", riadokHeader.ZakladZakladna.ToStringInvariant(2, 2))
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "RoundingAmount", "0.00")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "ReducedTaxRateTax", riadokHeader.DphZnizena.ToStringInvariant(2, 2))
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "BaseTaxRateTax", riadokHeader.DphZakladna.ToStringInvariant(2, 2))
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "TotalWithTaxCurr", riadokHeader.CmCelkom.ToStringInvariant(2, 2))

        ' TaxPointDate and DeliveryDate both come from Datum, while IssueDate above comes from
        ' DatumV, so they can differ.
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "TaxPointDate", DirectCast(riadokHeader, tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"))
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "DeliveryDate", DirectCast(riadokHeader, tDokladFenrevelShop).Datum.ToString("yyyy-MM-dd"))
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "SingleEntryBookkeepingCode", "")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "SingleEntryBookkeepingSubCode", "")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "OriginalDocumentNumber", "")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "TotalWeight", "0.000000")
        ' A document without HS or Zakazka gets an empty CostCentre or ContractNumber instead of a
        ' NullReferenceException.
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "CostCentre", If(riadokHeader.HS Is Nothing, "", riadokHeader.HS.Cislo.ToString))
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "ContractNumber", If(riadokHeader.Zakazka Is Nothing, "", riadokHeader.Zakazka.Cislo.ToString))

        ' Invoice Header VAT
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "VatRegime", "0")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "VatCountry", "SK")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "EURExchangeRate", "1")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "EURExchangeRateAmount", "1")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "VariableSymbol", DirectCast(riadokHeader, tDokladPEVE).CisloKV)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "ConstantSymbol", DirectCast(riadokHeader, tDokladPEVE).KS)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "CreditNoteOriginalNumber", DirectCast(riadokHeader, tDokladFS).CisloPovodnejFA)
        ' Formatted yyyy-MM-dd with zero-padded month and day, unlike the file name built in
        ' MrpXmlVE.
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "PaymentDueDate", DirectCast(riadokHeader, tDokladFS).DatumSplatnosti.ToString("yyyy-MM-dd")) ' doba splatnosti
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "CurrRateAmount", "1")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "CurrRate", "1")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "InvoiceType", "F")
        ' DeliveryNoteID takes the tDokladFS Cislo, while DocumentNumber at the top takes CisloFa
        ' from the same object.
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "DeliveryNoteID", DirectCast(riadokHeader, tDokladFS).Cislo.ToString)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "ProformaInvoiceID", "")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "PaymentMeansCode", "PP")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "DeliveryTypeCode", "")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "OrderNumber", "")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "OrderDate", "")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "OriginalOrderNumber", riadokHeader.CisloExternejOBJ)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "RecapitulativeStatementCode", "")
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice", "Invoice", Me.pocetKodov, 0, "Discount", "0.00")

        Me.invoicePartner(riadokHeader)
    End Sub

    ''' <summary>
    ''' Adds the Company element to the current Invoice and fills it from the document's Organizacia
    ''' and FakturacnaAdresa. Organizacia is read without a check, so a document without one raises
    ''' NullReferenceException at the first value.
    ''' </summary>
    Sub invoicePartner(ByVal riadokPartner As tDokladVE)
        ' invoicePartner = odberatel
        Me.lXml.AddElementByParentIndex("Invoice", "Company", Me.pocetKodov)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "CompanyId", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.ICO)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "Name", DirectCast(riadokPartner, tDokladFenrevelShop).OrganizaciaNazov)
        ' Without FakturacnaAdresa the five address fields are still written, as empty strings, so
        ' each Company carries the same set of elements.
        If riadokPartner.FakturacnaAdresa Is Nothing Then

            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "Street", "")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "City", "")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "Country", "")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "CountryCode", "")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "ZipCode", "")
        Else
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "Street", riadokPartner.FakturacnaAdresa.UlicaPlusCislo)
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "City", riadokPartner.FakturacnaAdresa.Mesto)
            ' Stat?. yields Nothing for Country and CountryCode when the address has no Stat.
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "Country", riadokPartner.FakturacnaAdresa.Stat?.Stat)
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "CountryCode", riadokPartner.FakturacnaAdresa.Stat?.Skratka2)
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "ZipCode", riadokPartner.FakturacnaAdresa.PSC)
        End If

        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "VatNumber", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.DIC)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "VatNumberSK", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.ICDPH)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "Phone", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.TelefonneCislaPreTlac)
        ' Mail?.Cislo passes Nothing when the Organizacia has no Mail.
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "Email", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.Mail?.Cislo)
        ' NaturalPerson is F when PravnySubjekt equals Fyzický, and T for every other value.
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Company", "Company", Me.pocetKodov, 0, "NaturalPerson", If(DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický, "F", "T"))


    End Sub
    ''' <summary>
    ''' Builds a DeliveryAddress element from the same Organizacia and FakturacnaAdresa as
    ''' invoicePartner, without NaturalPerson. It adds under the Invoice at pocetKodov, so it has to
    ''' run while that index still names the current invoice.
    ''' </summary>
    Sub invoicePrevadzka(ByVal riadokPartner As tDokladVE)

        ' invoicePrevadzka = prevadzka
        Me.lXml.AddElementByParentIndex("Invoice", "DeliveryAddress", Me.pocetKodov)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "CompanyId", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.ICO)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "Name", DirectCast(riadokPartner, tDokladFenrevelShop).OrganizaciaNazov)
        ' The same empty-string fallback as in invoicePartner applies when FakturacnaAdresa is
        ' missing.
        If riadokPartner.FakturacnaAdresa Is Nothing Then

            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "Street", "")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "City", "")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "Country", "")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "CountryCode", "")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "ZipCode", "")
        Else
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "Street", riadokPartner.FakturacnaAdresa.UlicaPlusCislo)
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "City", riadokPartner.FakturacnaAdresa.Mesto)
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "Country", riadokPartner.FakturacnaAdresa.Stat?.Stat)
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "CountryCode", riadokPartner.FakturacnaAdresa.Stat?.Skratka2)
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "Company", Me.pocetKodov, 0, "ZipCode", riadokPartner.FakturacnaAdresa.PSC)
        End If

        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "VatNumber", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.DIC)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "VatNumberSK", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.ICDPH)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "Phone", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.TelefonneCislaPreTlac)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/DeliveryAddress", "DeliveryAddress", Me.pocetKodov, 0, "Email", DirectCast(riadokPartner, tDokladFenrevelShop).Organizacia.Mail?.Cislo)

    End Sub
    ''' <summary>
    ''' Writes VlastnaOrganizacia from the Nastavenia as _inv_myIdentity/_typ_address under the
    ''' _inv_invoiceHeader at index pocetKodov. It uses the same settings path as MrpXmlVE, with the
    ''' same InvalidCastException if the application data has another type.
    ''' </summary>
    Sub invoiceVlastna()

        Dim nstr As NastaveniaSelneRix
        Dim urad As tDanovyUrad
        Dim vlas As tOrganizacia

        nstr = DirectCast(uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia
        urad = nstr.Global.VlastnaOrganizacia.DanovyUrad
        vlas = nstr.Global.VlastnaOrganizacia

        ' myIdentiry zdroj
        Me.lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_myIdentity", Me.pocetKodov)
        ' The address element can only be added once its _inv_myIdentity parent exists, since both
        ' are found by parent name and the same index.
        Me.lXml.AddElementByParentIndex("_inv_myIdentity", "_typ_address", Me.pocetKodov)

        ' Both _typ_company and _typ_name receive Nazov. _typ_number is written empty while
        ' UlicaPlusCislo fills _typ_street.
        Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_company", vlas.Nazov)
        Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_name", vlas.Nazov)
        ' PostovaAdresa is read without a check, so a VlastnaOrganizacia without one raises
        ' NullReferenceException here.
        Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_city", vlas.PostovaAdresa.Mesto)
        Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_street", vlas.PostovaAdresa.UlicaPlusCislo)
        Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_number", "")
        Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_zip", vlas.PostovaAdresa.PSC)
        Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_ico", vlas.ICO)
        Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_dic", vlas.DIC)
        Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_icDph", vlas.ICDPH)
        ' A missing Mail gives an empty _typ_email rather than a failure.
        If vlas.Mail Is Nothing Then
            Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_email", "")
        Else
            Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_myIdentity/_typ_address", "_typ_address", Me.pocetKodov, 0, "_typ_email", vlas.Mail.Cislo)
        End If

    End Sub

    ''' <summary>
    ''' Picks _typ_ids from the first three characters of Typ.Kod: 215 gives UDdodEU, 218 gives
    ''' UDdpd, and anything else gives UD. Left returns the whole string when it is shorter, so a
    ''' code of 21 falls to UD.
    ''' </summary>
    Sub invoiceDpDPH(ByVal riadokDp As tDokladVE)
        Dim ukon As String

        Me.lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_classificationVAT", Me.pocetKodov)

        ukon = Left(riadokDp.Typ.Kod, 3)
        Select Case ukon
            Case "215"
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", Me.pocetKodov, 0, "_typ_ids", "UDdodEU")
            Case "218"
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", Me.pocetKodov, 0, "_typ_ids", "UDdpd")
            Case Else
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationVAT", "_inv_classificationVAT", Me.pocetKodov, 0, "_typ_ids", "UD")
        End Select

    End Sub
    ''' <summary>
    ''' When Dobropis is True the id is C1, and Typ.Kod is not looked at. Otherwise 204 gives D2,
    ''' 218 gives A2CN and every other prefix gives A1. A 218 code therefore yields UDdpd in
    ''' invoiceDpDPH and A2CN here, or C1 here if Dobropis is set.
    ''' </summary>
    Sub invoiceKV(ByVal riadokKV As tDokladVE)
        Dim ukon As String

        Me.lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_classificationKVDPH", Me.pocetKodov)
        If riadokKV.Dobropis Then
            Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", Me.pocetKodov, 0, "_typ_ids", "C1")
        Else
            ukon = Left(riadokKV.Typ.Kod, 3)
            Select Case ukon
                Case "204"
                    Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", Me.pocetKodov, 0, "_typ_ids", "D2")
                Case "218"
                    Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", Me.pocetKodov, 0, "_typ_ids", "A2CN")
                Case Else
                    Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_classificationKVDPH", "_inv_classificationKVDPH", Me.pocetKodov, 0, "_typ_ids", "A1")
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Maps FormaUhrady to a payment type string. eBezUhrady and every value without its own case
    ''' both give draft, so a newly added enum member is exported as draft until it gets a case.
    ''' </summary>
    Sub invoicePayment(ByVal riadokPayment As tDokladVE)

        Me.lXml.AddElementByParentIndex("_inv_invoiceHeader", "_inv_paymentType", Me.pocetKodov)  ' nemusi byt
        Select Case riadokPayment.FormaUhrady
            Case eFormaUhrady.eBezUhrady
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", Me.pocetKodov, 0, "_typ_paymentType", "draft")
            Case eFormaUhrady.HOT
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", Me.pocetKodov, 0, "_typ_paymentType", "cash")
            Case eFormaUhrady.DOB
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", Me.pocetKodov, 0, "_typ_paymentType", "delivery")
            Case eFormaUhrady.Inkaso
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", Me.pocetKodov, 0, "_typ_paymentType", "encashment")
            Case eFormaUhrady.ZAP
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", Me.pocetKodov, 0, "_typ_paymentType", "compensation")
            Case eFormaUhrady.eSlozenka
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", Me.pocetKodov, 0, "_typ_paymentType", "postal")
            Case eFormaUhrady.ZauctPreddavku
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", Me.pocetKodov, 0, "_typ_paymentType", "advance")
            Case eFormaUhrady.PlatobnaKarta
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", Me.pocetKodov, 0, "_typ_paymentType", "creditcard")
            Case Else
                Me.lXml.SetElementValueByParentPath("//_dat_dataPack/_dat_dataPackItem/_inv_invoice/_inv_invoiceHeader/_inv_paymentType", "_inv_paymentType", Me.pocetKodov, 0, "_typ_paymentType", "draft")
        End Select
    End Sub

    ''' <summary>
    ''' Writes one Item per row of the document, in PoradieRiadku order. i counts rows within this
    ''' invoice from zero, while indexPolozky is the caller's running count across all invoices; it
    ''' grows per row, so the caller sees the new total afterwards. A document that is not a
    ''' tDokladFS, or a Polozky entry that is not a tPolFS, throws InvalidCastException.
    ''' </summary>
    Sub invoiceItems(ByVal riadokDetail As tDokladVE, ByRef indexPolozky As Integer)
        Dim i As Integer
        i = 0
        For Each polozka As tPolFS In CType(riadokDetail, tDokladFS).Polozky.Cast(Of tPolFS)().OrderBy(Function(x) x.PoradieRiadku)
            ' The Item element is added under the Items at pocetKodov, while its values are
            ' addressed through indexPolozky and i.
            Me.lXml.AddElementByParentIndex("Items", "Item", Me.pocetKodov)
            ' Rows without Katalog get the text bez nazvu, and rows without MJ get ks.
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "Description", If(polozka.Katalog Is Nothing, "bez nazvu", polozka.Katalog?.Nazov))
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "RowType", "1")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "UnitCode", If(polozka.MJ Is Nothing, "ks", polozka.MJ?.Kod))
            ' Quantity is Prijem plus Vydaj, so a row with 0 received and 5 issued exports 5.
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "Quantity", (polozka.Prijem + polozka.Vydaj).ToStringInvariant(6, 6))
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "UnitPrice", polozka.CenaBezDph.ToStringInvariant(6, 6))
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "TaxPercent", If(polozka.DphSadzba Is Nothing, "", polozka.DphSadzba.Percento.ToStringInvariant(2, 2)))
            ' TaxAmount is CenaDph minus CenaBezDph, so 120 and 100 give 20.
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "TaxAmount", (polozka.CenaDph - polozka.CenaBezDph).ToStringInvariant(6, 6))      ' medzisucet v rade
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "DiscountPercent", "0.00")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "UnitDiscount", "0.00")
            ' Empty when there is no Katalog or no ColnySadzobnik. Otherwise the trimmed Kod goes
            ' through Retazce.ChrTran with a space and an empty string, and .00 is appended.
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "StockCardNumber", If(polozka.Katalog Is Nothing, "", If(polozka.Katalog.ColnySadzobnik Is Nothing, "", Retazce.ChrTran(polozka.Katalog.ColnySadzobnik.Kod.Trim, " ", "") & ".00")))
            ' CostCentre comes from the row's own DokladVE rather than from riadokDetail, and is
            ' empty when that document has no HS.
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "CostCentre", If((polozka.DokladVE).HS Is Nothing, "", (polozka.DokladVE).HS.Cislo.ToString))
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "ContractNumber", "")
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "RowSumType", "1")
            ' TotalWeight falls back to 0.000000 when the row has no Katalog.
            Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/Items/Item", "Item", indexPolozky, i, "TotalWeight", If(polozka.Katalog Is Nothing, "0.000000", polozka.Katalog.Hmotnost.ToStringInvariant(6, 6)))
            i += 1
            indexPolozky += 1
        Next
    End Sub

    ''' <summary>
    ''' Adds one SumValue under the SumValues of the current Invoice and writes TaxCode 41 into it.
    ''' SumValues must already exist at index pocetKodov.
    ''' </summary>
    Public Sub invoiceSummary(ByVal riadokSummary As tDokladVE)


        Me.lXml.AddElementByParentIndex("SumValues", "SumValue", Me.pocetKodov)
        Me.lXml.SetElementValueByParentPath("//IssuedInvoices/Invoice/SumValues/SumValue", "SumValue", Me.pocetKodov, 0, "TaxCode", "41")
    End Sub



End Class
End Namespace
