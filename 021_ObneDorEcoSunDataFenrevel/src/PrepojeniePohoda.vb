' Imports orders from an XML data-pack export into the EcoSun data layer through the unit of work
' passed to the constructor. ImportujPohodaSubor checks and loads the file, walks every
' dataPackItem and hands each received order to VytvorObjednavkuDoslu. That method validates the
' order, finds or creates the partner organisation, its addresses, contact person, phone and
' e-mail, then builds the document and its item lines. A single PrepojeniePohodaResult is shared
' across the whole run. It counts the orders attempted, collects the documents saved and joins the
' error messages into one text.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
''' <summary>
''' Prepojenie na POHODU
''' </summary>
Public Class PrepojeniePohoda

    ''' <summary>
    ''' Unit of work that every query and every new object in this class goes through; commits and
    ''' rollbacks are done on it.
    ''' </summary>
    Dim Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Import settings: the XML path, the optional document type code and the warehouse number that
    ''' items are looked up in.
    ''' </summary>
    Dim Params As PrepojeniePohodaParametre

    ''' <summary>
    ''' Shortcut to the application data of the unit of work, used for the registry lookup and the
    ''' Velvovik setting.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return Uow.AplikaciaDataEcoSun
        End Get
    End Property

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    Public Sub New(ByVal pUow As UnitOfWorkEcoSun, ByVal pParametre As PrepojeniePohodaParametre)
        ' Both arguments are stored as given; ImportujPohodaSubor reads Params before anything
        ' else.
        Uow = pUow
        Params = pParametre
    End Sub

    ''' <summary>
    ''' Import POHODA
    ''' </summary>
    Public Function ImportujPohodaSubor() As PrepojeniePohodaResult
        ' A freshly created result has no list yet, so the list is created here, and
        ' VytvorObjednavkuDoslu can add to it without a check.
        Dim result As New PrepojeniePohodaResult
        If result.NaimportovaneZaznamy Is Nothing Then result.NaimportovaneZaznamy = New List(Of XPObjectObneDor)  ' vytvorenie inštancie zoznamu

        ' test existencie dôležítých súborov
        If Params.FullPathXML.IsEmpty Then
            ' A missing path or a missing file ends the import with only an error message, and
            ' nothing is counted.
            result.ChybaSprava = "Nie je určené XML na import"
            Return result
        End If
        If IO.File.Exists(Params.FullPathXML) = False Then
            result.ChybaSprava = $"XML neexistuje ({Params.FullPathXML})"
            Return result
        End If

        ' Načítanie XML súboru
        Dim doc As New Xml.XmlDocument
        ' Load parses the whole file, and malformed XML makes it throw out of this method.
        doc.Load(Params.FullPathXML)
        ' The prefixes used in every XPath below (dat, ord, typ, inv, adb) are bound here to the
        ' namespace URIs of the export schema, so the queries match elements by namespace and not
        ' by literal prefix.
        Dim NS As New Xml.XmlNamespaceManager(doc.NameTable)
        NS.AddNamespace("dat", "http://www.stormware.cz/schema/version_2/data.xsd")
        NS.AddNamespace("inv", "http://www.stormware.cz/schema/version_2/invoice.xsd")
        NS.AddNamespace("typ", "http://www.stormware.cz/schema/version_2/type.xsd")
        NS.AddNamespace("adb", "http://www.stormware.cz/schema/version_2/addressbook.xsd")
        NS.AddNamespace("ord", "http://www.stormware.cz/schema/version_2/order.xsd")

        ' načítanie pack items
        Dim packItems As Xml.XmlNodeList = doc.SelectNodes("dat:dataPack", NS)
        ' A document may hold several dataPack elements, and each dataPackItem within them is
        ' examined separately for an order and an invoice.
        For Each dp As Xml.XmlNode In packItems
            ' načítanie pack items
            Dim dataPackItems As Xml.XmlNodeList = dp.SelectNodes("dat:dataPackItem", NS)
            For Each dpi As Xml.XmlNode In dataPackItems

                ' organizácie
                Dim addressBooks As Xml.XmlNode = dpi.SelectSingleNode("adb:addressbook", NS)
                If Not addressBooks Is Nothing Then

                End If


                ' Objednávky
                Dim obj As Xml.XmlNode = dpi.SelectSingleNode("ord:order", NS)
                If Not obj Is Nothing Then

                    ' objednávka vyťažená
                    Select Case obj("ord:orderHeader")("ord:orderType").InnerText

                        ' The order type in the header decides the handling, and a received order
                        ' is turned into a document right away.
                        Case "receivedOrder"    ' prichádzajúca objednávka
                            VytvorObjednavkuDoslu(obj, NS, result)

                        Case "issuedOrder"      ' vydaná Objednávka

                    End Select

                End If

                ' Faktury
                Dim inv As Xml.XmlNode = dpi.SelectSingleNode("inv:invoice", NS)
                If Not inv Is Nothing Then
                    Select Case inv("inv:invoiceHeader")?("inv:invoiceType")?.InnerText
                        Case "receivedInvoice"      ' prijatá faktúra
                            Continue For

                        Case "issuedInvoice"        ' vydaná fakturá
                            Continue For

                    End Select
                End If

            Next

        Next

        Return result
    End Function

    ''' <summary>
    ''' Vytvorenie objednávky
    ''' </summary>
    Private Sub VytvorObjednavkuDoslu(ByVal objNode As Xml.XmlNode, ByVal NS As Xml.XmlNamespaceManager, ByRef result As PrepojeniePohodaResult)
        ' The counter is raised before any validation, so it counts every received order found,
        ' including ones later rejected as incomplete or duplicate.
        result.PocetZaznamovNaNaimportovanie = result.PocetZaznamovNaNaimportovanie + 1
        ' VB does not let a lambda use a ByRef parameter, so the lambda works on this local copy;
        ' both names point to the same result object.
        Dim vysledok As PrepojeniePohodaResult = result
        ' Appends an error to ChybaSprava, one per line. For example, a first error "A" gives "A",
        ' and a second error "B" then gives "A" + newline + "B".
        Dim pridajChybu As Action(Of String) = Sub(ByVal chyba As String)
                                                   If vysledok.ChybaSprava.IsEmpty Then
                                                       vysledok.ChybaSprava = chyba
                                                   Else
                                                       vysledok.ChybaSprava &= vbNewLine & chyba
                                                   End If
                                               End Sub

        ' kontrola
        Dim xmlOrderHeader As Xml.XmlNode = objNode("ord:orderHeader")
        Dim xmlOrderDetail As Xml.XmlNode = objNode("ord:orderDetail")
        Dim xmlOrderSummary As Xml.XmlNode = objNode("ord:orderSummary")
        Dim cisloObj As String = xmlOrderHeader("ord:numberOrder")?.InnerText

        ' test existencie
        Dim items As Xml.XmlNodeList = xmlOrderDetail.SelectNodes("ord:orderItem", NS)
        ' Rejects the order when any of the header, detail or summary sections is missing; the
        ' order number, if present, goes into the message.
        If xmlOrderHeader Is Nothing OrElse xmlOrderDetail Is Nothing OrElse xmlOrderSummary Is Nothing Then
            pridajChybu(String.Format("XML ({0}) štruktúra nie je kompletná", cisloObj))
            Exit Sub
        End If
        If items Is Nothing OrElse items.Count = 0 Then      ' test existencie položiek
            pridajChybu(String.Format("XML ({0}) neobsahuje položky", cisloObj))
            Exit Sub
        End If
        If cisloObj.IsEmpty Then
            pridajChybu("XML neobsahuje číslo objednávky")
            Exit Sub
        End If

        ' test duplicity objednávky
        Dim obj As OrderDocument = Uow.Query(Of OrderDocument).FirstOrDefault(Function(d) d.VS_OBJ = cisloObj)
        If Not obj Is Nothing Then
            pridajChybu(String.Format("Objednávka s VS {0} už existuje", cisloObj))
            Exit Sub
        End If

        ' načítanie údajov 
        Dim datum As String = xmlOrderHeader("ord:date")?.InnerText
        Dim textObj As String = xmlOrderHeader("ord:text")?.InnerText
        Dim menaObj As String = xmlOrderSummary.SelectSingleNode("ord:foreignCurrency/typ:currency/typ:ids", NS)?.InnerText

        'adresy
        Dim partnerIDentity As Xml.XmlElement = xmlOrderHeader("ord:partnerIdentity")
        Dim fakturacnaAdresa As Xml.XmlNode = partnerIDentity.SelectSingleNode("typ:address", NS)
        Dim firma As String = fakturacnaAdresa?.SelectSingleNode("typ:company", NS)?.InnerText
        Dim sMeno As String = fakturacnaAdresa?.SelectSingleNode("typ:name", NS)?.InnerText
        ' For a private customer with no company name, the contact name is used as the
        ' organisation name.
        If firma.IsEmpty AndAlso sMeno.IsNotEmpty Then firma = sMeno
        Dim mesto As String = fakturacnaAdresa?.SelectSingleNode("typ:city", NS)?.InnerText
        Dim ulica As String = fakturacnaAdresa?.SelectSingleNode("typ:street", NS)?.InnerText
        Dim psc As String = fakturacnaAdresa?.SelectSingleNode("typ:zip", NS)?.InnerText
        Dim telefon As String = fakturacnaAdresa?.SelectSingleNode("typ:phone", NS)?.InnerText
        Dim ico As String = fakturacnaAdresa?.SelectSingleNode("typ:ico", NS)?.InnerText
        Dim dic As String = fakturacnaAdresa?.SelectSingleNode("typ:dic", NS)?.InnerText
        Dim mail As String = fakturacnaAdresa?.SelectSingleNode("typ:email", NS)?.InnerText

        Dim adresaDorucovacia As Xml.XmlNode = partnerIDentity.SelectSingleNode("typ:shipToAddress", NS)
        Dim firma_dor As String = adresaDorucovacia?.SelectSingleNode("typ:company", NS)?.InnerText
        Dim sMeno_dor As String = adresaDorucovacia?.SelectSingleNode("typ:name", NS)?.InnerText
        Dim mesto_dor As String = adresaDorucovacia?.SelectSingleNode("typ:city", NS)?.InnerText
        Dim ulica_dor As String = adresaDorucovacia?.SelectSingleNode("typ:street", NS)?.InnerText
        Dim psc_dor As String = adresaDorucovacia?.SelectSingleNode("typ:zip", NS)?.InnerText
        Dim telefon_dor As String = adresaDorucovacia?.SelectSingleNode("typ:phone", NS)?.InnerText

        ' vytvorenie objednávky
        obj = New OrderDocument(Uow)
        ' Zdroj 50 marks the document as created from an order, as the inline comment states.
        obj.OBJ = True
        obj.Zdroj = 50          ' objednávka
        DirectCast(obj, tDokladFenrevelShop).CenyNaKarte = New CenyNaKarte(False)
        DirectCast(obj, tDokladFenrevelShop).CenyNaKarte.PotlacitNastavenieGridu = True
        DirectCast(obj, tDokladFenrevelShop).CenyNaKarte.NechcemCennik = True
        obj.VS_OBJ = cisloObj
        obj.Datum = datum.ToDate

        If textObj.IsNotEmpty Then
            obj.Poznamka = Retazce.Text2Rtf(textObj)
        End If

        If Params.TypDokladuObjDosleKod.IsNotEmpty Then
            ' An explicit document type code is tried first. If that code is missing or unknown,
            ' the first type whose movement type code is 400 is used.
            obj.Typ = Uow.Query(Of tDokladTyp).FirstOrDefault(Function(dt) dt.Kod = Params.TypDokladuObjDosleKod)
            If obj.Typ Is Nothing Then obj.Typ = Uow.Query(Of tDokladTyp).FirstOrDefault(Function(dt) dt.TypPohybu.Kod = 400)
        Else
            obj.Typ = Uow.Query(Of tDokladTyp).FirstOrDefault(Function(dt) dt.TypPohybu.Kod = 400)
        End If

        ' hľadanie organizácia podľa Nazov, ICO, DIC
        Dim org As tOrganizacia = Nothing
        ' The organisation is matched by name first, then by ICO, then by DIC; each lookup runs
        ' only if the previous ones found nothing and its value is present. If all fail, a new
        ' organisation is created with those three values.
        If org Is Nothing AndAlso firma.IsNotEmpty Then org = Uow.Query(Of tOrganizacia).FirstOrDefault(Function(f) f.Nazov = firma)
        If org Is Nothing AndAlso ico.IsNotEmpty Then org = Uow.Query(Of tOrganizacia).FirstOrDefault(Function(f) f.ICO = ico)
        If org Is Nothing AndAlso dic.IsNotEmpty Then org = Uow.Query(Of tOrganizacia).FirstOrDefault(Function(f) f.DIC = dic)
        If org Is Nothing Then
            ' organizácia neexistuje založenie novej
            org = New tOrganizacia(Uow)
            org.Nazov = firma
            org.ICO = ico
            org.DIC = dic
        End If
        obj.Organizacia = org


        ' načítanie IČ DPH
        Dim poverty As Boolean = False
        ' The ICO is checked against the company registry. A VAT number found there sets poverty,
        ' which later decides how unit prices are read, and the number is written to ICDPH only
        ' for a new organisation or one with ICDPH empty.
        If ico.IsNotEmpty Then
            Dim dphData As New SlovenskoDigital(ADE)
            Dim regData As CorporateBody = dphData.GetCompanyDetails(ico).Item1
            If regData IsNot Nothing Then
                If regData.Vatin.IsNotEmpty Then
                    poverty = True
                    If org.NovyZaznam OrElse org.ICDPH.IsEmpty Then
                        org.ICDPH = regData.Vatin
                    End If
                End If
            End If
        End If

        ' adresy
        Dim novaAdresa As tAdresa
        ' fakturacna
        Dim fa As tAdresa = org.Adresy.Cast(Of tAdresa).Where(Function(f) f.Mesto = mesto AndAlso f.UlicaPlusCislo = ulica).FirstOrDefault
        If fa IsNot Nothing Then
            obj.FakturacnaAdresa = fa
        Else
            novaAdresa = New tAdresa(Uow)
            novaAdresa.Ulica = ulica
            novaAdresa.Mesto = mesto
            novaAdresa.PSC = psc
            novaAdresa.Organizacia = org
            If org.FakturacnaAdresa Is Nothing Then
                org.FakturacnaAdresa = novaAdresa
            End If
        End If
        ' dorucovacia
        If ulica = ulica_dor AndAlso mesto = mesto_dor Then
            obj.AdresaDorucenia = obj.FakturacnaAdresa
        Else
            Dim da As tAdresa = org.Adresy.Cast(Of tAdresa).Where(Function(f) f.Mesto = mesto AndAlso f.UlicaPlusCislo = ulica).FirstOrDefault
            If da IsNot Nothing Then
                obj.AdresaDorucenia = da
            Else
                novaAdresa = New tAdresa(Uow)
                novaAdresa.Ulica = ulica
                novaAdresa.Mesto = mesto
                novaAdresa.PSC = psc
                novaAdresa.Organizacia = org
                If org.PostovaAdresa Is Nothing Then
                    org.PostovaAdresa = novaAdresa
                End If
                obj.AdresaDorucenia = novaAdresa
            End If
        End If

        ' osoba
        If sMeno IsNot Nothing AndAlso sMeno <> firma Then
            Dim meno As String = String.Empty
            Dim priezvisko As String = String.Empty
            ' Exactly two words are split into first name and surname, so "Jan Novak" gives Jan
            ' and Novak. One word or three or more, such as "Jan van Novak", is stored whole as
            ' the surname with an empty first name.
            Dim d As String() = sMeno.Split(CChar(" "))
            If d.Length = 2 Then
                meno = d(0)
                priezvisko = d(1)
            Else
                priezvisko = sMeno
            End If

            Dim os As tOsoba = Nothing
            If meno.IsNotEmpty Then
                ' With a first name, the search within the organisation tries first and last name,
                ' then the full name in either order. Without one, it compares the surname against
                ' the full name with and without function.
                os = Uow.Query(Of tOsoba).FirstOrDefault(Function(o) o.Organizacia Is org AndAlso o.Meno = meno AndAlso o.Priezvisko = priezvisko)
                If os Is Nothing Then
                    os = Uow.Query(Of tOsoba).FirstOrDefault(Function(o) o.Organizacia Is org AndAlso (o.CeleMenoBezFunkcie = meno & " " & priezvisko OrElse o.CeleMenoBezFunkcie = priezvisko & " " & meno))
                End If
            Else
                os = Uow.Query(Of tOsoba).FirstOrDefault(Function(o) o.Organizacia Is org AndAlso o.CeleMeno = priezvisko)
                If os Is Nothing Then
                    os = Uow.Query(Of tOsoba).FirstOrDefault(Function(o) o.Organizacia Is org AndAlso (o.CeleMenoBezFunkcie = priezvisko OrElse o.CeleMeno = priezvisko))
                End If
            End If

            If os Is Nothing Then
                os = New tOsoba(Uow)
                os.Organizacia = org
                os.Meno = meno
                os.Priezvisko = priezvisko
                ' A person created with a new organisation becomes its main person; for an
                ' existing organisation it is added to its list of persons.
                If org.NovyZaznam Then
                    org.HlavnaOsoba = os
                Else
                    org.Osoby.Add(os)
                End If
            End If

        End If

        ' telefon
        If telefon.IsNotEmpty Then
            ' An existing mobile number matches if it equals the incoming one, or equals it once
            ' its spaces are removed. So a stored "0900 123 456" matches an incoming "0900123456".
            Dim tel As tKomunikacneCislo = org.Mobily.Cast(Of tKomunikacneCislo).FirstOrDefault(Function(f) f.Cislo = telefon OrElse f.Cislo.Replace(" ", "") = telefon)
            If tel Is Nothing Then
                tel = New tKomunikacneCislo(Uow)
                ' A new number gets the number type named "mobil", and it becomes the
                ' organisation's main mobile only if it had none.
                tel.TypCisla = Uow.Query(Of tTypCisla).FirstOrDefault(Function(t) t.Typ = "mobil")
                tel.Cislo = telefon
                tel.Organizacia = org
                If org.Mobil Is Nothing Then
                    org.Mobil = tel
                End If
            End If
            obj.Mobil = tel
        End If

        ' mail
        If mail.IsNotEmpty Then
            ' E-mail matching is an exact comparison. A new entry gets the first number type whose
            ' name, in lower case, is "e-mail", "email" or "mail".
            Dim mel As tKomunikacneCislo = org.Maily.Cast(Of tKomunikacneCislo).FirstOrDefault(Function(f) f.Cislo = mail)
            If mel Is Nothing Then
                mel = New tKomunikacneCislo(Uow)
                mel.TypCisla = Uow.Query(Of tTypCisla).FirstOrDefault(Function(t) t.Typ.ToLower = "e-mail" OrElse t.Typ.ToLower = "email" OrElse t.Typ.ToLower = "mail")
                mel.Cislo = mail
                mel.Organizacia = org
                If org.Mail Is Nothing Then
                    org.Mail = mel
                End If
            End If
            ' The document stores the address text, not the contact record.
            obj.Mail = mel.Cislo
        End If

        ' kód meny a kurz
        menaObj = menaObj.ToUpper
        ' Any currency other than EUR switches the document to foreign-currency entry. CudziaMena
        ' is set only when that currency exists and differs from the domestic currency.
        If menaObj <> "EUR" Then
            DirectCast(obj, tDokladFenrevelShop).ZadavatVCudzejMene = True
            DirectCast(obj, tDokladFenrevelShop).Mena = Uow.Query(Of tMena).FirstOrDefault(Function(m) m.KodMeny = menaObj)
            DirectCast(obj, tDokladFenrevelShop).CudziaMena = DirectCast(obj, tDokladFenrevelShop).Mena IsNot Nothing AndAlso DirectCast(obj, tDokladFenrevelShop).Mena IsNot Uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena
            ' The exchange rate is taken from the rate list dated one day before the order date.
            ' If that list is missing, 90 days of lists are loaded from the ECB and the lookup is
            ' repeated. The mid rate is used when the list is found.
            Dim kl As tKurzovyListok = Uow.Query(Of tKurzovyListok).FirstOrDefault(Function(k) k.Mena Is DirectCast(obj, tDokladFenrevelShop).Mena AndAlso k.Datum.Date = obj.Datum.Date.AddDays(-1))
            If kl Is Nothing Then
                Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.NacitajKurzListok(ReadKLFromECB.eRozsahStiahnutiaECB.Dni90)     'nacitanie Kurzoveho listka pokial este nieje
                kl = Uow.Query(Of tKurzovyListok).FirstOrDefault(Function(k) k.Mena Is DirectCast(obj, tDokladFenrevelShop).Mena AndAlso k.Datum.Date = obj.Datum.Date.AddDays(-1))
            End If
            If kl IsNot Nothing Then DirectCast(obj, tDokladFenrevelShop).Kurz = kl.Stred
        End If

        ' Turns a missing or unparsable number into 0, so the zero checks below also catch absent
        ' quantities and prices.
        Dim naDecimal = Function(dec As Decimal?) dec.GetValueOrDefault()

        ' sklad
        Dim sklad As tSklad = TryCast(IIf(Params.CisloSkladu.IsEmpty, Nothing, Uow.Query(Of tSklad).FirstOrDefault(Function(s) s.Cislo = Params.CisloSkladu)), tSklad)
        If sklad Is Nothing Then
            pridajChybu(String.Format("Sklad ""{0}"" neexistuje", Params.CisloSkladu))
            Uow.RollbackTransaction()
            Exit Sub
        End If

        ' načítanie položiek
        For Each xmlItem As Xml.XmlNode In items

            ' načítanie údajov
            Dim polnazov As String = xmlItem.SelectSingleNode("ord:text", NS)?.InnerText
            Dim polmnoz As Decimal = naDecimal(xmlItem.SelectSingleNode("ord:quantity", NS)?.InnerText?.ToDecimal)
            Dim dph As String = xmlItem.SelectSingleNode("ord:rateVAT", NS)?.InnerText
            Dim dphp As Decimal = naDecimal(xmlItem.SelectSingleNode("ord:percentVAT", NS)?.InnerText?.ToDecimal)
            Dim dphn As String = xmlItem.SelectSingleNode("ord:payVAT", NS)?.InnerText
            Dim poluj As Decimal = naDecimal(xmlItem.SelectSingleNode("ord:foreignCurrency/typ:unitPrice", NS)?.InnerText?.ToDecimal)
            Dim karta As String = xmlItem.SelectSingleNode("ord:stockItem/typ:stockItem/typ:ids", NS)?.InnerText
            Dim katalog As String = "."

            ' načítanie karty + sadzby dph
            Dim katItem As tKarta = Nothing
            Dim dphSad As VatRate = Nothing
            ' The card is looked up by stock item code on the chosen warehouse. With no code, or
            ' no matching card, the general card with catalog number "." is used instead.
            If karta.IsEmpty Then
                ' karta prázdna -> načítanie všeobecnej karty
                katItem = Uow.Query(Of tKarta).FirstOrDefault(Function(k) k.Sklad Is sklad AndAlso k.Katalog.Cislo = katalog)

            Else
                katItem = Uow.Query(Of tKarta).FirstOrDefault(Function(k) k.Sklad Is sklad AndAlso k.Katalog.Cislo = karta)
                If katItem Is Nothing Then
                    katItem = Uow.Query(Of tKarta).FirstOrDefault(Function(k) k.Sklad Is sklad AndAlso k.Katalog.Cislo = katalog)
                End If

            End If

            ' test existencie karty
            If katItem Is Nothing Then
                pridajChybu(String.Format("Karta s číslom ""{0}"" na sklade ""{1}"" neexistuje", obj.VS_OBJ, sklad.Cislo))
                ' One missing card rolls back the whole unit of work, so none of the order's
                ' objects created so far are saved.
                Uow.RollbackTransaction()
                Exit Sub
            End If

            ' načítanie DPH sadzby
            dphSad = Uow.Query(Of VatRate).FirstOrDefault(Function(d) d.Percento = dphp AndAlso obj.Datum.Date >= d.PlatnostOd.Date AndAlso obj.Datum.Date <= d.PlatnostDo.Date)
            If dphSad Is Nothing Then dphSad = katItem.Katalog.DphSadzba

            ' korekcia ak je množstvo 0 tak množstvo 1
            If polmnoz = 0 Then polmnoz = 1

            ' korekcia ak je cena mínusová
            If poluj < 0 Then
                poluj = poluj * -1
                polmnoz = polmnoz * -1
            End If

            ' vytvorenie položky
            Dim pol As New tPolOPF(Uow)
            ' The line is attached to the document first, before its card, unit, rate and
            ' quantities are set.
            pol.SetDokladFenrevel(obj)
            pol.Nezaokruhlovat = True
            pol.SkladKarta = katItem
            pol.MJ = pol.SkladKarta.Katalog.MJ
            pol.DphSadzba = dphSad
            pol.Nazov = polnazov
            pol.Vydaj = polmnoz
            pol.Vydaj_mj = pol.Vydaj

            ' A partner with a VAT number from the registry has its unit price taken as the price
            ' without VAT, and the price with VAT is computed from it. Otherwise the price is
            ' taken as including VAT and the net price is computed downward. The Velvovik setting
            ' always forces the price without VAT.
            Dim PlatCena As Boolean = poverty
            If ADE.SpolocneAppDataEcoSun.Velvovik Then PlatCena = True

            ' načítanie cien
            If obj.ZadavatVCudzejMene Then
                If PlatCena Then
                    pol.CmCenaBezDph = poluj
                    If pol.CmCenaDph = 0 Then
                        PrepoctyOasis.VypocitajCenyZdola(pol.CmCenaBezDph, pol.CmCenaDph, pol.DphSadzba, 15, RoundingMode.Ziadne, False)
                    End If
                Else
                    pol.CmCenaDph = poluj
                    If pol.CmCenaBezDph = 0 Then
                        PrepoctyOasis.VypocitajCenyZhora(pol.CmCenaBezDph, pol.CmCenaDph, pol.DphSadzba, 15, RoundingMode.Ziadne, False)
                    End If
                End If
            Else

                If PlatCena Then
                    pol.CenaBezDph = poluj
                    If pol.CenaDph = 0 Then
                        PrepoctyOasis.VypocitajCenyZdola(pol.CenaBezDph, pol.CenaDph, pol.DphSadzba, 15, RoundingMode.Ziadne, False)
                    End If
                Else
                    pol.CenaDph = poluj
                    If pol.CenaBezDph = 0 Then
                        PrepoctyOasis.VypocitajCenyZhora(pol.CenaBezDph, pol.CenaDph, pol.DphSadzba, 15, RoundingMode.Ziadne, False)
                    End If
                End If

            End If

        Next

        ' uloženie
        Uow.CommitChanges()
        vysledok.NaimportovaneZaznamy.Add(obj)
    End Sub


#Region "Pomocné triedy pre prácu s výsledkom importu"

    ''' <summary>
    ''' Input for the import: XML path, optional document type code for received orders, and
    ''' warehouse number.
    ''' </summary>
    Public Class PrepojeniePohodaParametre

        Public Property FullPathXML As String
        Public Property TypDokladuObjDosleKod As String
        Public Property CisloSkladu As String

    End Class

    ''' <summary>
    ''' Output shared by the whole run: orders attempted, documents saved, and newline-joined error
    ''' messages.
    ''' </summary>
    Public Class PrepojeniePohodaResult

        Public Property PocetZaznamovNaNaimportovanie As Int32
        Public Property NaimportovaneZaznamy As List(Of XPObjectObneDor)
        Public Property ChybaSprava As String

    End Class
#End Region

End Class
