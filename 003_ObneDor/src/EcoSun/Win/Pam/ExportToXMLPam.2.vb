' Writes three XML fragments into the shared writer lXml, reading data through the unit of work
' uow. ReplaceAllNodeVykazUNP fills a yearly report from the stored row values for the application
' year. ReplaceAllNodesUctDavkaPohoda turns the accounting batch in sourceObject into one internal
' document: a fixed header, one item per journal entry, and a summary whose only non-zero amount
' is the sum of the entries. RLFOZamestnavateIdentifikacia writes the employer identification
' block and reports missing data to lInfoList instead of stopping. The first two close elements
' their caller opened and then call UzavriXlmText, so they must run last in their export.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

#Region " POHODA "


#Region " DIT, SOPS, ZPTP "

    ''' <summary>
    ''' Writes nothing at all when the year has no report record. Otherwise it writes a header block
    ''' and a respondent block holding the organization data and the 68 row values. Its final
    ''' EndElement closes an element the caller opened, and then it finishes the output.
    ''' </summary>
    Private Sub ReplaceAllNodeVykazUNP()
        ' Finds the report record whose Rok equals the current application year. The criteria text
        ' "Rok=?" takes that year as its one positional parameter, and FindObject returns Nothing
        ' when no record matches.
        Dim vykazUNP = uow.FindObject(Of tPamPracUNP101)(CriteriaOperator.Parse(String.Format("{0}=?", "Rok"), uow.AplikaciaData.ROT.AppRok.Rok))
        If vykazUNP Is Nothing Then
            Return
        End If

        Dim Organzacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global?.VlastnaOrganizacia
        Dim nastavenia As tNastaveniaEcoSunGlobal = uow.AplikaciaData.Nastavenia.Global

        '      <subor>
        '    <zistovanie>ÚNP 1-01</zistovanie>
        '    <obdobie>2022</obdobie>
        '    <sw_firma>ObneDor plus spol. s r.o.</sw_firma>
        '    <program>Ecosun.PAM</program>
        '    <verzia>10.0</verzia>
        ' </subor>

        ' <respondent>

        lXml.StartElementText("subor")

        ' Only the period is taken from the data: the survey code, software vendor and program
        ' name are fixed literals, and the version comes from the running application.
        lXml.ElementHodnotaText("zistovanie", "ÚNP 1-01", False)
        lXml.ElementHodnotaText("obdobie", uow.AplikaciaData.ROT.AppRok.Rok.ToString(), False)
        lXml.ElementHodnotaText("sw_firma", "ObneDor plus spol. s r.o.", False)
        lXml.ElementHodnotaText("program", "Ecosun.PAM", False)
        lXml.ElementHodnotaText("verzia", ObneDor.Fw.Data.AplikaciaData.Verzia.Projekt(), False)

        lXml.EndElement()

        lXml.StartElementText("respondent")

        ' Identification and postal address of the organization set as the application's own in
        ' the global settings.
        lXml.ElementHodnotaText("ico", Organzacia.ICO, False)
        lXml.ElementHodnotaText("nazov", Organzacia.Nazov, False)
        lXml.ElementHodnotaText("ul_cis", Organzacia.PostovaAdresa.UlicaPlusCislo, False)
        lXml.ElementHodnotaText("obec", Organzacia.PostovaAdresa.Mesto, False)
        lXml.ElementHodnotaText("psc", Organzacia.PostovaAdresa.PSC, False)

        ' The first six rows are written with two decimals. ToString uses the current culture, so
        ' Replace turns a comma decimal separator into a dot. For example, 1234.5 under a comma
        ' culture gives "1234,50", which becomes "1234.50".
        lXml.ElementHodnotaText("PF", vykazUNP.Riadok01.ToString("0.00").Replace(",", "."), False)
        lXml.ElementHodnotaText("PFP", vykazUNP.Riadok02.ToString("0.00").Replace(",", "."), False)
        lXml.ElementHodnotaText("PFS", vykazUNP.Riadok03.ToString("0.00").Replace(",", "."), False)
        lXml.ElementHodnotaText("PP", vykazUNP.Riadok04.ToString("0.00").Replace(",", "."), False)
        lXml.ElementHodnotaText("PU", vykazUNP.Riadok05.ToString("0.00").Replace(",", "."), False)
        lXml.ElementHodnotaText("PUP", vykazUNP.Riadok06.ToString("0.00").Replace(",", "."), False)
        ' From here on the format "0" writes whole numbers with no separator, so values are
        ' rounded (12.6 gives "13"), and the Replace has no comma to change.
        lXml.ElementHodnotaText("T", vykazUNP.Riadok07.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("TP", vykazUNP.Riadok08.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("TS", vykazUNP.Riadok09.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("TU", vykazUNP.Riadok10.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("TCP", vykazUNP.Riadok11.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("TPP", vykazUNP.Riadok12.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("TSP", vykazUNP.Riadok13.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("TUP", vykazUNP.Riadok14.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MZ", vykazUNP.Riadok15.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MR", vykazUNP.Riadok16.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MN", vykazUNP.Riadok17.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MOC", vykazUNP.Riadok18.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MOM", vykazUNP.Riadok19.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MOD", vykazUNP.Riadok20.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MP", vykazUNP.Riadok21.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MA", vykazUNP.Riadok22.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MO", vykazUNP.Riadok23.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("MZDY", vykazUNP.Riadok24.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("N", vykazUNP.Riadok25.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("NV", vykazUNP.Riadok26.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("ND", vykazUNP.Riadok27.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("NP", vykazUNP.Riadok28.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("NS", vykazUNP.Riadok29.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("SP", vykazUNP.Riadok30.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PH", vykazUNP.Riadok31.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PLZ", vykazUNP.Riadok32.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("OPN", vykazUNP.Riadok33.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("VV", vykazUNP.Riadok34.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("FV", vykazUNP.Riadok35.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("FB", vykazUNP.Riadok36.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PPA", vykazUNP.Riadok37.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("OU", vykazUNP.Riadok38.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PNPS", vykazUNP.Riadok39.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PZP", vykazUNP.Riadok40.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PDP", vykazUNP.Riadok41.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PIP", vykazUNP.Riadok42.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PUS", vykazUNP.Riadok43.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PNP", vykazUNP.Riadok44.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PZDP", vykazUNP.Riadok45.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PPN", vykazUNP.Riadok46.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PGP", vykazUNP.Riadok47.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("DSP", vykazUNP.Riadok48.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("DDP", vykazUNP.Riadok49.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("SD", vykazUNP.Riadok50.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("ODS", vykazUNP.Riadok51.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("NPN", vykazUNP.Riadok52.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("DMV", vykazUNP.Riadok53.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("DZ", vykazUNP.Riadok54.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("NUC", vykazUNP.Riadok55.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("SVS", vykazUNP.Riadok56.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("ST", vykazUNP.Riadok57.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("OPZ", vykazUNP.Riadok58.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PSO", vykazUNP.Riadok59.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("NSVP", vykazUNP.Riadok60.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("NSZ", vykazUNP.Riadok61.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("PSS", vykazUNP.Riadok62.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("ONN", vykazUNP.Riadok63.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("NBZ", vykazUNP.Riadok64.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("NNPS", vykazUNP.Riadok65.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("SVP", vykazUNP.Riadok66.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("CNP", vykazUNP.Riadok67.ToString("0").Replace(",", "."), False)
        lXml.ElementHodnotaText("ZZS", vykazUNP.Riadok68.ToString("0").Replace(",", "."), False)
        ' Closes the respondent element.
        lXml.EndElement()
        ' Closes the outer element that was open before this method was called, so the caller must
        ' have opened exactly one element around this output.
        lXml.EndElement()

        ' Finishes the text output only after every element has been closed.
        UzavriXlmText()
    End Sub

#End Region

#Region " pre Uctovnu davku "

    ''' <summary>
    ''' Builds the body of one internal document from an accounting batch. The caller must already
    ''' have opened four elements, because this method closes four elements it did not open: one
    ''' after the header and three at the end. Every item amount goes into the tax-exempt total, and
    ''' every other tax band is written as zero.
    ''' </summary>
    Private Sub ReplaceAllNodesUctDavkaPohoda()
        ' DirectCast requires sourceObject to be a tPamUctovnaDavka and throws an
        ' InvalidCastException for any other type.
        Dim UctovnaDavka As tPamUctovnaDavka = DirectCast(sourceObject, tPamUctovnaDavka)

        Dim Organzacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia

        '<dat:dataPack version="2.0" id="INTERNI_UCTY_PAM" 
        '              application="Ecosun - PAM" note="ObneDor plus spol. s r.o., verzia 7.55">
        '  <dat:dataPackItem version="2.0" id="PAM_521003_informativne_id_X">

        'Prijatý doklad         

        '<int:number>
        '<typ:numberRequested>Mzdy_informativne</typ:numberRequested>
        '</int:number>
        '<int:symVar>20222212</int:symVar>
        '<int:date>2022-12-31</int:date>
        '<int:dateTax>2022-12-31</int:dateTax>
        '<int:dateAccounting>2022-12-31</int:dateAccounting>
        '<int:dateDelivery>2022-12-31</int:dateDelivery>
        '<int:dateKVDPH>2022-12-31</int:dateKVDPH>
        '<int:accounting>
        '<typ:ids>521003/331001</typ:ids>
        '</int:accounting>
        '<int:classificationVAT>
        '<typ:ids>UN</typ:ids>
        '<typ:classificationVATType>nonSubsume</typ:classificationVATType></int:classificationVAT>
        '<int:classificationKVDPH>
        '<typ:ids>KN</typ:ids>
        '</int:classificationKVDPH>
        '<int:text>Mzdy_informativne</int:text>
        '<int:myIdentity>
        '<typ:address>
        '<typ:company>ObneDor plus spol. s r.o.</typ:company>
        '</typ:address>
        '</int:myIdentity>
        '<int:liquidation>true</int:liquidation>
        '<int:markRecord>true</int:markRecord>
        '</int:inv>
        '<int:intDocDetail>
        '<int:intDocItem>
        '<int:text>Mergek</int:text>
        '<int:quantity>1.0</int:quantity>
        '<int:coefficient>1.0</int:coefficient>
        '<int:payVAT>false</int:payVAT>
        '<int:rateVAT>none</int:rateVAT>
        '<int:discountPercentage> 0.0</int:discountPercentage>
        '<int:homeCurrency>
        '<typ:unitPrice>941.0</typ:unitPrice>
        '<typ:price>941.0</typ:price>
        '<typ:priceVAT>0.0</typ:priceVAT>
        '<typ:priceSum>941.0</typ:priceSum>
        '</int:homeCurrency>    <int:accounting>
        '<typ:ids>908/451912</typ:ids>
        '</int:accounting><int:centre>
        '<typ:ids>10340</typ:ids></int:centre>
        '</int:intDocItem>
        '</int:intDocDetail>
        '<int:intDocSummary>
        '        <int:roundingDocument>none</int:roundingDocument>
        '       <int:roundingVAT>none</int:roundingVAT>
        '          <int:homeCurrency>
        '        <typ:priceNone>941.0</typ:priceNone>
        '        <typ:priceLow>0.0</typ:priceLow>
        '        <typ:priceLowVAT>0.0</typ:priceLowVAT>
        '        <typ:priceLowSum>0.0</typ:priceLowSum>
        '        <typ:priceHigh>0.0</typ:priceHigh>
        '        <typ:priceHighVAT>0.0</typ:priceHighVAT>
        '        <typ:priceHighSum>0.0</typ:priceHighSum>
        '        <typ:price3>0.0</typ:price3>
        '        <typ:price3VAT>0.0</typ:price3VAT>
        '        <typ:price3Sum>0.0</typ:price3Sum>
        '        <typ:round>
        '        <typ:priceRound>0.0</typ:priceRound>
        '        </typ:round>
        '        </int:homeCurrency>
        '        </int:intDocSummary>
        '        </int:intDoc>
        '        </dataPack>

        lXml.StartElementText("int:number")
        ' Requested number is the last two digits of the year, "ID-", then the period padded to
        ' two digits. For example, year "2022" and period "3" give "22ID-03". Substring(2, 2)
        ' needs a year string of at least four characters.
        lXml.ElementHodnotaText("typ:numberRequested", String.Format("{0}ID-{1}", uow.AplikaciaData.ROT.AppRok.Rok.Substring(2, 2), uow.AplikaciaData.ROT.ObdobieStr.PadLeft(2, "0"c)), False)
        lXml.EndElement()
        ' Variable symbol uses the same year digits and padded period without the separator, so
        ' year "2022" and period "3" give "2203".
        lXml.PrefixElementHodnotaText("int", "int:symVar", String.Empty, String.Format("{0}{1}", uow.AplikaciaData.ROT.AppRok.Rok.Substring(2, 2), uow.AplikaciaData.ROT.ObdobieStr.PadLeft(2, "0"c)), False)
        ' All five document dates use the batch date in ISO form, for example 2022-12-31.
        lXml.PrefixElementHodnotaText("int", "int:date", String.Empty, UctovnaDavka.Datum.ToString("yyyy-MM-dd"), False)
        lXml.PrefixElementHodnotaText("int", "int:dateTax", String.Empty, UctovnaDavka.Datum.ToString("yyyy-MM-dd"), False)
        lXml.PrefixElementHodnotaText("int", "int:dateAccounting", String.Empty, UctovnaDavka.Datum.ToString("yyyy-MM-dd"), False)
        lXml.PrefixElementHodnotaText("int", "int:dateDelivery", String.Empty, UctovnaDavka.Datum.ToString("yyyy-MM-dd"), False)
        lXml.PrefixElementHodnotaText("int", "int:dateKVDPH", String.Empty, UctovnaDavka.Datum.ToString("yyyy-MM-dd"), False)

        lXml.StartPrefixElementText("int", "int:accounting", String.Empty) 'podvojne uctovanie
        ' Document-level accounting is a fixed account pair, unlike the items, whose pairs come
        ' from each journal entry.
        lXml.ElementHodnotaText("typ:ids", "521003/331001", True)
        lXml.EndElement()
        ' Fixed tax classification codes, consistent with the items, which carry no tax.
        lXml.StartPrefixElementText("int", "int:classificationVAT", String.Empty)
        lXml.ElementHodnotaText("typ:ids", "UN", False)
        lXml.ElementHodnotaText("typ:classificationVATType", "nonSubsume", False)
        lXml.EndElement()
        lXml.StartPrefixElementText("int", "int:classificationKVDPH", String.Empty)
        lXml.ElementHodnotaText("typ:ids", "KN", False)
        lXml.EndElement()
        ' Period here is not padded, so period "3" of "2022" gives "Mzdy 3/2022".
        lXml.PrefixElementHodnotaText("int", "int:text", String.Empty, String.Format("Mzdy {0}/{1}", uow.AplikaciaData.ROT.ObdobieStr, uow.AplikaciaData.ROT.AppRok.Rok), False)
        lXml.StartPrefixElementText("int", "int:myIdentity", String.Empty)
        lXml.StartElementText("typ:address")
        ' Own identity is copied from the global organization record, but the phone and email that
        ' follow are fixed literals.
        lXml.ElementHodnotaText("typ:company", Organzacia.Nazov, False)
        lXml.ElementHodnotaText("typ:city", Organzacia.PostovaAdresa.Mesto, False)
        lXml.ElementHodnotaText("typ:street", Organzacia.PostovaAdresa.Ulica, False)
        lXml.ElementHodnotaText("typ:number", Organzacia.PostovaAdresa.Supisne, False)
        lXml.ElementHodnotaText("typ:zip", Organzacia.PostovaAdresa.PSC, False)
        lXml.ElementHodnotaText("typ:ico", Organzacia.ICO, False)
        lXml.ElementHodnotaText("typ:dic", Organzacia.DIC, False)
        lXml.ElementHodnotaText("typ:icDph", Organzacia.ICDPH, False)
        lXml.ElementHodnotaText("typ:phone", "912345678", False)
        lXml.ElementHodnotaText("typ:email", "mzdy@firma.example", False)
        lXml.EndElement()
        lXml.EndElement()
        lXml.PrefixElementHodnotaText("int", "int:liquidation", String.Empty, "true", False)
        lXml.PrefixElementHodnotaText("int", "int:markRecord", String.Empty, "true", False)
        ' Closes the document header element that the caller opened before this method ran.
        lXml.EndElement()

        ' <int:intDocDetail>
        '   <int:intDocItem>
        '<int:text>Mergek</int:text>
        '<int:quantity>1.0</int:quantity>
        '<int:coefficient>1.0</int:coefficient>
        '<int:payVAT>false</int:payVAT>
        '<int:rateVAT>none</int:rateVAT>
        '<int:discountPercentage> 0.0</int:discountPercentage>
        '<int:homeCurrency>
        '<typ:unitPrice>941.0</typ:unitPrice>
        '<typ:price>941.0</typ:price>
        '<typ:priceVAT>0.0</typ:priceVAT>
        '<typ:priceSum>941.0</typ:priceSum>
        '</int:homeCurrency>    <int:accounting>
        '<typ:ids>908/451912</typ:ids>
        '</int:accounting><int:centre>
        '<typ:ids>10340</typ:ids></int:centre>
        '</int:intDocItem>
        '</int:intDocDetail>

        lXml.StartPrefixElementText("int", "int:intDocDetail", String.Empty)
        ' Writes attributes onto the detail element that has just been opened, before any child is
        ' added.
        lXml.ZapisAtributovPohoda()
        Dim PrijImeDebetuj As String
        Dim PrijImeKredituj As String
        Dim HS_As_String As String
        ' Running total of all item amounts, written later as the exempt total in the summary.
        ' With no journal entries no items are written and the total stays 0, giving "0.00".
        ' Entries of 941 and 59.5 give "1000.50".
        Dim celkoveplneniexSuma As Decimal = 0
        For Each Polozka In UctovnaDavka.DennikPolozky
            celkoveplneniexSuma = celkoveplneniexSuma + Polozka.Ciastka
            ' One document item per journal entry, each with quantity and coefficient 1 and no
            ' tax. Unit price, price and total are therefore all the same amount.
            lXml.StartPrefixElementText("int", "int:intDocItem", String.Empty)
            lXml.PrefixElementHodnotaText("int", "int:text", String.Empty, Polozka.Poznamka, False)
            lXml.PrefixElementHodnotaText("int", "int:quantity", String.Empty, "1.0", False)
            lXml.PrefixElementHodnotaText("int", "int:coefficient", String.Empty, "1.0", False)
            lXml.PrefixElementHodnotaText("int", "int:payVAT", String.Empty, "false", False)
            lXml.PrefixElementHodnotaText("int", "int:rateVAT", String.Empty, "none", False)
            lXml.PrefixElementHodnotaText("int", "int:discountPercentage", String.Empty, " 0.0", False)
            lXml.StartPrefixElementText("int", "int:homeCurrency", String.Empty)
            ' Format "##########0.00" always gives at least one integer digit and two decimals
            ' with no grouping, so 941 becomes "941.00" and 0.5 becomes "0.50". Replace makes the
            ' decimal separator a dot in any culture.
            lXml.ElementHodnotaText("typ:unitPrice", Polozka.Ciastka.ToString("##########0.00").Replace(",", "."), False)
            lXml.ElementHodnotaText("typ:price", Polozka.Ciastka.ToString("##########0.00").Replace(",", "."), False)
            ' Item tax is zero, matching payVAT false and rateVAT none above.
            lXml.ElementHodnotaText("typ:priceVAT", "0", False)
            lXml.ElementHodnotaText("typ:priceSum", Polozka.Ciastka.ToString("##########0.00").Replace(",", "."), False)
            lXml.EndElement() 'homecurre ceny
            lXml.StartPrefixElementText("int", "int:accounting", String.Empty)
            ' Both parts are reset for each entry so that an earlier entry's account cannot carry
            ' over. When the entry has no account, a single space is written before the slash.
            PrijImeDebetuj = " "
            PrijImeKredituj = " "

            If Polozka.Ucet IsNot Nothing Then PrijImeDebetuj = Polozka.Ucet.Ucet
            PrijImeKredituj = Polozka.Zaznam
            ' Account pair is written as the account of Polozka.Ucet, a slash, then
            ' Polozka.Zaznam. For example, "908" and "451912" give "908/451912".
            lXml.ElementHodnotaText("typ:ids", String.Format("{0}/{1}", PrijImeDebetuj, PrijImeKredituj), False)
            lXml.EndElement() ' polozka uctovny zapias

            lXml.StartPrefixElementText("int", "int:centre", String.Empty)
            HS_As_String = " "
            ' When Polozka.HS is Nothing, the centre id is a single space; otherwise it is
            ' HS.Cislo.
            If Polozka.HS IsNot Nothing Then HS_As_String = Polozka.HS.Cislo
            lXml.ElementHodnotaText("typ:ids", HS_As_String, False)
            lXml.EndElement() ' polozka stredisko

            lXml.EndElement() ' polozka IntDocItem

        Next
        ' Closes the detail element after the last item.
        lXml.EndElement() 'int_itemDetail

        '<int:intDocSummary>
        '        <int:roundingDocument>none</int:roundingDocument>
        '       <int:roundingVAT>none</int:roundingVAT>
        '          <int:homeCurrency>
        '        <typ:priceNone>941.0</typ:priceNone>
        '        <typ:priceLow>0.0</typ:priceLow>
        '        <typ:priceLowVAT>0.0</typ:priceLowVAT>
        '        <typ:priceLowSum>0.0</typ:priceLowSum>
        '        <typ:priceHigh>0.0</typ:priceHigh>
        '        <typ:priceHighVAT>0.0</typ:priceHighVAT>
        '        <typ:priceHighSum>0.0</typ:priceHighSum>
        '        <typ:price3>0.0</typ:price3>
        '        <typ:price3VAT>0.0</typ:price3VAT>
        '        <typ:price3Sum>0.0</typ:price3Sum>
        '        <typ:round>
        '        <typ:priceRound>0.0</typ:priceRound>
        '        </typ:round>
        '        </int:homeCurrency>
        '        </int:intDocSummary>

        lXml.StartPrefixElementText("int", "int:intDocSummary", String.Empty)
        ' Summary gets the same attribute call as the detail element before its children are
        ' written.
        lXml.ZapisAtributovPohoda()
        lXml.PrefixElementHodnotaText("int", "int:roundingDocument", String.Empty, "none", False)
        lXml.PrefixElementHodnotaText("int", "int:roundingVAT", String.Empty, "none", False)
        lXml.StartPrefixElementText("int", "int:homeCurrency", String.Empty)
        ' Only the exempt amount carries a value: the sum of all item amounts in the same
        ' two-decimal dot format. The lower, higher and third bands and the rounding are all zero.
        lXml.ElementHodnotaText("typ:priceNone", celkoveplneniexSuma.ToString("##########0.00").Replace(",", "."), False) 'Plneniia oslobodene od DPH
        lXml.ElementHodnotaText("typ:priceLow", "0", False) 'zaklad so shnou 1
        lXml.ElementHodnotaText("typ:priceLowVAT", "0", False)
        lXml.ElementHodnotaText("typ:priceLowSum", "0", False)
        lXml.ElementHodnotaText("typ:priceHigh", "0", False)
        lXml.ElementHodnotaText("typ:priceHighVAT", "0", False)
        lXml.ElementHodnotaText("typ:priceHighSum", "0", False)
        lXml.ElementHodnotaText("typ:price3", "0", False) 'zaklad so shnou 3
        lXml.ElementHodnotaText("typ:price3VAT", "0", False)
        lXml.ElementHodnotaText("typ:price3Sum", "0", False)
        lXml.StartElementText("typ:round")
        lXml.ElementHodnotaText("typ:priceRound", "0", False) 'za kolko sa zaukruhlil doklad
        lXml.EndElement() ' round
        lXml.EndElement() 'homecurre
        lXml.EndElement() 'summary
        ' These three closes end elements opened by the caller, so the caller's nesting must match
        ' them exactly.
        lXml.EndElement() 'intdoc
        lXml.EndElement() 'dataPackItem
        lXml.EndElement() 'DatapackItem
        ' Output is finished only after all elements, including the caller's, have been closed.
        UzavriXlmText()
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Writes the employer element with its identification block, plus a natural-person block only
    ''' for employers of that legal form. Missing data does not stop output: the element is left out
    ''' and an error line is added to lInfoList, so the export still produces XML and the user sees
    ''' what to fill in.
    ''' </summary>
    Private Sub RLFOZamestnavateIdentifikacia()
        ' Looks up the insurer record by the exact Nazov text given. Any other spelling finds
        ' nothing and leads to the error line below.
        Dim SocPoistZaznamP As tSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
        Dim Organzacia As tOrganizacia = uow.AplikaciaData.Nastavenia.Global.VlastnaOrganizacia

        lXml.StartElementText("zamestnavatel")
        lXml.StartElementText("identifikacia")
        ' Variable symbol is the payer number of the insurer record. When there is no record, the
        ' element is omitted and an error row asks the user to fill in the number.
        If SocPoistZaznamP IsNot Nothing Then
            lXml.ElementHodnotaText("variabilnySymbol", SocPoistZaznamP.SpCisloPlatitela, False)
        Else
            lInfoList.PridajRiadok("Nie je vyplnené IČZ!", "V číselníku Sociálnej poisťovni vyplňte IČZ.", EnumObrazok.Chyba)
        End If

        lXml.StartElementText("identifikator")
        ' Tax identifier is trimmed, so surrounding spaces in the stored value do not reach the
        ' XML.
        lXml.ElementHodnotaText("dic", Organzacia.DIC.Trim(), False)
        lXml.EndElement()
        If Organzacia IsNot Nothing Then
            lXml.ElementHodnotaText("nazov", Organzacia.Nazov, False)
        End If
        ' Closes the identification element; the employer element stays open for the optional
        ' natural-person block.
        lXml.EndElement()
        ' Natural-person block is written only when the organization's legal subject is FyzOsoba
        ' and a FyzickaOsoba record is attached.
        If Organzacia.PravnySubjekt = EnumPravnySubjekt.FyzOsoba AndAlso Organzacia.FyzickaOsoba IsNot Nothing Then
            lXml.StartElementText("fOsoba")
            ' Birth number is trimmed before writing. When it is null or empty, an error row is
            ' added and the fOsoba element is still written, with no children.
            If (Not String.IsNullOrEmpty(Organzacia.FyzickaOsoba.RodneCislo)) Then
                lXml.ElementHodnotaText("rc", Organzacia.FyzickaOsoba.RodneCislo.Trim(), False)
            Else
                lInfoList.PridajRiadok("Zamestnávateľ FO nemá vyplnené RČ", "Vyplňte RČ zamestnávateľa.", EnumObrazok.Chyba)
            End If
            lXml.EndElement()
        End If
        ' Closes the employer element, leaving the writer at the same depth as before the call.
        lXml.EndElement()
    End Sub
End Class
End Namespace
