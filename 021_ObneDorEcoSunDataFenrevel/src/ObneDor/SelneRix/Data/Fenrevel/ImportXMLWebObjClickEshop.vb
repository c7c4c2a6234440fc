' Reads an e-shop's XML order export and turns each order into a committed order document, with
' its customer, addresses, optional branch (prevádzka), contacts, currency rate and priced items.
' ParsujXml runs the base parse, then VyrobObjednavku, then KoniecImportuXml. VyrobObjednavku
' works through one UnitOfWork for the whole file and commits once per order, so a skipped or
' failed order does not undo earlier ones. Item codes are mapped to catalogue cards by the part
' before the first hyphen. Item names are split into a title and "key: value" parameters, and
' foreign-language parameter names and list values are translated to their Slovak counterparts
' through the …IneJazyky columns.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Text
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data.Fenrevel.tDokladOPF
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data.Fenrevel

''' <summary>
''' Importer for one web-shop configuration: the file, the backup path and the application data go
''' to ImportXMLWeb, and the settings that differ per shop are read from WebObchod.
''' </summary>
Public Class ImportXMLWebObjClickEshop
    Inherits ImportXMLWeb

    Private Const NS_DAT As String = "http://www.stormware.cz/schema/version_2/data.xsd"
    Private Const NS_ORD As String = "http://www.stormware.cz/schema/version_2/order.xsd"
    Private Const NS_TYP As String = "http://www.stormware.cz/schema/version_2/type.xsd"
    ''' <summary>
    ''' The only namespace registered with the XPath manager, under the prefix "ce", so every path
    ''' queried below must use "ce:" element names.
    ''' </summary>
    Private Const NS_CE As String = "https://clickeshop.com/help/"

    ''' <summary>
    ''' Supplies the per-shop import settings used below: the warehouse number for item cards, the
    ''' default and the VAT-payer document type codes, and the project number written into each
    ''' document.
    ''' </summary>
    Public ReadOnly Property WebObchod As tWebObchod
    ''' <summary>
    ''' Kept beside the base class's oAplikaciaData so the exchange-rate list can be loaded through
    ''' SpolocneAppDataSelneRix when a currency has no rate.
    ''' </summary>
    Public ReadOnly Property AppData As AplikaciaDataSelnerix

    ''' <summary>
    ''' Both app and webObchod are stored before any parsing runs, because VyrobObjednavku reads
    ''' WebObchod settings on every order.
    ''' </summary>
    Public Sub New(app As AplikaciaDataSelnerix, subor As IO.FileInfo, cestaZalohy As String, webObchod As tWebObchod)
        MyBase.New(app, subor, cestaZalohy)

        _WebObchod = webObchod
        _AppData = app
    End Sub

    ''' <summary>
    ''' The base parse runs first and decides which file oFileXMLWeb points to; orders are built
    ''' only when that file still exists, and KoniecImportuXml(True) runs only after all orders have
    ''' been processed.
    ''' </summary>
    Public Overrides Sub ParsujXml()
        MyBase.ParsujXml()
        If oFileXMLWeb Is Nothing OrElse Not oFileXMLWeb.Exists Then Exit Sub
        VyrobObjednavku()
        KoniecImportuXml(True)
    End Sub

    ''' <summary>
    ''' Each order is read, checked, built and committed inside one loop iteration. An order with no
    ''' header, no number, an existing number, an unknown document type or no items is logged and
    ''' skipped. An item code containing a space throws, which ends the whole file's run.
    ''' </summary>
    Public Overrides Sub VyrobObjednavku()
        MyBase.VyrobObjednavku()

        ' načítanie XML
        Using uow As New UnitOfWorkSelneRix(oAplikaciaData)
            Dim xDoc As New XmlDocument()
            ' The XML is loaded from the full path of the file chosen by the base class, so a
            ' malformed file throws here before any order is touched.
            xDoc.Load(oFileXMLWeb.FullName)

            ' namespace manager
            Dim nsm = New XmlNamespaceManager(xDoc.NameTable)
            nsm.AddNamespace("ce", NS_CE)

            ' Orders are expected at dataPack/dataPackItem/order, every level in the "ce"
            ' namespace; elements in any other namespace are not matched.
            Dim orders = xDoc.SelectNodes("/ce:dataPack/ce:dataPackItem/ce:order", nsm)

            ' An empty file only writes a log line and returns, so nothing is committed and no
            ' backup is made for it.
            If orders Is Nothing OrElse orders.Count = 0 Then
                ZapisLogovyRiadok("&C V XML nebol nájdený žiadny uzol 'ce:order'.")
                Exit Sub
            End If

            ' pre každú objednávku v XML
            Dim sklad As String = WebObchod.ObjImpSklad
            ' Declared outside the loop but recalculated for each order from that order's billing
            ' VAT ID.
            Dim typDokladuKod As String = Nothing
            ' Passed to UlozParametrePolozky for each parsed parameter and shared by all orders in
            ' the file.
            Dim lClickNeznmPolozky As New List(Of String)

            For Each oOrderNode As XmlElement In orders

                ' načítanie objednávky info logovanie
                Dim oElemHeader As XmlElement = oOrderNode.SelectSingleNode("ce:orderHeader", nsm)
                Dim itemsNode As XmlElement = oOrderNode.SelectSingleNode("ce:orderDetail", nsm)
                ' The billing address node may be Nothing; X returns an empty string for a Nothing
                ' root, so a missing address yields blank fields instead of an exception.
                Dim oAdresaFaNode As XmlElement = oElemHeader?.SelectSingleNode("ce:partnerIdentity/ce:address", nsm)
                If oElemHeader Is Nothing Then
                    ZapisLogovyRiadok("&C Chýba 'ce:orderHeader' – preskakujem objednávku.")
                    Continue For
                End If

                ' ID objednávky obsah VS_OBJ
                Dim oOrderNumber As String = X(oElemHeader, "ce:numberOrder", nsm)
                If String.IsNullOrWhiteSpace(oOrderNumber) Then
                    ZapisLogovyRiadok("&C Chýba ce:numberOrder – preskakujem.")
                    Continue For
                End If

                ' kontrola existencie objednávky
                Dim objDoklad As OrderDocument = uow.FindObject(Of OrderDocument)(CriteriaOperator.Parse("VS_OBJ = ?", oOrderNumber))
                If objDoklad IsNot Nothing Then
                    ZapisLogovyRiadok(String.Format("&C Objednávka už existuje '{0}'.", oOrderNumber))
                    Continue For
                End If

                ' výroba objednávky
                objDoklad = New OrderDocument(uow) With {
                    .OBJ = True,
                    .VS_OBJ = oOrderNumber,
                    .Zdroj = eZdrojOBJD.ClickEshop
                }

                ' typ dokladu
                typDokladuKod = If(
                    String.IsNullOrWhiteSpace(X(oAdresaFaNode, "ce:icDph", nsm)),
                    WebObchod.ObjImpTypDokladu,
                    If(String.IsNullOrWhiteSpace(WebObchod.ObjImpTypDokladuPO), WebObchod.ObjImpTypDokladu, WebObchod.ObjImpTypDokladuPO)
                )

                ' The code is matched exactly against Kod; an unknown code skips the whole order.
                objDoklad.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod= ?", typDokladuKod))
                If objDoklad.Typ Is Nothing Then
                    ZapisLogovyRiadok(String.Format("&C Typ dokladu '{0}' nebol nájdený – preskakujem objednávku.", typDokladuKod))
                    Continue For
                End If

                ' VS
                objDoklad.VS = oOrderNumber

                ' datum vytvorenia objednávky
                Dim datumObjednavky As Date
                ' Current-culture parsing is tried first; only if it fails are the three invariant
                ' formats tried. If both fail, the value stays the default date and the check
                ' below replaces it with today's date.
                Dim datumRaw = X(oElemHeader, "ce:date", nsm)
                If Not DateTime.TryParse(datumRaw, datumObjednavky) Then
                    DateTime.TryParseExact(datumRaw,
                                           {"yyyy-MM-dd", "yyyy-MM-dd HH:mm", "yyyy-MM-ddTHH:mm:ss"},
                                           System.Globalization.CultureInfo.InvariantCulture,
                                           Globalization.DateTimeStyles.None,
                                           datumObjednavky)
                End If
                ' Comparing with Nothing tests for the default Date value, which is what remains
                ' when neither parse succeeded.
                If Date.Compare(datumObjednavky, Nothing) = 0 Then
                    datumObjednavky = Now().Date
                End If
                objDoklad.Datum = datumObjednavky

                ' FA – organizácia
                Dim oFaCompany = X(oAdresaFaNode, "ce:company", nsm)
                Dim oFaName = X(oAdresaFaNode, "ce:name", nsm)
                Dim oFaCity = X(oAdresaFaNode, "ce:city", nsm)
                Dim oFaStreet = X(oAdresaFaNode, "ce:street", nsm)
                Dim oFaZip = X(oAdresaFaNode, "ce:zip", nsm)
                Dim oFaIco = X(oAdresaFaNode, "ce:ico", nsm)
                Dim oFaDic = X(oAdresaFaNode, "ce:dic", nsm)
                Dim oFaIcDph = X(oAdresaFaNode, "ce:icDph", nsm)
                Dim oFaPhone = X(oAdresaFaNode, "ce:phone", nsm)
                Dim oFaEmail = X(oAdresaFaNode, "ce:email", nsm)
                Dim oFaCountry = X(oAdresaFaNode, "ce:countryCode", nsm)

                ' A missing country code defaults to "SK". That value drives new address
                ' countries, parameter translation and the branch comparison.
                If String.IsNullOrWhiteSpace(oFaCountry) Then oFaCountry = "SK"

                Dim organizacia As tOrganizacia = Nothing

                ' The customer is searched in three steps, each needing the same billing street,
                ' city and zip: first by ICO (first 18 characters), then by VAT ID, then by
                ' company name or person name. For example, an ICO that matches a record at a
                ' different street falls through to the VAT ID search.
                If Not String.IsNullOrWhiteSpace(oFaIco) Then
                    organizacia = uow.FindObject(Of tOrganizacia)(
                        CriteriaOperator.Parse(
                            "ICO = ? And FakturacnaAdresa.Ulica = ? And FakturacnaAdresa.Mesto = ? And FakturacnaAdresa.PSC = ?",
                            Left(oFaIco, 18), oFaStreet, oFaCity, oFaZip))
                End If

                If organizacia Is Nothing AndAlso Not String.IsNullOrWhiteSpace(oFaIcDph) Then
                    organizacia = uow.FindObject(Of tOrganizacia)(
                        CriteriaOperator.Parse(
                            "ICDPH = ? And FakturacnaAdresa.Ulica = ? And FakturacnaAdresa.Mesto = ? And FakturacnaAdresa.PSC = ?",
                            oFaIcDph, oFaStreet, oFaCity, oFaZip))
                End If

                If organizacia Is Nothing Then
                    ' Company is preferred over person name, so a private buyer without a company
                    ' is matched by their name.
                    Dim oNazov As String = If(Not String.IsNullOrWhiteSpace(oFaCompany), oFaCompany, oFaName)
                    If Not String.IsNullOrWhiteSpace(oNazov) Then
                        organizacia = uow.FindObject(Of tOrganizacia)(
                            CriteriaOperator.Parse(
                                "Nazov = ? And FakturacnaAdresa.Ulica = ? And FakturacnaAdresa.Mesto = ? And FakturacnaAdresa.PSC = ?",
                                oNazov, oFaStreet, oFaCity, oFaZip))
                    End If
                End If

                ' A new customer is created only when all three searches fail. It gets an
                ' identifier from GetMaxStringByPrefix with an empty prefix over IdOrganizacie and
                ' its sort column.
                If organizacia Is Nothing Then
                    ' výroba organizácie
                    organizacia = New tOrganizacia(uow)
                    organizacia.IdOrganizacie = DataSpolFun.GetMaxStringByPrefix(GetType(tOrganizacia), NameOf(tOrganizacia.IdOrganizacie), NameOf(tOrganizacia.IdOrganizacieSort), String.Empty, oAplikaciaData)

                    Dim nazovOrg = If(
                        Not String.IsNullOrWhiteSpace(oFaCompany),
                        oFaCompany,
                        If(Not String.IsNullOrWhiteSpace(oFaName), oFaName, "Neznámy zákazník")
                    )

                    ' The name falls back from company to person name to a fixed text. It is cut
                    ' to the database size of Nazov, or to 120 when no size is declared.
                    organizacia.Nazov = TruncToSize(Of tOrganizacia)(uow, NameOf(tOrganizacia.Nazov), nazovOrg, 120)
                    organizacia.ICO = Left(oFaIco, 18)
                    organizacia.DIC = oFaDic
                    ' The VAT ID is cut to the maximum size reported for the ICDPH property.
                    organizacia.ICDPH = Left(oFaIcDph, uow.AplikaciaDataSelneRix.GetMaxPropertySize(GetType(tOrganizacia), NameOf(tOrganizacia.ICDPH), False))

                    ' A buyer without an ICO is marked as a natural person; otherwise
                    ' PravnySubjekt keeps the value the new object starts with.
                    If String.IsNullOrEmpty(organizacia.ICO) Then
                        organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
                    End If
                Else
                    ' For an existing customer only non-blank DIC and VAT ID values overwrite
                    ' stored ones, so an order without them does not erase them.
                    If Not String.IsNullOrWhiteSpace(oFaDic) Then organizacia.DIC = oFaDic
                    If Not String.IsNullOrWhiteSpace(oFaIcDph) Then organizacia.ICDPH = oFaIcDph
                End If

                ' priradenie organizácie
                objDoklad.Organizacia = organizacia
                objDoklad.ICDPH = oFaIcDph

                ' FA
                Dim adresaFa As tAdresa = NajdiAleboVytvorAdresu(uow, organizacia, oFaCity, oFaStreet, oFaZip, oFaCountry)
                organizacia.FakturacnaAdresa = adresaFa
                objDoklad.FakturacnaAdresa = adresaFa

                ' Doručovacia adresa / prevádzka
                Dim oAdresaDodaniaNode As XmlElement = oElemHeader.SelectSingleNode("ce:partnerIdentity/ce:shipToAddress", nsm)
                ' Without a shipToAddress element the billing node is read again, so the delivery
                ' fields equal the billing fields.
                Dim oAdresaDorucenia As XmlElement = If(oAdresaDodaniaNode, oAdresaFaNode)

                Dim oDelCompany As String = X(oAdresaDorucenia, "ce:company", nsm)
                Dim oDelName As String = X(oAdresaDorucenia, "ce:name", nsm)
                Dim oDelCity As String = X(oAdresaDorucenia, "ce:city", nsm)
                Dim oDelStreet As String = X(oAdresaDorucenia, "ce:street", nsm)
                Dim oDelZip As String = X(oAdresaDorucenia, "ce:zip", nsm)
                Dim oDelPhone As String = X(oAdresaDorucenia, "ce:phone", nsm)
                Dim oDelEmail As String = X(oAdresaDorucenia, "ce:email", nsm)
                Dim oDelCountry As String = X(oAdresaDorucenia, "ce:countryCode", nsm)
                ' A missing delivery country takes the billing country, so a blank country alone
                ' never counts as a difference below.
                If String.IsNullOrWhiteSpace(oDelCountry) Then oDelCountry = oFaCountry


                ' výroba adresy
                Dim obAdresaDorucenia As tAdresa
                ' When delivery city, street and zip are all blank, the billing address object
                ' itself is reused instead of being looked up again.
                obAdresaDorucenia = If(
                    String.IsNullOrWhiteSpace(oDelCity) AndAlso String.IsNullOrWhiteSpace(oDelStreet) AndAlso String.IsNullOrWhiteSpace(oDelZip),
                    adresaFa,
                    NajdiAleboVytvorAdresu(uow, organizacia, oDelCity, oDelStreet, oDelZip, oDelCountry)
                )

                ' Billing values are taken from the address object, not the XML, so they match
                ' what is stored. The country comes from the address's state short code, falling
                ' back to the billing country from the XML.
                Dim strMestoFaktur = If(adresaFa Is Nothing, String.Empty, adresaFa.Mesto)
                Dim strUlicaFaktur = If(adresaFa Is Nothing, String.Empty, adresaFa.Ulica)
                Dim strPscFaktur = If(adresaFa Is Nothing, String.Empty, adresaFa.PSC)
                Dim strStatFaktur As String = If(adresaFa IsNot Nothing AndAlso adresaFa.Stat IsNot Nothing, adresaFa.Stat.Skratka2, oFaCountry)

                ' urči premennú VytvorPrev skrz rozdiely medzi doručovacou a fa adresou
                Dim oVytvorPrev As Boolean = (
                          oAdresaDodaniaNode IsNot Nothing AndAlso
                          (
                              (
                                  ((Not (String.IsNullOrWhiteSpace(oDelCity) AndAlso
                                         String.IsNullOrWhiteSpace(oDelStreet) AndAlso
                                         String.IsNullOrWhiteSpace(oDelZip) AndAlso
                                         String.IsNullOrWhiteSpace(oDelCompany) AndAlso
                                         String.IsNullOrWhiteSpace(oDelName) AndAlso
                                         String.IsNullOrWhiteSpace(oDelPhone))) OrElse
                                  Not String.IsNullOrWhiteSpace(oDelEmail)) _
                                  AndAlso
                                  (
                                      Not (
                                          String.Equals(oDelCity, strMestoFaktur, StringComparison.CurrentCultureIgnoreCase) AndAlso
                                          String.Equals(oDelStreet, strUlicaFaktur, StringComparison.CurrentCultureIgnoreCase) AndAlso
                                          String.Equals(oDelZip, strPscFaktur, StringComparison.CurrentCultureIgnoreCase)
                                      ) OrElse
                                      Not String.Equals(oDelCountry, strStatFaktur, StringComparison.CurrentCultureIgnoreCase)
                                  )
                              )
                          )
                      )

                ' výroba prevádzky
                Dim objPrev As tPrevadzka = Nothing
                If oVytvorPrev Then
                    ' The branch name prefers delivery company, then delivery person name, then
                    ' the customer's own name.
                    Dim nazovPrev As String = If(String.IsNullOrWhiteSpace(oDelCompany), oDelName, oDelCompany)
                    If String.IsNullOrWhiteSpace(nazovPrev) Then nazovPrev = organizacia.Nazov
                    objPrev = NajdiAleboVytvorPrevadzku(uow, organizacia, nazovPrev,
                        oDelCity, oDelStreet, oDelZip, oDelCountry, oDelPhone, oDelEmail)
                End If

                ' With a branch, the delivery address is the branch's own address. Without one,
                ' the delivery address also becomes the customer's postal address, overwriting the
                ' previous one.
                If objPrev IsNot Nothing Then
                    objDoklad.Prevadzka = objPrev
                    objDoklad.AdresaDorucenia = objPrev.FakturacnaAdresa
                Else
                    organizacia.PostovaAdresa = obAdresaDorucenia
                    objDoklad.AdresaDorucenia = obAdresaDorucenia
                End If

                ' telefón
                If Not String.IsNullOrWhiteSpace(oFaPhone) Then
                    Dim objTypTel As tTypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID= ?", eTypCisla.Mobil))
                    Dim objTelefonne As tKomunikacneCislo = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("Organizacia.Oid=? And Cislo=? And TypCisla.Oid=?", organizacia.Oid, oFaPhone, objTypTel.Oid))
                    If objTelefonne Is Nothing Then
                        objTelefonne = New tKomunikacneCislo(uow) With {
                            .TypCisla = objTypTel,
                            .Cislo = Left(oFaPhone, 50),
                            .Organizacia = organizacia
                        }
                    End If
                    organizacia.Mobil = objTelefonne
                End If

                ' email
                If Not String.IsNullOrWhiteSpace(oFaEmail) Then
                    Dim objTypMail As tTypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID= ?", eTypCisla.Mail))
                    Dim mail As tKomunikacneCislo = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("Organizacia.Oid=? And Cislo=? And TypCisla.Oid=?", organizacia.Oid, oFaEmail, objTypMail.Oid))
                    If mail Is Nothing Then
                        mail = New tKomunikacneCislo(uow) With {
                            .TypCisla = objTypMail,
                            .Cislo = Left(oFaEmail, 50),
                            .Organizacia = organizacia
                        }
                    End If
                    organizacia.Mail = mail
                End If

                ' poznámka
                Dim adresa As String = X(oElemHeader, "ce:note", nsm)
                ' The header note is trimmed and converted to RTF before being stored; a blank
                ' note leaves Poznamka untouched.
                If Not String.IsNullOrWhiteSpace(adresa) Then
                    objDoklad.Poznamka = Retazce.Text2Rtf(adresa.Trim())
                End If

                objDoklad.CisloWebObchodu = WebObchod.ClickEshopIdProjektu

                ' Only when the Daldavan flag is on, the order state is set to the first state
                ' whose description contains "Nová" or "nová"; when none matches, StavOD is left
                ' as it was.
                If oAplikaciaData.SpolocneAppData.Daldavan Then
                    Dim stavOD As tStavOD = Nothing
                    stavOD = uow.FindObject(Of tStavOD)(CriteriaOperator.FromLambda(Of tStavOD)(Function(s) s.Popis.Contains("Nová") OrElse s.Popis.Contains("nová")))
                    If stavOD IsNot Nothing Then
                        objDoklad.StavOD = stavOD
                    End If
                End If

                ' vypnutie výpočtu cien (importované sú s DPH → následne sa vypočíta a upraví aj bez Dph)
                objDoklad.CenyNaKarte = New CenyNaKarte(False) With {
                    .PotlacitNastavenieGridu = True,
                    .NechcemCennik = True
                }

                ' =====================================================
                '  ciele premenných
                ' =====================================================
                Dim oZapornaDopravaHodnota As Decimal = 0
                Dim oKladnaDopravaHodnota As Decimal = 0
                Dim polozkyImportovane As Boolean = False


                ' =====================================================
                '  mena
                ' =====================================================
                Dim currency = X(oElemHeader, "ce:currencySymbol", nsm)
                If Not String.IsNullOrWhiteSpace(currency) Then

                    ' Only four symbols are mapped to codes; any other value is used as given. The
                    ' comparison trims and upper-cases both sides, so "€" becomes "EUR" and " usd"
                    ' matches a stored "USD".
                    Select Case currency
                        Case "Ft" : currency = "HUF"
                        Case "Lei" : currency = "RON"
                        Case "Kč" : currency = "CZK"
                        Case "€" : currency = "EUR"
                    End Select

                    Dim objMena As tMena =
                        uow.FindObject(Of tMena)(CriteriaOperator.Parse("Upper(Trim(KodMeny)) = ?", currency.Trim().ToUpper()))
                    objDoklad.Mena = objMena

                    ' An unknown currency leaves Mena as Nothing and Kurz untouched; item prices
                    ' then go through the domestic-currency branch below.
                    If objDoklad.Mena Is Nothing Then
                        ' Mena neexistuje -> použije sa predvolená mena dokladu
                        ZapisLogovyRiadok(String.Format("&C Mena '{0}' nie je v systéme definovaná, použije sa predvolená mena.", currency))
                    Else
                        ' Kurz k dátumu dokladu
                        Dim datumKurzu As Date = objDoklad.Datum
                        ' The rate for the order date is read. If it is zero, the exchange-rate
                        ' list is loaded for one day and the rate is read again; if it is still
                        ' zero, 1 is used and logged, so Kurz is never zero once a currency is
                        ' found.
                        Dim kurz As Decimal = objDoklad.Mena.DajKurzPreDatum(datumKurzu)

                        If kurz = 0 Then
                            AppData.SpolocneAppDataSelneRix.NacitajKurzListok(ReadKLFromECB.eRozsahStiahnutiaECB.Den1)
                            kurz = objDoklad.Mena.DajKurzPreDatum(datumKurzu)
                        End If

                        If kurz = 0 Then
                            ' Fallback: kurz 1:1, aby neostala nula
                            kurz = 1D
                            ZapisLogovyRiadok(String.Format("&C Pre menu '{0}' nie je definovaný kurz k dátumu {1:d}, použije sa predvolený kurz 1.", currency, datumKurzu))
                        End If

                        objDoklad.Kurz = kurz
                        ' Marks the document as entered in foreign currency, matching the branch
                        ' below that fills the Cm… price fields.
                        objDoklad.ZadavatVCudzejMene = True
                    End If
                End If

                ' =====================================================
                '  polozky
                ' =====================================================
                If itemsNode IsNot Nothing Then
                    Dim items As XmlNodeList =
                        itemsNode.SelectNodes("ce:orderItem", nsm)

                    Dim cisloKarty As String = Nothing
                    ' Each orderItem element becomes one document line. Shipping (DLVR…, DOP…) and
                    ' payment (PAY…, COD) lines are imported like goods and only also summed into
                    ' the two transport totals.
                    For Each itemNode As XmlElement In items

                        polozkyImportovane = True

                        ' vlastnosti položky
                        Dim polId As String = X(itemNode, "ce:code", nsm).Trim()
                        Dim nazov As String = X(itemNode, "ce:text", nsm)
                        ' Quantity, unit price and VAT percent go through Dec, so unreadable or
                        ' missing numbers become 0.
                        Dim mnozstvo As Decimal = Dec(X(itemNode, "ce:quantity", nsm))
                        Dim cena As Decimal = Dec(X(itemNode, "ce:unitPrice", nsm))
                        Dim vat As Decimal = Dec(X(itemNode, "ce:vat", nsm))

                        ' ===== aktuálny spôsob s produktovými číslami =====

                        ' 🆕 kompatibilita s ClickEshopom 3
                        ' zablokovanie medzier kvoli importu z clickeshopu
                        If polId.Contains(" ") Then
                            Dim msg As String = $"ClickEshop import - položka {polId} z objednávky {oOrderNumber} sa nedokázala naimportovať - číslo produktu nemôže obsahovať medzery (skontrolujte medzery medzi číslom a pomlčkou pred parametrami a prípadne ju v eshope odstráňte)"
                            Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & msg)
                        End If

                        If polId.StartsWith("DLVR", StringComparison.OrdinalIgnoreCase) OrElse
                           polId.StartsWith("DOP", StringComparison.OrdinalIgnoreCase) Then
                            ' Doprava
                            oKladnaDopravaHodnota += cena
                        ElseIf polId.StartsWith("PAY", StringComparison.OrdinalIgnoreCase) OrElse
                               polId.Equals("COD", StringComparison.OrdinalIgnoreCase) Then
                            ' Poplatky – môžu byť záporné pri slevách
                            If cena >= 0 Then
                                ' Both branches add the absolute value; a payment line of -3 adds
                                ' 3, the same as one of 3.
                                oZapornaDopravaHodnota += cena
                            Else
                                oZapornaDopravaHodnota += (cena * (-1))
                            End If
                        End If

                        ' pridanie spôsobu platby
                        If polId.Equals("COD", StringComparison.OrdinalIgnoreCase) Then
                            objDoklad.FormaUhrady = eFormaUhrady.DOB
                        Else
                            objDoklad.PF = True
                            objDoklad.VS = objDoklad.VS_OBJ
                        End If

                        ' The card number is the code up to the first hyphen, so "ABC-RED" and
                        ' "ABC-BLUE" both map to card "ABC" and differ only in Tag3 and
                        ' parameters.
                        cisloKarty = HladajAjPribuzneKarty(polId)

                        ' The InTransaction searches also see catalogues and cards created by
                        ' earlier items of this order that are not yet committed, so two variants
                        ' of one product share one new card.
                        Dim karta As tKarta = uow.FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("(Katalog.Cislo = ?) And (Sklad.Cislo = ?)", cisloKarty, sklad))
                        Dim Katalog As tKatalog = uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Cislo = ?", cisloKarty))
                        If karta Is Nothing Then
                            If Katalog Is Nothing Then
                                Katalog = New tKatalog(uow)
                                Katalog.Cislo = cisloKarty
                                ' A new catalogue entry is named with the item text cut at its
                                ' first comma outside parentheses, or with the card number when
                                ' the text is blank, then limited to the column size.
                                Katalog.Nazov = TruncToSize(Of tKatalog)(uow, NameOf(tKatalog.Nazov), If(String.IsNullOrWhiteSpace(nazov), cisloKarty, VratSkratenyNazov(nazov)), 120)
                            End If

                            ' A missing card is created as a stock card in the configured
                            ' warehouse and tagged with a service note. It is logged with the
                            ' warehouse number, which is blank when that warehouse was not found.
                            karta = New tKartaSkladova(uow)
                            karta.Katalog = Katalog
                            karta.Sklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo = ?", sklad))
                            karta.ServisnaSprava = "Zavedená IMPORT ClickEshop"
                            ZapisLogovyRiadok(String.Format("&C Nenájdená karta {0}, sklad {1}", cisloKarty, karta.Sklad?.Cislo))

                        End If

                        ' pripojenie položky na objednávku
                        Dim poloz As New tPolOPF(uow)
                        poloz.DokladOPF = objDoklad
                        poloz.ImportPolOPF = New tPolOPF(uow)

                        ' vlastnosti položky
                        poloz.SkladKarta = karta
                        poloz.MJ = karta?.Katalog?.MJ
                        ' Quantity 0 becomes 1, and a negative price turns the quantity negative:
                        ' quantity 2 at price -5 gives -2; quantity 0 at price 10 gives 1. The
                        ' price itself is stored as a positive value below.
                        poloz.Vydaj = If(mnozstvo = 0, 1, mnozstvo) * If(cena < 0, -1, 1)
                        ' Poznamka and Tag keep the full item text, while Nazov gets the shortened
                        ' text, limited to the column size.
                        poloz.Poznamka = Retazce.Text2Rtf(If(String.IsNullOrWhiteSpace(nazov), karta?.Katalog?.Nazov, nazov))
                        poloz.Tag = If(String.IsNullOrWhiteSpace(nazov), karta?.Katalog?.Nazov, nazov)
                        Dim skratenyNazov As String = If(String.IsNullOrWhiteSpace(nazov), karta?.Katalog?.Nazov, VratSkratenyNazov(nazov))
                        poloz.Nazov = TruncToSize(Of tPolOPF)(uow, NameOf(tPolOPF.Nazov), skratenyNazov, 120)

                        ' The price settings take the warehouse of the item being processed, so
                        ' after the loop they hold the last item's warehouse.
                        objDoklad.CenyNaKarte.OidSkladu = karta?.Sklad?.Oid
                        objDoklad.CenyNaKarte.SkladNeviazany = karta?.Sklad?.Neviazany

                        ' TAG2 = Nazov + stlpce ostatné k parametrami v SK (vo viacerých jazykoch CZ, HU, RO) bez zoznamov, pre kontinuitu s Ine Jazyky, a kód položky
                        poloz.Tag2 = skratenyNazov & " "
                        ' Tag3 keeps everything after the first hyphen, so "ABC-RED-XL" gives
                        ' "RED-XL".
                        poloz.Tag3 = VratSubKod(polId)

                        ' Parameter order numbers start at 1 for the parsed parameters and
                        ' continue through the catalogue parameters copied afterwards.
                        Dim newPoradieIndex As Integer = 0

                        ' 🔁 doplnenie katalógových parametrov podľa IneJazyky
                        If Not String.IsNullOrWhiteSpace(nazov) AndAlso Katalog IsNot Nothing Then
                            Dim hodnotyNazvu = ParsujTextPreParametre(nazov)

                            For Each parameterParse In hodnotyNazvu.Item2
                                newPoradieIndex += 1
                                ' The billing country is passed as the language of the parameter
                                ' texts; "SK", "SVK" or blank means the names are already Slovak.
                                UlozParametrePolozky(uow, poloz, parameterParse.Key, parameterParse.Value, oFaCountry, objDoklad, lClickNeznmPolozky, newPoradieIndex)
                            Next
                        End If

                        ' je nutné kopírovať aj ostatné parametre v SK
                        SkopirujVsetkyParametreZKatalogu(uow, poloz, newPoradieIndex)

                        ' The VAT rate is matched by exact percentage; if none matches, the first
                        ' rate returned by the query is used.
                        poloz.DphSadzba =
                            uow.Query(Of VatRate)().
                                FirstOrDefault(Function(s) s.Percento = vat)

                        ' ak nenájde, vezme prvú
                        If poloz.DphSadzba Is Nothing Then
                            poloz.DphSadzba =
                                uow.Query(Of VatRate)().
                                    Select(Function(s) s).
                                    FirstOrDefault()
                        End If

                        ' pri pôvodnom type dokladu nastav DPH z FA inak DPH tuzemsko
                        If objDoklad?.Typ?.TypPohybu?.Kod = 419 AndAlso Not String.IsNullOrEmpty(oFaIcDph) Then
                            poloz.DphSadzba =
                                uow.Query(Of VatRate)().
                                    FirstOrDefault(Function(s) s.Percento = 0)
                        End If

                        ' doklad s cenami s DPH aby sa ceny zhora zaokruhlovali a korektne spocitali celkove
                        objDoklad.DphVypocet = eDphVypocet.Zhora

                        ' The branch is chosen by the document state: a zero rate, then domestic
                        ' or no currency, then foreign currency. In every branch the gross price
                        ' is stored as a positive value and the net price is calculated from it.
                        If objDoklad.Kurz = 0 Then
                            ZapisLogovyRiadok(String.Format("&C Kurz je 0 pre menu {0}, v pripade ak je mena iná ako EUR, nebude prepočítaná správne.", objDoklad.Mena?.KodMeny))

                            ' vždy prídu ceny s dph
                            poloz.CenaDph = If(cena >= 0, cena, cena * (-1))
                            PrepoctyOasis.VypocitajCenyZhora(poloz.CenaBezDph, poloz.CenaDph, poloz.DphSadzba, eCharakterCeny.Kombinovaná, poloz.ZaokruhlenieCien())

                        ElseIf objDoklad.Mena Is Nothing OrElse objDoklad.Mena.KodMeny = "EUR" Then
                            ' do vedomej ceny iba vtedy ak ide do EUR

                            ' vždy prídu ceny s dph
                            poloz.CenaDph = If(cena >= 0, cena, cena * (-1))
                            PrepoctyOasis.VypocitajCenyZhora(poloz.CenaBezDph, poloz.CenaDph, poloz.DphSadzba, eCharakterCeny.Kombinovaná, poloz.ZaokruhlenieCien())

                        Else
                            ' vždy prídu ceny s dph
                            poloz.CmCenaDph = If(cena >= 0, cena, cena * (-1))
                            ' In foreign currency the gross and net prices go into the Cm… fields
                            ' with the foreign rounding, and the domestic net price is converted
                            ' from the foreign net with the document rate.
                            PrepoctyOasis.VypocitajCenyZhora(poloz.CmCenaBezDph, poloz.CmCenaDph, poloz.DphSadzba, eCharakterCeny.Kombinovaná, poloz.ZaokruhlenieCienCM())

                            ' cena bez DPH v domácej mene sa prepočíta z cudzej meny kurzom dokladu
                            poloz.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(poloz.CmCenaBezDph, objDoklad.Kurz)

                        End If
                        ' Each line is recalculated right after its prices are set, before the
                        ' next item is read.
                        poloz.Prepocet()
                    Next
                End If

                ' An order whose orderDetail is missing or has no orderItem elements is logged and
                ' not committed in this iteration.
                If Not polozkyImportovane Then
                    ZapisLogovyRiadok("&C Neimportované, v objednávke nie sú žiadne položky.")
                    Continue For
                End If

                ' The document totals are recalculated once, after all lines exist.
                objDoklad.Prepocet()

                Dim hneZalohuj = True
                ' Called once per imported order with hneZalohuj set to True; when it returns a
                ' file, that file's full path is stored as the document's source, and any recorded
                ' import errors add a service note.
                Dim zdrojovySubor = PrelozXMLSuborDoZalohy(hneZalohuj)

                If zdrojovySubor IsNot Nothing Then
                    If BolaChybaNejaka > 0 Then
                        objDoklad.ServisnaSprava = "Pri importe XML vznikli problémy, viď. priebeh"
                    End If
                    objDoklad.ZdrojovySubor = zdrojovySubor.FullName
                End If

                ' Committing per order makes each imported order independent of failures in later
                ' orders of the same file.
                uow.CommitChanges()
            Next
        End Using
    End Sub

    '--- pomocka: bezpečne vezme text z podstromu
    Private Function X(root As XmlElement, xpath As String, nsm As XmlNamespaceManager) As String
        If root Is Nothing Then Return String.Empty
        Dim n = root.SelectSingleNode(xpath, nsm)
        Return If(n Is Nothing, String.Empty, n.InnerText.Trim())
    End Function

    ''' <summary>
    ''' Returns the code up to the first hyphen: "ABC-RED-XL" gives "ABC", a code without a hyphen
    ''' comes back unchanged, and a blank code gives Nothing.
    ''' </summary>
    Public Function HladajAjPribuzneKarty(ByVal cisloKarty As String) As String
        ' kontrola na prázdny vstup
        If String.IsNullOrWhiteSpace(cisloKarty) Then
            Return Nothing
        End If

        ' rozdelí na čast pred prvou pomlčkou
        Dim casti() As String = cisloKarty.Split("-"c)

        ' vezmi len prvú časť
        Dim hlavnačast As String = casti(0)

        ' návrat výsledku
        Return hlavnačast
    End Function

    ''' <summary>
    ''' Splits into at most two parts, so only the first hyphen separates: "ABC-RED-XL" gives
    ''' "RED-XL", and "ABC" gives an empty string.
    ''' </summary>
    Public Function VratSubKod(ByVal code As String) As String
        If String.IsNullOrWhiteSpace(code) Then Return String.Empty
        Dim parts() As String = code.Split({"-"}, 2, StringSplitOptions.None)
        If parts.Length > 1 Then
            Return parts(1).Trim()
        End If
        Return String.Empty
    End Function

    '--- pomocka: konvertuje na Decimal v invariantnej kultúre, fallback na default
    Private Function Dec(s As String) As Decimal
        Dim d As Decimal
        If Decimal.TryParse(s, System.Globalization.NumberStyles.Any, System.Globalization.CultureInfo.InvariantCulture, d) Then Return d
        If Decimal.TryParse(s, d) Then Return d
        Return 0D
    End Function

    ' --- helpery: adresa a prevádzka ---
    Private Function NajdiAleboVytvorAdresu(uow As UnitOfWorkSelneRix, org As tOrganizacia, mesto As String, ulica As String, psc As String, statSkratka2 As String) As tAdresa
        ' Addresses are matched only within the given customer, by city, street and zip. The
        ' country is applied only when a new address is created, and an unknown two-letter code
        ' creates a new state record holding just that code.
        Dim adr As tAdresa = uow.FindObject(Of tAdresa)(CriteriaOperator.Parse("Organizacia.Oid=? And Mesto=? And Ulica=? And PSC=?", org.Oid, mesto, ulica, psc))
        If adr Is Nothing Then
            adr = New tAdresa(uow) With {.Organizacia = org, .Mesto = mesto, .Ulica = ulica, .PSC = psc}
            Dim stat As tStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2 = ?", statSkratka2))
            If stat Is Nothing Then stat = New tStat(uow) With {.Skratka2 = statSkratka2}
            adr.Stat = stat
        End If
        Return adr
    End Function

    Private Function NajdiAleboVytvorPrevadzku(uow As UnitOfWorkSelneRix, org As tOrganizacia, nazov As String, mesto As String, ulica As String, psc As String, statSkratka2 As String, telefon As String, email As String) As tPrevadzka
        ' A branch is matched by customer, name and its billing street, city and zip. A new branch
        ' gets its own new address, added to its address list, and is added to the customer's
        ' branches.
        Dim prev As tPrevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Organizacia.Oid=? And Nazov=? And FakturacnaAdresa.Ulica=? And FakturacnaAdresa.Mesto=? And FakturacnaAdresa.PSC=?", org.Oid, nazov, ulica, mesto, psc))
        If prev Is Nothing Then
            prev = New tPrevadzka(uow) With {.Organizacia = org}
            prev.Nazov = TruncToSize(Of tPrevadzka)(uow, NameOf(tPrevadzka.Nazov), nazov, 120)

            Dim adrPrev As tAdresa = New tAdresa(uow) With {.Ulica = ulica, .Mesto = mesto, .PSC = psc, .Prevadzka = prev}
            Dim stat As tStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse("Skratka2 = ?", statSkratka2))
            If stat Is Nothing Then stat = New tStat(uow) With {.Skratka2 = statSkratka2}
            adrPrev.Stat = stat
            prev.FakturacnaAdresa = adrPrev
            prev.Adresy.Add(adrPrev)
            org.Prevadzky.Add(prev)
        End If

        ' Phone and email are added to the branch's communication list only when no record with
        ' the same branch, number and type exists, for existing branches as well as new ones.
        ' Stored values are cut to 50 characters.
        If Not String.IsNullOrWhiteSpace(telefon) Then
            Dim objTypTel As tTypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID= ?", eTypCisla.Mobil))
            Dim objTelefonne As tKomunikacneCislo = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("Prevadzka.Oid=? And Cislo=? And TypCisla.Oid=?", prev.Oid, telefon, objTypTel.Oid))
            If objTelefonne Is Nothing Then
                objTelefonne = New tKomunikacneCislo(uow) With {
                    .TypCisla = objTypTel,
                    .Cislo = Left(telefon, 50),
                    .Prevadzka = prev
                }
                prev.KomunikacnyZoznam.Add(objTelefonne)
            End If
        End If

        If Not String.IsNullOrWhiteSpace(email) Then
            Dim objTypMail As tTypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID= ?", eTypCisla.Mail))
            Dim mail As tKomunikacneCislo = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("Prevadzka.Oid=? And Cislo=? And TypCisla.Oid=?", prev.Oid, email, objTypMail.Oid))
            If mail Is Nothing Then
                mail = New tKomunikacneCislo(uow) With {
                    .TypCisla = objTypMail,
                    .Cislo = Left(email, 50),
                    .Prevadzka = prev
                }
                prev.KomunikacnyZoznam.Add(mail)
            End If
        End If

        Return prev
    End Function


    ''' <summary>
    ''' Splits on commas that are outside parentheses. The first part is the name, and each later
    ''' part is split at its first colon into key and value. "Shirt (cotton, 100%), Color: Red, XL"
    ''' gives name "Shirt (cotton, 100%)" with ("Color", "Red") and ("XL", "").
    ''' </summary>
    Private Function ParsujTextPreParametre(ByVal s As String) As (Nazov As String, Parametre As List(Of KeyValuePair(Of String, String)))
        Dim polozky As New List(Of String)
        Dim buffer As New System.Text.StringBuilder
        Dim zatvorky As Integer = 0

        For i = 0 To s.Length - 1
            Dim c = s(i)
            If c = "("c Then
                zatvorky += 1
                buffer.Append(c)
            ElseIf c = ")"c Then
                ' An unmatched closing parenthesis cannot push the depth below zero, so later
                ' commas still split.
                zatvorky = Math.Max(0, zatvorky - 1)
                buffer.Append(c)
            ElseIf c = ","c AndAlso zatvorky = 0 Then
                Dim part = buffer.ToString.Trim
                If part.Length > 0 Then polozky.Add(part)
                buffer.Clear()
            Else
                buffer.Append(c)
            End If
        Next

        Dim lastPart = buffer.ToString.Trim
        If lastPart.Length > 0 Then polozky.Add(lastPart)

        Dim nazov = If(polozky.Count > 0, polozky(0).Trim, String.Empty)
        Dim parametre As New List(Of KeyValuePair(Of String, String))

        For i = 1 To polozky.Count - 1
            Dim p = polozky(i).Trim
            If p.Length = 0 Then Continue For

            Dim idx = p.IndexOf(":"c)
            ' A colon in first position does not split, so ":x" becomes a key ":x" with an empty
            ' value.
            If idx > 0 Then
                Dim key = p.Substring(0, idx).Trim
                Dim val = p.Substring(idx + 1).Trim
                parametre.Add(New KeyValuePair(Of String, String)(key, val))
            Else
                parametre.Add(New KeyValuePair(Of String, String)(p, String.Empty))
            End If
        Next

        Return (nazov, parametre)
    End Function

    ''' <summary>
    ''' Resolves the Slovak parameter name, finds or creates the parameter definition, then either
    ''' updates the value on the line's existing parameter or adds a new one with the given order
    ''' number. Only a newly added parameter is appended to Tag2.
    ''' </summary>
    Private Sub UlozParametrePolozky(uow As UnitOfWorkSelneRix,
                                         polozka As tPolOPF,
                                         parameterNazov As String,
                                         parameterHodnota As String,
                                         stat As String,
                                         objednavka As tDokladOPF, poznList As List(Of String), poradie As Integer)

        ' Účel: vytvoriť alebo aktualizovať k položke parameter typu Zoznam tak, 
        ' aby sa do textu zoznamu doplnil slovenský text ku hodnote súčasného jazyka(podľa stat).

        If polozka Is Nothing Then Exit Sub
        ' Exits only when both name and value are blank; a value without a name is still
        ' processed, under a blank parameter name.
        If String.IsNullOrWhiteSpace(parameterNazov) AndAlso String.IsNullOrWhiteSpace(parameterHodnota) Then Exit Sub

        Dim katalog As tKatalog = polozka.Katalog
        If katalog Is Nothing Then katalog = polozka.SkladKarta?.Katalog

        If katalog Is Nothing Then
            ZapisLogovyRiadok("&C Položka nemá dostupný katalóg – preskakujem ukladanie parametrov.")
        Else
            Dim skParameter As String = String.Empty

            ' Ak existuje zodpovedajúci zoznam v SF.
            If Not String.IsNullOrWhiteSpace(parameterNazov) Then
                ' prioritne presná zhoda podľa predaného názvu vo všetkých jazykoch
                Dim someParams As New XPCollection(Of tParameterPolozka)(uow, CriteriaOperator.Parse("ParameterIneJazyky Is Not Null AND Contains(ParameterIneJazyky, ?)", parameterNazov))
                Dim exactParam As tParameterPolozka = someParams.Cast(Of tParameterPolozka)().
                                                      FirstOrDefault(Function(p) HasExactForeignName(p.ParameterIneJazyky, parameterNazov))
                If exactParam IsNot Nothing Then
                    skParameter = exactParam.Parameter
                End If
            End If

            ' For Slovak or blank country the incoming name is used directly; otherwise the Slovak
            ' name found above is used, which stays an empty string when no foreign name matched.
            Dim zjednotenyParameter As String = If(
            stat = "SK" OrElse stat = "SVK" OrElse stat = "", parameterNazov, skParameter)

            Dim existujuciParameter As tParameterPolozka = Nothing

            ' The definition is looked up first among the catalogue's own parameters, then among
            ' all parameter definitions by name; when both fail, a new text-type definition is
            ' created.
            If (Not katalog Is Nothing) AndAlso (katalog.Parametre.Count > 0) Then
                ' A. podľa Parameter = ?
                Dim zKatalogu = katalog.Parametre.Cast(Of tKatalogParameter)().
                                FirstOrDefault(Function(kp) kp.Parameter IsNot Nothing AndAlso kp.Parameter.Parameter = zjednotenyParameter)

                If zKatalogu IsNot Nothing Then
                    existujuciParameter = zKatalogu.Parameter
                End If
            End If


            ' B. podľa Parameter = ? katalog prázdny, ale karta existuje
            If existujuciParameter Is Nothing Then
                existujuciParameter = uow.FindObject(Of tParameterPolozka)(CriteriaOperator.Parse("Parameter = ? ", zjednotenyParameter))
            End If

            ' C. vytvorenie parametra
            If existujuciParameter Is Nothing Then
                existujuciParameter = New tParameterPolozka(uow) With {.Typ = eParameterTyp.Text, .Parameter = zjednotenyParameter}
            End If

            ' Only list-type definitions (single or multiple values from a list) have their value
            ' translated; a text-type value is stored as given.
            Dim kurzorTyp As eParameterTyp = existujuciParameter.Typ

            ' Nájdi v položke (alebo vytvor) tKatalogParameter pre daný názov parametra
            Dim existujutKatalogParameter As Boolean = polozka.Parametre.Cast(Of tKatalogParameter)().
                                                       Any(Function(p) p.Parameter?.Oid = existujuciParameter.Oid)

            If existujutKatalogParameter Then
                Dim kParameter As tKatalogParameter = polozka.Parametre.Cast(Of tKatalogParameter).FirstOrDefault(Function(p) p.Parameter?.Oid = existujuciParameter.Oid)

                If kParameter IsNot Nothing Then
                    If parameterHodnota IsNot Nothing AndAlso (kurzorTyp = eParameterTyp.HodnotaZoZoznamu OrElse kurzorTyp = eParameterTyp.ViacHodnotZoZoznamu) Then
                        ' Every definition whose foreign list text contains the value is tried,
                        ' and the first one that yields a Slovak value at the same list position
                        ' wins; otherwise the foreign value is stored unchanged.
                        Dim parametre As New XPCollection(Of tParameterPolozka)(uow, CriteriaOperator.Parse("Zoznam Is Not Null AND ZoznamIneJazyky Is Not Null AND Contains(ZoznamIneJazyky, ?)", parameterHodnota))
                        Dim translatedWithParam = (From p In parametre.Cast(Of tParameterPolozka)()
                                                   Select Rec = p, Sk = TranslateForeignValueToSK(p.Zoznam, p.ZoznamIneJazyky, parameterHodnota)).
                                                  FirstOrDefault(Function(x) x.Sk IsNot Nothing)
                        If translatedWithParam IsNot Nothing Then
                            kParameter.Hodnota = translatedWithParam.Sk
                        Else
                            kParameter.Hodnota = parameterHodnota
                        End If
                    Else
                        kParameter.Hodnota = parameterHodnota
                    End If
                End If
            Else

                Dim parameter As New tKatalogParameter(uow) With {
                .PolObj = polozka,
                .Parameter = existujuciParameter,
                .Poradie = poradie
                }

                If parameterHodnota IsNot Nothing AndAlso (kurzorTyp = eParameterTyp.HodnotaZoZoznamu OrElse kurzorTyp = eParameterTyp.ViacHodnotZoZoznamu) Then
                    Dim parametre As New XPCollection(Of tParameterPolozka)(uow, CriteriaOperator.Parse("Zoznam Is Not Null AND ZoznamIneJazyky Is Not Null AND Contains(ZoznamIneJazyky, ?)", parameterHodnota))
                    Dim translatedWithParam = (From p In parametre.Cast(Of tParameterPolozka)()
                                               Select Rec = p, Sk = TranslateForeignValueToSK(p.Zoznam, p.ZoznamIneJazyky, parameterHodnota)).
                                              FirstOrDefault(Function(x) x.Sk IsNot Nothing)
                    If translatedWithParam IsNot Nothing Then
                        parameter.Hodnota = translatedWithParam.Sk
                    Else
                        parameter.Hodnota = parameterHodnota
                    End If
                Else
                    parameter.Hodnota = parameterHodnota
                End If

                polozka.Tag2 &= zjednotenyParameter & "=" & parameter.Hodnota & "; "
                polozka.Parametre.Add(parameter)
            End If
        End If
    End Sub

    ' skopíruje všetky parametre z katalogu k položke, ak tam ešte nie sú (okrem tých hodnôt ktore boli pri parsovaní textu namapovane zo zoznamov)
    Private Sub SkopirujVsetkyParametreZKatalogu(uow As UnitOfWorkSelneRix, polozka As tPolOPF, ByRef poradieIndex As Integer)

        If polozka Is Nothing Then Exit Sub

        Dim katalog As tKatalog = polozka.Katalog
        If katalog Is Nothing Then katalog = polozka.SkladKarta?.Katalog

        If katalog Is Nothing OrElse katalog.Parametre.Count = 0 Then Exit Sub

        For Each p As tKatalogParameter In katalog.Parametre
            If p.Parameter Is Nothing Then Continue For

            If polozka.Parametre.Cast(Of tKatalogParameter)().Any(Function(kp) kp.Parameter IsNot Nothing AndAlso kp.Parameter?.Oid = p.Parameter?.Oid) Then
                ' Ak parameter už existuje, hodnotu nemeníme
                Continue For
            End If

            ' poradieIndex is ByRef so numbering continues after the parsed parameters: with two
            ' parsed parameters, the next copied one gets 3, the one after it 4.
            poradieIndex += 1

            Dim param As New tKatalogParameter(uow) With {
                .PolObj = polozka,
                .Parameter = p.Parameter,
                .Hodnota = p.Hodnota,
                .Poradie = poradieIndex
            }
            polozka.Parametre.Add(param)
        Next
    End Sub

    ''' <summary>
    ''' Entries are separated by ";", and each is compared by the text after its first ":" (or the
    ''' whole entry when there is no colon), trimmed and ignoring case. "CZ:Barva;HU:Szín" matches
    ''' "barva".
    ''' </summary>
    Private Function HasExactForeignName(ineJazyky As String, foreignName As String) As Boolean
        If String.IsNullOrWhiteSpace(ineJazyky) OrElse String.IsNullOrWhiteSpace(foreignName) Then
            Return False
        End If

        Dim entries() As String = ineJazyky.Split(";"c)

        For Each e As String In entries
            Dim ent As String = e.Trim()

            If ent.Length = 0 Then
                Continue For
            End If


            Dim idx As Integer = ent.IndexOf(":"c)
            Dim fname As String

            If idx >= 0 Then
                fname = ent.Substring(idx + 1)
            Else
                fname = ent
            End If

            fname = fname.Trim()

            ' presná zhoda (bez ohľadu na veľkosť písma)
            If String.Equals(fname, foreignName, StringComparison.CurrentCultureIgnoreCase) Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Each block starts with "#", a two-letter code and a colon, and runs to the next "#".
    ''' "#CZ:Červená;Modrá#HU:Piros;Kék" gives CZ to [Červená, Modrá] and HU to [Piros, Kék]. A
    ''' repeated code keeps its last block.
    ''' </summary>
    Private Function ParseLangBlocks(zoznamIneJazyky As String) As Dictionary(Of String, List(Of String))
        ' Vráti: kód jazyka (UPPER) -> zoznam hodnôt v tom jazyku (trim, bez prázdnych)
        Dim result As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
        If String.IsNullOrWhiteSpace(zoznamIneJazyky) Then Return result
        Dim re As New System.Text.RegularExpressions.Regex("#(?<lang>[A-Za-z]{2}):(?<vals>[^#]*)", System.Text.RegularExpressions.RegexOptions.Singleline)
        For Each m As System.Text.RegularExpressions.Match In re.Matches(zoznamIneJazyky)
            Dim lang As String = m.Groups("lang").Value.Trim.ToUpperInvariant
            Dim valsRaw() As String = m.Groups("vals").Value.Split(";"c)
            Dim vals As List(Of String) = valsRaw.Select(Function(s) s.Trim).Where(Function(s) s <> String.Empty).ToList
            result(lang) = vals
        Next
        Return result
    End Function

    ''' <summary>
    ''' Languages are searched in dictionary order, and the first list containing the value wins. A
    ''' match ignores case, and also ignores spaces on both sides, so "Light Blue" matches
    ''' "LightBlue".
    ''' </summary>
    Private Function FindIndexInAnyLanguage(blocks As Dictionary(Of String, List(Of String)), foreignValue As String, ByRef foundLang As String) As Integer
        foundLang = Nothing
        If String.IsNullOrWhiteSpace(foreignValue) Then Return -1
        Dim norm As String = foreignValue.Trim
        For Each kvp In blocks
            Dim lst = kvp.Value
            Dim idx = lst.FindIndex(Function(v) String.Equals(v, norm, StringComparison.CurrentCultureIgnoreCase) OrElse String.Equals(v.Replace(" ", ""), norm.Replace(" ", ""), StringComparison.CurrentCultureIgnoreCase))
            If idx >= 0 Then
                foundLang = kvp.Key
                Return idx
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Returns the Slovak list entry at the position where the value was found in any foreign list.
    ''' With SK "Červená;Modrá" and HU [Piros, Kék], "kék" is found at position 1 and gives "Modrá"
    ''' with detectedLang "HU".
    ''' </summary>
    Public Function TranslateForeignValueToSK(skZoznam As String, zoznamIneJazyky As String, foreignValue As String, Optional ByRef detectedLang As String = Nothing) As String
        ' Logika:
        ' 1. Parsuje SK zoznam hodnôt (Hodnota1;Hodnota2...) – môže obsahovať prázdne položky.
        ' 2. Parsuje ZoznamIneJazyky (#CZ:...;#HU:...;#RO:...) do dictionary jazyk -> list hodnôt.
        ' 3. Hľadá zhodu foreignValue v ľubovoľnom jazyku (aj bez ohľadu na medzery).
        ' 4. Ak nájde index i, vezme SK hodnotu na rovnakom indexe.
        ' 5. Vráti SK hodnotu na indexe, alebo Nothing ak neexistuje.
        detectedLang = Nothing
        If String.IsNullOrWhiteSpace(skZoznam) OrElse String.IsNullOrWhiteSpace(zoznamIneJazyky) Then Return Nothing

        ' Spracuj SK zoznam do listu (môže obsahovať prázdne)
        Dim skValues As List(Of String) = skZoznam.Split(";"c).Select(Function(s) s.Trim).ToList

        ' Spracuj ostatné jazyky
        Dim blocks = ParseLangBlocks(zoznamIneJazyky)

        ' Hľadaj v blokoch nie-SK jazyky
        Dim foundLang As String = Nothing
        Dim id As Integer = FindIndexInAnyLanguage(blocks, foreignValue, foundLang)
        If id < 0 Then Return Nothing

        detectedLang = foundLang

        ' Pokus o preklad na SK (index existuje)
        If id < skValues.Count Then
            Return skValues(id)
        End If

        Return Nothing
    End Function

    ' Truncates string value to SizeAttribute size from XPO metadata for given type and member.
    ' Usage: Me.TruncToSize(Of tKatalog)(uow, NameOf(tKatalog.Nazov), value, 120)
    Private Function TruncToSize(Of T As PersistentBase)(uow As UnitOfWork, memberName As String, value As String, Optional fallback As Integer = 255) As String
        ' Null or empty input is returned unchanged without reading metadata.
        If String.IsNullOrEmpty(value) Then Return value
        Dim ci As Metadata.XPClassInfo = uow.GetClassInfo(GetType(T))
        Dim mi As Metadata.XPMemberInfo = ci.FindMember(memberName)
        Dim size As Integer = fallback
        ' The fallback size applies when the member is not found or its SizeAttribute is missing
        ' or not positive; with a declared size of 100, a 130-character value is cut to its first
        ' 100 characters.
        If mi IsNot Nothing Then
            Dim a = TryCast(mi.GetAttributeInfo(GetType(SizeAttribute)), SizeAttribute)
            If a IsNot Nothing AndAlso a.Size > 0 Then size = a.Size
        End If
        If value.Length > size Then Return value.Substring(0, size)
        Return value
    End Function

    ''' <summary>
    ''' Cuts at the first comma outside parentheses and trims the result; text without such a comma
    ''' comes back trimmed, and blank text gives "".
    ''' </summary>
    Private Function VratSkratenyNazov(z As String) As String
        If String.IsNullOrWhiteSpace(z) Then Return ""

        ' robustné skratenie názvu podľa čiarky mimo zátvoriek, napr. "Produkt(á, s)è, 25g" ==> "Produkt(á, s)è"
        Dim sadaLevy As Integer = 0

        For i As Integer = 0 To z.Length - 1
            Dim char1 As Char = z(i)
            If char1 = "("c Then sadaLevy += 1
            If char1 = ")"c AndAlso sadaLevy > 0 Then sadaLevy -= 1
            If char1 = ","c AndAlso sadaLevy = 0 Then
                Return z.Substring(0, i).Trim()
            End If
        Next

        Return z.Trim()
    End Function
End Class


End Namespace
