' Turns one web-shop order XML file into an OrderDocument together with its customer records,
' addresses, contacts and priced lines, all saved through one unit of work. ParsujXml deserializes
' the file into OrderObrirex and keeps it in a field, then calls VyrobObjednavku, which reads that
' field, builds everything and commits only when the shared importovat flag is still True.
' NastavTypDokladu, TurerOSS and JeSkratkaStatuPouzivanaVTypochDokladov pick the document type
' code from the country, the VAT-number prefix and cash on delivery. DajPomocnuPolozku supplies
' the balancing line. The shoptet constructor flag switches code splitting, VAT rates, type codes
' and how totals are balanced.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Dbf.Import
Imports Microsoft.VisualBasic.FileIO
Imports ObneDor.SelneRix.Data
Imports System.IO
Imports System.Xml.Serialization
Imports WinSCP
Imports DevExpress.Data.Filtering


Namespace Global.ObneDor.EcoSun.Data.Fenrevel
''' <summary>
''' Importer for one order file, built on ImportXMLWeb, which supplies the file, application data,
''' logging and backup helpers used here.
''' </summary>
Public Class ImportXMLWebObjObrirex : Inherits ImportXMLWeb

    ''' <summary>
    ''' The optional shoptet flag defaults to False and is stored for the life of the instance. It
    ''' changes how product codes are split, whether lines get a VAT rate from the shipping
    ''' percentage, which type codes are allowed, and which totals-balancing branch runs.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaDataSelnerix, ByVal lsubor As FileInfo, ByVal lCestaZalohy As String, Optional ByVal shoptet As Boolean = False)
        MyBase.New(lAplikaciaData, lsubor, lCestaZalohy)
        Me.shoptet = shoptet
    End Sub


#Region "Objednavka Obrirex"

    ''' <summary>
    ''' Deserialized order shared by ParsujXml and VyrobObjednavku; VyrobObjednavku dereferences it
    ''' without a null check, so it must be set first.
    ''' </summary>
    Private lobjedObrirex As OrderObrirex

    ''' <summary>
    ''' Base parsing runs first, then the order is read, built and reported to KoniecImportuXml with
    ''' the final import flag.
    ''' </summary>
    Public Overrides Sub ParsujXml()
        MyBase.ParsujXml()
        ' A missing file ends processing before KoniecImportuXml is reached.
        If oFileXMLWeb Is Nothing OrElse Not oFileXMLWeb.Exists Then Return
#Region "xmlDeSerializer 1"
        ' The serializer maps the root element "order" onto OrderObrirex using the attributes on
        ' that class.
        Dim xmlDeSerializer = New XmlSerializer(GetType(OrderObrirex))
        Using FS As New FileStream(oFileXMLWeb.FullName, FileMode.Open, FileAccess.Read)
            lobjedObrirex = xmlDeSerializer.Deserialize(FS)
        End Using
#End Region
#Region " Vytvor doklady"

        ' The order is built only when deserialization produced an object; KoniecImportuXml still
        ' runs either way.
        If lobjedObrirex Is Nothing = False Then VyrobObjednavku()

#End Region
        MyBase.KoniecImportuXml(importovat)
    End Sub

    ''' <summary>
    ''' Starts True for each instance and is only ever set to False in this class: by a duplicate
    ''' order, a missing shipping id or a missing tOrganizacia. ParsujXml passes it to
    ''' KoniecImportuXml, and it gates the commit.
    ''' </summary>
    Private Property importovat As Boolean = True
    Private shoptet As Boolean

    ''' <summary>
    ''' Works inside one UnitOfWorkSelneRix, so every object created below is saved together by the
    ''' single CommitChanges at the end, or not at all. Steps run in a fixed order: duplicate check,
    ''' tOrganizacia match or creation, addresses, person and contacts, header values, payment line,
    ''' shipping line, product lines, then total balancing.
    ''' </summary>
    Public Overrides Sub VyrobObjednavku()
        MyBase.VyrobObjednavku()
        Dim lobjed As OrderDocument
        Dim lDphSadzba As VatRate
        Dim lTypDokladuCislo As String = String.Empty
        Using uow As New UnitOfWorkSelneRix(oAplikaciaData)
            lDphSadzba = Nothing
            ' An order counts as a duplicate when an OrderDocument already has VS_OBJ equal to the
            ' XML order number; it is then logged and not imported.
            lobjed = uow.FindObject(Of OrderDocument)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(OrderDocument.VS_OBJ)), lobjedObrirex.order))
            If lobjed Is Nothing = False Then
                ZapisLogovyRiadok(String.Format("&C Objednávka už existuje '{0}'", lobjedObrirex.order))
                importovat = False
            End If
            If importovat Then
                lobjed = New OrderDocument(uow)
                lobjed.OBJ = True
                lobjed.Zdroj = eZdrojOBJD.WebObrirex
                lobjed.VS_OBJ = lobjedObrirex.order
                ' For shoptet only, the first VatRate whose Percento equals the shipping VAT
                ' percentage is applied later to the payment, shipping and product lines; it stays
                ' Nothing when no rate matches.
                If shoptet Then
                    lDphSadzba = (From s In New XPQuery(Of VatRate)(uow) Where
                                   s.Percento = lobjedObrirex.shipping.shipping_vat_percentage).FirstOrDefault
                End If

                ' Lookups run in a fixed order, each only while nothing has been found: by ICO, by
                ' ICDPH, by company name, then by "surname name". Each also requires the same
                ' invoice street, city, postcode and uppercased country code.
                Dim lorganizacia As tOrganizacia = Nothing
                If lobjedObrirex.customer.invoice_company.ico.IsNotEmpty Then lorganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ? And FakturacnaAdresa.Ulica = ? And FakturacnaAdresa.Mesto = ? And FakturacnaAdresa.PSC = ? And FakturacnaAdresa.Stat.Skratka2 = ?", lobjedObrirex.customer.invoice_company.ico, lobjedObrirex.customer.invoice_address.street,
                                                lobjedObrirex.customer.invoice_address.city, lobjedObrirex.customer.invoice_address.postcode, lobjedObrirex.customer.invoice_address.country_id.ToUpper))
                If lorganizacia Is Nothing AndAlso lobjedObrirex.customer.invoice_company.ic_dph.IsNotEmpty Then lorganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICDPH = ? And FakturacnaAdresa.Ulica = ? And FakturacnaAdresa.Mesto = ? And FakturacnaAdresa.PSC = ? And FakturacnaAdresa.Stat.Skratka2 = ?", lobjedObrirex.customer.invoice_company.ic_dph, lobjedObrirex.customer.invoice_address.street,
                                                lobjedObrirex.customer.invoice_address.city, lobjedObrirex.customer.invoice_address.postcode, lobjedObrirex.customer.invoice_address.country_id.ToUpper))
                If lorganizacia Is Nothing AndAlso lobjedObrirex.customer.invoice_company.company.IsNotEmpty Then lorganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ? And FakturacnaAdresa.Ulica = ? And FakturacnaAdresa.Mesto = ? And FakturacnaAdresa.PSC = ? And FakturacnaAdresa.Stat.Skratka2 = ?", lobjedObrirex.customer.invoice_company.company, lobjedObrirex.customer.invoice_address.street, lobjedObrirex.customer.invoice_address.city, lobjedObrirex.customer.invoice_address.postcode, lobjedObrirex.customer.invoice_address.country_id.ToUpper))
                ' For a person the name is built as surname, a space, then name; with surname "X"
                ' and name "Y" the search text is "X Y", the same form used when a new
                ' tOrganizacia is named below.
                If lorganizacia Is Nothing AndAlso lobjedObrirex.customer.surname.IsNotEmpty Then lorganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ? And FakturacnaAdresa.Ulica = ? And FakturacnaAdresa.Mesto = ? And FakturacnaAdresa.PSC = ? And FakturacnaAdresa.Stat.Skratka2 = ?", lobjedObrirex.customer.surname & " " & lobjedObrirex.customer.name, lobjedObrirex.customer.invoice_address.street, lobjedObrirex.customer.invoice_address.city, lobjedObrirex.customer.invoice_address.postcode, lobjedObrirex.customer.invoice_address.country_id.ToUpper))
                ' A matched tOrganizacia has DIC and ICDPH overwritten from the XML, including
                ' with empty values.
                If lorganizacia Is Nothing = False Then
                    lorganizacia.DIC = lobjedObrirex.customer.invoice_company.dic
                    lorganizacia.ICDPH = lobjedObrirex.customer.invoice_company.ic_dph
                End If
                ZapisPoznamku(NameOf(OrderDocument.Poznamka), lobjed, lobjedObrirex.order_note)

                ' A new tOrganizacia is created when all four lookups fail. An empty company name
                ' makes it a person-named record; otherwise the company name is used and an empty
                ' ICDPH is logged.
                If lorganizacia Is Nothing Then

                    lorganizacia = New tOrganizacia(uow)
                    If lobjedObrirex.customer.invoice_company.company.IsEmpty Then
                        lorganizacia.Nazov = lobjedObrirex.customer.surname & " " & lobjedObrirex.customer.name
                        lorganizacia.DIC = lobjedObrirex.customer.invoice_company.dic
                        ' Left keeps at most 18 characters of the ICO, so a longer value is cut
                        ' rather than rejected.
                        lorganizacia.ICO = Left(lobjedObrirex.customer.invoice_company.ico, 18)
                    Else
                        lorganizacia.ICO = Left(lobjedObrirex.customer.invoice_company.ico, 18)
                        lorganizacia.DIC = lobjedObrirex.customer.invoice_company.dic
                        lorganizacia.ICDPH = lobjedObrirex.customer.invoice_company.ic_dph
                        lorganizacia.Nazov = lobjedObrirex.customer.invoice_company.company
                        If lorganizacia.ICDPH.IsEmpty Then ZapisLogovyRiadok("&C ICDPH Chyba?")

                    End If
                    ' IdOrganizacie is assigned through DataSpolFun.GetMaxStringByPrefix over
                    ' IdOrganizacie and IdOrganizacieSort with an empty prefix.
                    lorganizacia.IdOrganizacie = DataSpolFun.GetMaxStringByPrefix(GetType(tOrganizacia), NameOf(tOrganizacia.IdOrganizacie), NameOf(tOrganizacia.IdOrganizacieSort), String.Empty, oAplikaciaData)
                End If
                If lorganizacia Is Nothing = False Then
                    ' An empty or null ICO marks the record as EnumPravnySubjekt.Fyzický, whether
                    ' it was found or created.
                    If String.IsNullOrEmpty(lorganizacia.ICO) Then lorganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický

                    lobjed.Organizacia = lorganizacia

                    Dim ladresa As tAdresa = Nothing
                    ' The invoice address is handled only when a city is given; an address is
                    ' reused when one under this tOrganizacia matches city, street, postcode and
                    ' uppercased country code.
                    If Not lobjedObrirex.customer.invoice_address.city.IsEmpty Then

                        ladresa = uow.FindObject(Of tAdresa)(CriteriaOperator.Parse(String.Format("{0}.Oid= ? and {1}= ? and {2}= ?  and {3}= ? and {4}.{5} = ?", NameOf(tAdresa.Organizacia), NameOf(tAdresa.Mesto), NameOf(tAdresa.Ulica), NameOf(tAdresa.PSC), NameOf(tAdresa.Stat), NameOf(tStat.Skratka2)), lorganizacia.Oid, lobjedObrirex.customer.invoice_address.city, lobjedObrirex.customer.invoice_address.street, lobjedObrirex.customer.invoice_address.postcode, lobjedObrirex.customer.invoice_address.country_id.ToUpper))

                        If ladresa Is Nothing Then
                            'vytovr novu adresu ak neexistuje
                            ladresa = New tAdresa(uow)
                            ladresa.Organizacia = lorganizacia
                            ladresa.Mesto = lobjedObrirex.customer.invoice_address.city
                            ladresa.Ulica = lobjedObrirex.customer.invoice_address.street
                            ladresa.PSC = lobjedObrirex.customer.invoice_address.postcode
                            'pripadne vytvor/uprav stat
                            Dim lstat As tStat = uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tStat.Skratka2)), lobjedObrirex.customer.invoice_address.country_id.ToUpper))
                            If lstat Is Nothing Then
                                lstat = New tStat(uow)
                                lstat.Skratka2 = lobjedObrirex.customer.invoice_address.country_id
                            End If
                            ladresa.Stat = lstat
                        End If
                        ' The address is set both as the tOrganizacia billing address and on the
                        ' order.
                        lorganizacia.FakturacnaAdresa = ladresa
                        lobjed.FakturacnaAdresa = ladresa


                    End If
                    If Not lobjedObrirex.customer.delivery_address.city.IsEmpty Then

                        ' InTransaction makes the search include objects created earlier in this
                        ' unit of work and not yet saved. When the delivery address equals a
                        ' just-created invoice address, that same tAdresa is reused instead of a
                        ' second one being made.
                        ladresa = uow.FindObject(Of tAdresa)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}.Oid= ? and {1}= ? and {2}= ?  and {3}= ? and {4}.{5} = ?", NameOf(tAdresa.Organizacia), NameOf(tAdresa.Mesto), NameOf(tAdresa.Ulica), NameOf(tAdresa.PSC), NameOf(tAdresa.Stat), NameOf(tStat.Skratka2)), lorganizacia.Oid, lobjedObrirex.customer.delivery_address.city, lobjedObrirex.customer.delivery_address.street, lobjedObrirex.customer.delivery_address.postcode, lobjedObrirex.customer.delivery_address.country_id.ToUpper))

                        If ladresa Is Nothing Then
                            'vytovr novu adresu ak neexistuje
                            ladresa = New tAdresa(uow)
                            ladresa.Organizacia = lorganizacia
                            ladresa.Mesto = lobjedObrirex.customer.delivery_address.city
                            ladresa.Ulica = lobjedObrirex.customer.delivery_address.street
                            ladresa.PSC = lobjedObrirex.customer.delivery_address.postcode
                            'pripadne vytvor/uprav stat
                            Dim lstat As tStat = uow.FindObject(Of tStat)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tStat.Skratka2)), lobjedObrirex.customer.delivery_address.country_id.ToUpper))
                            If lstat Is Nothing Then
                                lstat = New tStat(uow)
                                lstat.StatKod = lobjedObrirex.customer.delivery_address.country_id
                            End If
                            ladresa.Stat = lstat
                        End If
                        ' The delivery address becomes both the tOrganizacia postal address and
                        ' the order's delivery address.
                        lorganizacia.PostovaAdresa = ladresa
                        lobjed.AdresaDorucenia = ladresa
                        ' A tPrevadzka named after the delivery company, or failing that after the
                        ' delivery "surname name", is looked up under this tOrganizacia. A new one
                        ' is linked to the delivery address in both directions.
                        If Not lobjedObrirex.customer.delivery_address.company.IsEmpty Then
                            Dim lPrevadzka = uow.FindObject(Of tPrevadzka)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0}.Oid= ? and {1}= ?", NameOf(tPrevadzka.Organizacia), NameOf(tOrganizaciaBase.Nazov)), lorganizacia.Oid, lobjedObrirex.customer.delivery_address.company))
                            If lPrevadzka Is Nothing Then
                                lPrevadzka = New tPrevadzka(uow)
                                lPrevadzka.Nazov = lobjedObrirex.customer.delivery_address.company
                                lPrevadzka.Organizacia = lorganizacia
                                lPrevadzka.PostovaAdresa = ladresa
                                ladresa.Prevadzka = lPrevadzka
                            End If
                        ElseIf Not lobjedObrirex.customer.delivery_address.surname.IsEmpty Then
                            Dim lPrevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse(String.Format("{0}.Oid= ? and {1}= ?", NameOf(tPrevadzka.Organizacia), NameOf(tOrganizaciaBase.Nazov)), lorganizacia.Oid, lobjedObrirex.customer.delivery_address.surname & " " & lobjedObrirex.customer.delivery_address.name))
                            If lPrevadzka Is Nothing Then
                                lPrevadzka = New tPrevadzka(uow)
                                lPrevadzka.Nazov = lobjedObrirex.customer.delivery_address.surname & " " & lobjedObrirex.customer.delivery_address.name
                                lPrevadzka.Organizacia = lorganizacia
                                lPrevadzka.PostovaAdresa = ladresa
                                ladresa.Prevadzka = lPrevadzka
                            End If
                        End If
                    Else
                        ' Without a delivery city, the invoice address found above is reused as
                        ' the delivery address. It is Nothing when the invoice city was empty too.
                        lorganizacia.PostovaAdresa = ladresa
                        lobjed.AdresaDorucenia = ladresa
                    End If

                    ' The person is matched by tOrganizacia, Meno and Priezvisko, created when
                    ' missing, and always made HlavnaOsoba when a surname is given.
                    Dim losoba As tOsoba = Nothing
                    If lobjedObrirex.customer.surname.IsNotEmpty Then
                        losoba = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}.Oid= ? and {1}= ? and {2}= ? ", NameOf(tOsoba.Organizacia), NameOf(tOsoba.Meno), NameOf(tOsoba.Priezvisko)), lorganizacia.Oid, lobjedObrirex.customer.name, lobjedObrirex.customer.surname))
                        If losoba Is Nothing Then
                            losoba = New tOsoba(uow)
                            losoba.Organizacia = lorganizacia
                            losoba.Priezvisko = lobjedObrirex.customer.surname
                            losoba.Meno = lobjedObrirex.customer.name
                        End If
                        lorganizacia.HlavnaOsoba = losoba
                    End If
                    If lobjedObrirex.customer.phone.IsNotEmpty Then
                        ' The tTypCisla with TypID Mobil must exist: its Oid is read in the next
                        ' lookup without a null check.
                        Dim ltypCisla As tTypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tTypCisla.TypID)), eTypCisla.Mobil))
                        ' A number is reused when this tOrganizacia already has the same number
                        ' under the same type; otherwise a new one keeps at most 50 characters.
                        Dim lkomCislo As tKomunikacneCislo = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0}.Oid= ? and {1}= ? and {2}.Oid= ? ", NameOf(tKomunikacneCislo.Organizacia), NameOf(tKomunikacneCislo.Cislo), NameOf(tKomunikacneCislo.TypCisla)), lorganizacia.Oid, lobjedObrirex.customer.phone, ltypCisla.Oid))
                        If lkomCislo Is Nothing Then
                            lkomCislo = New tKomunikacneCislo(uow)
                            lkomCislo.TypCisla = ltypCisla
                            lkomCislo.Cislo = Left(lobjedObrirex.customer.phone, 50)
                        End If
                        ' The same contact record is attached to the person, when there is one,
                        ' and to the tOrganizacia.
                        If losoba Is Nothing = False Then losoba.Mobil = lkomCislo
                        lkomCislo.Organizacia = lorganizacia
                        lorganizacia.Mobil = lkomCislo
                    End If
                    ' E-mail follows the same pattern as the phone, using the Mail number type.
                    If lobjedObrirex.customer.email.IsNotEmpty Then
                        Dim ltypCisla As tTypCisla = uow.FindObject(Of tTypCisla)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tTypCisla.TypID)), eTypCisla.Mail))
                        Dim lkomCislo As tKomunikacneCislo = uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse(String.Format("{0}.Oid= ? and {1}= ? and {2}.Oid= ? ", NameOf(tKomunikacneCislo.Organizacia), NameOf(tKomunikacneCislo.Cislo), NameOf(tKomunikacneCislo.TypCisla)), lorganizacia.Oid, lobjedObrirex.customer.email, ltypCisla.Oid))
                        If lkomCislo Is Nothing Then
                            lkomCislo = New tKomunikacneCislo(uow)
                            lkomCislo.TypCisla = ltypCisla
                            lkomCislo.Cislo = Left(lobjedObrirex.customer.email, 50)
                        End If
                        If losoba Is Nothing = False Then losoba.Mail = lkomCislo
                        lkomCislo.Organizacia = lorganizacia
                        lorganizacia.Mail = lkomCislo
                    End If

                    ' The payment price with VAT does two jobs: any nonzero value makes
                    ' NastavTypDokladu treat the order as cash on delivery, and it becomes the
                    ' price of the payment line.
                    Dim lDobierka As Decimal = 0
                    lDobierka = lobjedObrirex.payment.payment_price_vat
                    If lobjed.AdresaDorucenia Is Nothing = False Then
                        If lobjed.AdresaDorucenia.PSC.IsEmpty Then
                            ZapisLogovyRiadok("&C Pozor, chýba PSČ na adrese dodania.")
                        End If
                    End If
                    ' lCMena records whether prices are entered in a foreign currency; EUR is
                    ' assumed unless currency_code is given.
                    Dim lCMena As Boolean = False
                    Dim lstrMena As String = "EUR"
                    ' Date, currency, document type, payment method and the payment line are set
                    ' only when the XML has at least one item.
                    If lobjedObrirex.Polozky.Count > 0 Then
                        Dim den As Date = Now.Date
                        If Not lobjedObrirex.created.IsEmpty Then
                            Try
                                ' ":00" is appended before parsing with the sk-SK culture, so a
                                ' value ending in hours and minutes gains seconds. A value that
                                ' does not parse keeps today's date and is logged.
                                den = DateTime.Parse(lobjedObrirex.created.Trim & ":00", System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                            Catch ex As Exception
                                ZapisLogovyRiadok($"&C Pozor, chybný formát dátumu {lobjedObrirex.created}")
                            End Try
                        End If

                        lobjed.ICDPH = lorganizacia.ICDPH
                        lobjed.Datum = den
                        ' CenyNaKarte is created fresh for this order, with grid settings
                        ' suppressed and no price list.
                        lobjed.CenyNaKarte = New CenyNaKarte(Nothing)
                        lobjed.CenyNaKarte.PotlacitNastavenieGridu = True
                        lobjed.CenyNaKarte.NechcemCennik = True

                        Dim lDicDph As Boolean = False
                        If Not String.IsNullOrEmpty(lobjedObrirex.currency_code) Then lstrMena = lobjedObrirex.currency_code.ToUpper

                        Dim dokladkStatu As String = "SK"
                        ' The invoice country code, uppercased, drives the type code when there is
                        ' no VAT number; "SK" is the default when the code is empty.
                        If lobjedObrirex.customer.invoice_address.country_id.IsNotEmpty Then dokladkStatu = lobjedObrirex.customer.invoice_address.country_id.ToUpper 'pre zdrojove doklady
                        Dim icdphKodStatu As String = ""
                        Dim dokladkod As String = "400-00"
                        ' Only a VAT number longer than two characters yields a prefix; a value of
                        ' exactly two letters leaves the prefix empty and the country code decides
                        ' instead.
                        If lobjedObrirex.customer.invoice_company.ic_dph.IsNotEmpty AndAlso lobjedObrirex.customer.invoice_company.ic_dph.Length > 2 Then icdphKodStatu = lobjedObrirex.customer.invoice_company.ic_dph.Substring(0, 2).ToUpper

                        ' Any currency other than EUR sets lDicDph, which triggers the currency
                        ' and exchange-rate lookup below.
                        If lstrMena <> "EUR" Then
                            lDicDph = True
                        Else
                            lDicDph = False
                        End If

                        ' Only the type code from the returned pair is used; its second item, the
                        ' cash-on-delivery decision, is ignored here.
                        Dim NastavenieDoklad = NastavTypDokladu(lDobierka, dokladkStatu, icdphKodStatu, den, lobjedObrirex.payment.payment_cash_on_delivery)
                        dokladkod = NastavenieDoklad.Item1
                        ' Payment id "OS" overrides whatever NastavTypDokladu chose.
                        If lobjedObrirex.payment.payment_id.ToUpper = "OS" Then
                            dokladkod = "400-OS"
                        End If
                        lTypDokladuCislo = String.Empty
                        ' For shoptet a "415" code is held back in lTypDokladuCislo while the
                        ' lines are built under "400-00". It is applied only after the first
                        ' Prepocet below.
                        If shoptet Then
                            If dokladkod.StartsWith("415") Then
                                lTypDokladuCislo = dokladkod
                                dokladkod = "400-00"
                            End If
                        End If
                        lobjed.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tDokladTyp.Kod)), dokladkod))
                        ' For shoptet, a type code that has no tDokladTyp falls back to "400-00".
                        If shoptet AndAlso lobjed.Typ Is Nothing Then lobjed.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tDokladTyp.Kod)), "400-00"))

                        lobjed.DphVypocet = eDphVypocet.VypocetJePrepocetNaCenuVratanePoukazy

                        If lstrMena <> "EUR" Then
                            lobjed.ZadavatVCudzejMene = True
                            lCMena = True
                        End If
                        ' The exchange rate is taken for the order date; a rate of 0 triggers one
                        ' reload of the rate list and a second attempt. The rate can still be 0
                        ' afterwards.
                        If lDicDph Then
                            lobjed.Mena = uow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tMena.KodMeny)), lstrMena))
                            If lobjed.Mena Is Nothing = False Then
                                lobjed.Kurz = lobjed.Mena.DajKurzPreDatum(den)
                                If lobjed.Kurz = 0 Then
                                    oAplikaciaData.SpolocneAppDataSelneRix.NacitajKurzListok()
                                    lobjed.Kurz = lobjed.Mena.DajKurzPreDatum(den)
                                End If
                            End If
                        End If
                        ' Called after Mena, Kurz and the header fields are set, so it sees the
                        ' final currency settings.
                        lobjed.NastavCenyNaKarte()
                        If lobjed.ICDPH.IsNotEmpty Then
                            ZapisLogovyRiadok("Overenie ICDPH")
                            ' Verification never blocks the import; the result and ICDPHOdpoved
                            ' are only logged, with "&C" marking a failure.
                            Dim ret As String = OverICDPH(lobjed.ICDPH)
                            If ret = "OK" Then
                                ZapisLogovyRiadok($"ICDPH OK {vbCrLf}{lobjed.ICDPH}{vbCrLf}{ICDPHOdpoved}")
                            Else
                                ZapisLogovyRiadok($"&CICDPH Chyba {ret} {vbCrLf}{lobjed.ICDPH} {vbCrLf}{ICDPHOdpoved}")
                            End If
                        End If
                        If lobjedObrirex.payment.payment_id.IsNotEmpty Then
                            Dim lPayId As String = lobjedObrirex.payment.payment_id.ToUpper
                            ' A semicolon is appended to the uppercased id before searching the
                            ' list, so "DOB" matches the "DOB;" entry. Ids in none of the lists
                            ' leave FormaUhrady unchanged.
                            If "DOBHU;DOB;DOBCZ;DOBAT;".Contains($"{lPayId};") Then
                                lobjed.FormaUhrady = eFormaUhrady.DOB
                            ElseIf "PV;CP;PP;".Contains($"{lPayId};") Then
                                lobjed.FormaUhrady = eFormaUhrady.HOT
                            ElseIf "OS;".Contains($"{lPayId};") Then
                                lobjed.FormaUhrady = eFormaUhrady.Zahranicna
                            End If
                        End If

                        ' The payment line's card is the non-stock card whose catalog number
                        ' equals the payment id in store "99". When it is missing the line is
                        ' still added without a card and with no MJ.
                        Dim lkarta As tKartaNeskladova = uow.FindObject(Of tKartaNeskladova)(CriteriaOperator.Parse(String.Format("{0}.{1}= ?  and  {2}.{3}= ?", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), lobjedObrirex.payment.payment_id, "99"))
                        If lkarta Is Nothing Then
                            ZapisLogovyRiadok($"&C Nenájdený kód platby '{lobjedObrirex.payment.payment_id}'")
                        End If

                        Dim lpol As New tPolOPF(uow)
                        lpol.DokladOPF = lobjed
                        lpol.SkladKarta = lkarta
                        ' SkladNeviazany on CenyNaKarte is overwritten by every card added below,
                        ' so the last card processed decides its final value.
                        If Not (lkarta Is Nothing) Then lobjed.CenyNaKarte.SkladNeviazany = lkarta.Sklad.Neviazany
                        lpol.Nazov = lobjedObrirex.payment.payment_name
                        lpol.MJ = lpol.SkladKarta?.Katalog.MJ
                        lpol.Vydaj = 1.0
                        lpol.Vydaj_mj = lpol.Vydaj
                        ' Foreign-currency orders store the price in the currency field CmCenaDph;
                        ' EUR orders use CenaDph.
                        If lCMena Then
                            lpol.CmCenaDph = lDobierka
                        Else
                            lpol.CenaDph = lDobierka
                        End If
                        If shoptet Then lpol.DphSadzba = lDphSadzba
                        lobjed.Polozky.Add(lpol)

                    End If
                    ' Shipping, all product lines and total balancing run only when a shipping id
                    ' is present; otherwise the Else branch at the end logs the order and clears
                    ' importovat.
                    If Not lobjedObrirex.shipping.shipping_id.IsEmpty Then
                        ' The shipping card is found the same way as the payment card: catalog
                        ' number equal to the shipping id, store "99".
                        Dim lkartaPreprava As tKartaNeskladova = uow.FindObject(Of tKartaNeskladova)(CriteriaOperator.Parse(String.Format("{0}.{1}= ?  and  {2}.{3}= ?", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), lobjedObrirex.shipping.shipping_id, "99"))
                        If lkartaPreprava Is Nothing Then
                            ZapisLogovyRiadok($"&C Nenájdený kód prepravného '{lobjedObrirex.shipping.shipping_id}'")
                        End If

                        Dim lpolPreprava As New tPolOPF(uow)
                        lpolPreprava.DokladOPF = lobjed
                        lpolPreprava.SkladKarta = lkartaPreprava
                        If Not (lkartaPreprava Is Nothing) Then lobjed.CenyNaKarte.SkladNeviazany = lkartaPreprava.Sklad.Neviazany
                        lpolPreprava.Nazov = lobjedObrirex.shipping.shipping_name
                        lpolPreprava.MJ = lpolPreprava.SkladKarta?.Katalog.MJ
                        lpolPreprava.Vydaj = 1.0
                        lpolPreprava.Vydaj_mj = lpolPreprava.Vydaj
                        If lCMena Then
                            lpolPreprava.CmCenaDph = lobjedObrirex.shipping.shipping_price_vat
                        Else
                            lpolPreprava.CenaDph = lobjedObrirex.shipping.shipping_price_vat
                        End If
                        If shoptet Then lpolPreprava.DphSadzba = lDphSadzba
                        lobjed.Polozky.Add(lpolPreprava)

                        ' Each XML item can expand into several lines, one per code. Those lines
                        ' are gathered in lpolozkyPreKod so the item's price can be spread across
                        ' them.
                        Dim lpolozka As tPolOPF = Nothing
                        Dim lpolozkyPreKod As New List(Of tPolOPF)
                        'pomery sumy
                        For Each litem In lobjedObrirex.Polozky
                            lpolozkyPreKod.Clear()
                            Dim lzoznamKodov() As String
                            If shoptet Then
                                ' Codes are split on "_" for shoptet and on "|" otherwise; "A|B"
                                ' gives two lines, each with the item's full quantity.
                                lzoznamKodov = litem.product_code.Split("_")

                            Else
                                lzoznamKodov = litem.product_code.Split("|")
                            End If
                            Dim lsumaPolozkyObj As Decimal = 0
                            Dim i As Integer = 0
                            For Each lkod In lzoznamKodov
                                i += 1
                                ' Both lookups use InTransaction, so a catalog or card created for
                                ' an earlier code in this same import is found again rather than
                                ' duplicated.
                                Dim lkatalog As tKatalog = uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tKarta.Cislo)), lkod))
                                Dim lKarta As tKarta = uow.FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"({NameOf(tKartaSkladova.Katalog)}.{NameOf(tKatalog.Cislo)} = ?) And ({NameOf(tKartaSkladova.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", lkod, "00"))
                                ' A missing card is created in store "00", reusing an existing
                                ' catalog with that number or creating one. The creation is
                                ' logged.
                                If lKarta Is Nothing Then
                                    If lkatalog Is Nothing Then
                                        lkatalog = New tKatalog(uow)
                                        lkatalog.Cislo = lkod
                                    End If
                                    lKarta = New tKartaSkladova(uow)
                                    lKarta.ServisnaSprava = "Zavedena IMPORT OBRIREX WEB"
                                    lKarta.Katalog = lkatalog
                                    lKarta.Sklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), "00"))
                                    ZapisLogovyRiadok(String.Format("&C Nenájdená karta {0}, sklad {1}", lkod, lKarta.Sklad.Cislo))
                                End If
                                lpolozka = New tPolOPF(uow)
                                lpolozkyPreKod.Add(lpolozka)
                                lpolozka.DokladOPF = lobjed
                                If lKarta Is Nothing = False Then lobjed.CenyNaKarte.SkladNeviazany = lKarta.Sklad?.Neviazany
                                lpolozka.SkladKarta = lKarta
                                lpolozka.MJ = lpolozka.SkladKarta?.Katalog.MJ
                                lobjed.CenyNaKarte.OidSkladu = lpolozka.SkladKarta?.Sklad.Oid
                                ' The order's store settings follow the card of the line just
                                ' added, so after the loop they reflect the last product line.
                                lobjed.CenyNaKarte.SkladNeviazany = lpolozka.SkladKarta.Sklad.Neviazany
                                lpolozka.Vydaj = litem.quantity
                                If shoptet Then lpolozka.DphSadzba = lDphSadzba
                                lobjed.Polozky.Add(lpolozka)
                                ' Foreign-currency lines with no currency price take CenaDph times
                                ' the rate; CenaDph 10 with Kurz 25 gives 250. The group sum uses
                                ' the currency price, otherwise CenaDph.
                                If lCMena Then
                                    If lpolozka.CmCenaDph = 0 Then lpolozka.CmCenaDph = lpolozka.CenaDph * lobjed.Kurz
                                    lsumaPolozkyObj += lpolozka.CmCenaDph

                                Else
                                    lsumaPolozkyObj += lpolozka.CenaDph

                                End If
                            Next
                            ' pomer sum
                            Dim lpomerneCislo As Decimal = 1
                            ' The ratio is the XML item price over the sum of the new lines,
                            ' dividing by 1 when that sum is not positive. Lines at 10 and 15 for
                            ' an item priced 30 give a ratio of 1.2. Either value being zero
                            ' leaves the ratio at 1.
                            If lsumaPolozkyObj <> 0 And litem.price_vat <> 0 Then
                                lpomerneCislo = litem.price_vat / If(lsumaPolozkyObj > 0, lsumaPolozkyObj, 1)
                                ZapisLogovyRiadok($"Pomerné číslo {String.Format("{0:n6}", lpomerneCislo)} o cena položiek v OASIS {lsumaPolozkyObj}, v XML {litem.price_vat}")
                            End If
                            'loop pomery
                            If lpomerneCislo <> 1 Then
                                lsumaPolozkyObj = 0
                                For Each lpol In lpolozkyPreKod
                                    If lCMena Then
                                        lpol.CmCenaDph *= lpomerneCislo
                                        lsumaPolozkyObj += lpol.CmCenaDph
                                    Else
                                        lpol.CenaDph *= lpomerneCislo
                                        lsumaPolozkyObj += lpol.CenaDph
                                    End If
                                Next
                            End If
                            'dorovnavacia polozka
                            If litem.price_vat <> lsumaPolozkyObj Then
                                Dim lpolozka1 As tPolOPF = lpolozkyPreKod.Item(lpolozkyPreKod.Count - 1)
                                If lCMena Then
                                    lpolozka1.CmCenaDph += litem.price_vat - lsumaPolozkyObj
                                Else
                                    lpolozka1.CenaDph += (litem.price_vat - lsumaPolozkyObj)
                                End If
                                ZapisLogovyRiadok($"Dorovnaná cena položky {lpolozka1.Katalog.Cislo} o hodnotu {litem.price_vat - lsumaPolozkyObj}")
                            End If
                            lpolozkyPreKod.Clear()

                        Next
                        ' Totals are recalculated once all lines exist, before they are compared
                        ' with the XML totals.
                        lobjed.Prepocet()
                        ' The "415" type held back earlier is applied now, after line prices have
                        ' been calculated under "400-00".
                        If shoptet AndAlso lTypDokladuCislo.IsNotEmpty Then
                            lobjed.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(String.Format("{0}= ?", NameOf(tDokladTyp.Kod)), lTypDokladuCislo))
                        End If
                        If shoptet Then

                            ' For shoptet, both the total with VAT and the base are compared with
                            ' the XML. A mismatch in either adds a separate balancing line instead
                            ' of changing existing lines.
                            If (If(lCMena, lobjed.CmCelkom, lobjed.Celkom) <> lobjedObrirex.total_price_vat OrElse If(lCMena, lobjed.CmZaklad, lobjed.Zaklad) <> lobjedObrirex.total_price) Then
                                ' Card "1000000000" in store "99", zero VAT, created when missing.
                                ' The caller adds it to the lines.
                                Dim lpol = DajPomocnuPolozku("1000000000", "Dorovnanie na cenu z eshopu", uow, lobjed)
                                lobjed.Polozky.Add(lpol)

                                ' The current value of AplikacnaLogikaVypnuta is saved and it is
                                ' set to True while prices are written directly, then restored
                                ' before the next Prepocet.
                                Dim lUlozeneAplikacneLogikaVypnuta As Boolean = uow.AplikacnaLogikaVypnuta
                                uow.AplikacnaLogikaVypnuta = True
                                If lCMena Then
                                    lpol.CmCenaBezDph = lobjedObrirex.total_price - lobjed.CmZaklad
                                    lpol.CmCenaDph = lobjedObrirex.total_price_vat - lobjed.CmCelkom
                                    ' Local prices are derived from the currency prices only when
                                    ' the rate is nonzero; a currency base of 50 at rate 25 gives
                                    ' 2.
                                    If lobjed.Kurz <> 0 Then
                                        lpol.CenaBezDph = lpol.CmCenaBezDph / lobjed.Kurz
                                        lpol.CenaDph = lpol.CmCenaDph / lobjed.Kurz
                                    End If

                                    ZapisLogovyRiadok($"Dorovnaná celková cena v {lstrMena} dokladu o hodnotu {lobjed.CmCelkom - lobjedObrirex.total_price_vat} na kartu {lpol.Katalog.Cislo}")
                                Else
                                    lpol.CenaBezDph = lobjedObrirex.total_price - lobjed.Zaklad
                                    lpol.CenaDph = lobjedObrirex.total_price_vat - lobjed.Celkom

                                    ZapisLogovyRiadok($"Dorovnaná celková cena v {lstrMena} dokladu o hodnotu {lobjed.Celkom - lobjedObrirex.total_price_vat} na kartu {lpol.Katalog.Cislo}")
                                End If
                                ' A negative difference is stored as positive prices with a
                                ' negative quantity. With an XML total of 100 and a document total
                                ' of 102, the line gets 2 with Vydaj -1, so its value still lowers
                                ' the total.
                                If lpol.CmCenaBezDph < 0 OrElse lpol.CmCenaDph < 0 OrElse lpol.CenaBezDph < 0 OrElse lpol.CenaDph < 0 Then
                                    If lpol.CmCenaBezDph < 0 Then lpol.CmCenaBezDph *= -1
                                    If lpol.CmCenaDph < 0 Then lpol.CmCenaDph *= -1
                                    If lpol.CenaBezDph < 0 Then lpol.CenaBezDph *= -1
                                    If lpol.CenaDph < 0 Then lpol.CenaDph *= -1
                                    lpol.Vydaj *= -1
                                End If


                                uow.AplikacnaLogikaVypnuta = lUlozeneAplikacneLogikaVypnuta

                                ' After the balancing line a remaining mismatch in the total with
                                ' VAT is only logged; the import continues.
                                lobjed.Prepocet()
                                If (If(lCMena, lobjed.CmCelkom, lobjed.Celkom) <> lobjedObrirex.total_price_vat) Then
                                    ZapisLogovyRiadok($"&CPozor nesúlad celkovej ceny OBJ a XML {lstrMena}, XML: {lobjedObrirex.total_price_vat}, OBJ: {IIf(lCMena, lobjed.CmCelkom, lobjed.Celkom)}")
                                End If
                            End If
                        Else
                            ' Outside shoptet, the difference is taken off the document's last
                            ' line, whichever line that is. A total of 101.50 against 101.00 in
                            ' the XML lowers that line's price by 0.50.
                            If (If(lCMena, lobjed.CmCelkom, lobjed.Celkom) <> lobjedObrirex.total_price_vat) Then
                                Dim lpolx As tPolOPF = lobjed.Polozky.Item(lobjed.Polozky.Count - 1)
                                If lCMena Then
                                    lpolx.CmCenaDph -= (lobjed.CmCelkom - lobjedObrirex.total_price_vat)
                                    ZapisLogovyRiadok($"Dorovnaná celková cena v {lstrMena} dokladu o hodnotu {lobjed.CmCelkom - lobjedObrirex.total_price_vat} na kartu {lpolx.Katalog.Cislo}")
                                Else
                                    lpolx.CenaDph -= (lobjed.Celkom - lobjedObrirex.total_price_vat)
                                    ZapisLogovyRiadok($"Dorovnaná celková cena v {lstrMena} dokladu o hodnotu {lobjed.Celkom - lobjedObrirex.total_price_vat} na kartu {lpolx.Katalog.Cislo}")
                                End If
                                lobjed.Prepocet()
                                If (If(lCMena, lobjed.CmCelkom, lobjed.Celkom) <> lobjedObrirex.total_price_vat) Then
                                    ZapisLogovyRiadok($"&CPozor nesúlad celkovej ceny OBJ a XML {lstrMena}, XML: {lobjedObrirex.total_price_vat}, OBJ: {IIf(lCMena, lobjed.CmCelkom, lobjed.Celkom)}")
                                End If
                            End If
                        End If
                    Else
                        ' Reached when the shipping id is empty; importovat is cleared so nothing
                        ' is committed.
                        ZapisLogovyRiadok("&C Neimportované, neexistujú položky dokladu")
                        importovat = False
                    End If
                Else
                    ZapisLogovyRiadok($"&C Neimportované, neexistuje organizacia '{lobjedObrirex.customer.invoice_company.company}'")
                    importovat = False
                End If
            End If
            ' Called whether or not the order is imported, with the flag passed along. The
            ' returned file, when present, is recorded on the order as its source file.
            Dim e As FileInfo = PrelozXMLSuborDoZalohy(importovat)
            If importovat Then
                If e Is Nothing = False Then
                    ' BolaChybaNejaka comes from the base class; a positive count adds a service
                    ' note to the saved order.
                    If BolaChybaNejaka > 0 Then lobjed.ServisnaSprava = "Pri importe XML vznikli problémy, viď. priebeh"
                    lobjed.ZdrojovySubor = e.FullName
                End If
                ' The only commit: when importovat is False the unit of work is disposed without
                ' saving anything created above.
                uow.CommitChanges()

                ' Mail templates are processed only after a successful commit, for the
                ' ObjednavkaImportWebObchod event.
                tSablonaMail.SpracujDokladSablonaMail(lobjed, tSablonaMail.eKedySpracovanie.ObjednavkaImportWebObchod, Nothing, "", "")
            End If
        End Using

    End Sub
    ''' <summary>
    ''' Chooses the type code from the VAT-number prefix when there is one, otherwise from the
    ''' invoice country. The "-PV" suffix marks orders without cash on delivery. Any code not
    ''' covered below stays "400-00".
    ''' </summary>
    Private Function NastavTypDokladu(sumaDobierky As Decimal, stat As String, IcdphStatu As String, datumDokladu As Date, shoptetDobierka As Boolean) As (String, Boolean)
        Dim dokladkod As String = "400-00"
        Dim pouzivatDobierku As Boolean = False
        ' Cash on delivery applies when the amount is nonzero, or for shoptet when the XML flags
        ' it; a zero amount with the flag set counts only for shoptet.
        If sumaDobierky <> 0 OrElse (shoptet AndAlso shoptetDobierka) Then pouzivatDobierku = True
        ' With prefix "CZ" and no cash on delivery the result is "415-CZ-PV"; "SK" maps into the
        ' "400-00" family instead.
        If IcdphStatu.IsNotEmpty Then
            Select Case IcdphStatu
                Case "HU"
                    If Not pouzivatDobierku Then
                        dokladkod = "415-HU-PV"
                    Else
                        dokladkod = "415-HU"
                    End If
                Case "CZ", "CS"
                    If Not pouzivatDobierku Then
                        dokladkod = "415-CZ-PV"
                    Else
                        dokladkod = "415-CZ"
                    End If
                Case "AT"
                    If Not pouzivatDobierku Then
                        dokladkod = "415-AT-PV"
                    Else
                        dokladkod = "415-AT"
                    End If
                Case "SK"
                    If Not pouzivatDobierku Then
                        dokladkod = "400-00-PV"
                    Else
                        dokladkod = "400-00"
                    End If
                Case Else
                    ' Other prefixes get their own "415" code only for shoptet and only when
                    ' listed in JeSkratkaStatuPouzivanaVTypochDokladov; otherwise "415-00".
                    If shoptet AndAlso JeSkratkaStatuPouzivanaVTypochDokladov(IcdphStatu) Then
                        If Not pouzivatDobierku Then
                            dokladkod = $"415-{IcdphStatu}-PV"
                        Else
                            dokladkod = $"415-{IcdphStatu}"
                        End If
                    Else
                        dokladkod = "415-00"
                    End If
            End Select
        Else
            ' Without a prefix, HU, CZ (also "CS" and "CZK") and AT choose between the "419" and
            ' "400" families by TurerOSS. DE gets a code only when TurerOSS is True and otherwise
            ' stays "400-00".
            Select Case stat
                Case "HU"
                    If TurerOSS(datumDokladu) Then
                        If Not pouzivatDobierku Then
                            dokladkod = "419-HU-PV"
                        Else
                            dokladkod = "419-HU"
                        End If
                    Else
                        If Not pouzivatDobierku Then
                            dokladkod = "400-HU-PV"
                        Else
                            dokladkod = "400-HU"
                        End If
                    End If
                Case "CZ", "CS", "CZK"
                    If TurerOSS(datumDokladu) Then
                        If Not pouzivatDobierku Then
                            dokladkod = "419-CZ-PV"
                        Else
                            dokladkod = "419-CZ"
                        End If
                    Else
                        If Not pouzivatDobierku Then
                            dokladkod = "400-CZ-PV"
                        Else
                            dokladkod = "400-CZ"
                        End If
                    End If
                Case "AT"
                    If TurerOSS(datumDokladu) Then
                        If Not pouzivatDobierku Then
                            dokladkod = "419-AT-PV"
                        Else
                            dokladkod = "419-AT"
                        End If
                    Else
                        If Not pouzivatDobierku Then
                            dokladkod = "400-AT-PV"
                        Else
                            dokladkod = "400-AT"
                        End If
                    End If

                Case "DE"
                    If TurerOSS(datumDokladu) Then
                        If Not pouzivatDobierku Then
                            dokladkod = "419-DE-PV"
                        Else
                            dokladkod = "419-DE"
                        End If
                    End If
                ' The remaining countries get their own "419" code only for shoptet and when the
                ' code is listed; "SK" becomes "400-00-PV" or "400-00".
                Case Else
                    If shoptet Then
                        If stat.Equals("SK") Then
                            If Not pouzivatDobierku Then
                                dokladkod = "400-00-PV"
                            Else
                                dokladkod = "400-00"
                            End If
                        ElseIf shoptet AndAlso JeSkratkaStatuPouzivanaVTypochDokladov(stat) Then
                            If Not pouzivatDobierku Then
                                dokladkod = $"419-{stat}-PV"
                            Else
                                dokladkod = $"419-{stat}"
                            End If
                        Else
                            dokladkod = "400-00"
                        End If
                    Else
                        dokladkod = "400-00"
                    End If
            End Select
        End If
        Return (dokladkod, pouzivatDobierku)
    End Function

    ''' <summary>
    ''' Exact, case-sensitive match against 26 two-letter codes; callers pass uppercased values.
    ''' </summary>
    Private Function JeSkratkaStatuPouzivanaVTypochDokladov(skratka As String) As Boolean
        Dim zoznamStatov() As String = {"AT", "BE", "BG", "HR", "CZ", "DK", "EE", "FI", "FR", "DE", "GR", "HU", "IE", "IT", "LV", "LT", "LU", "MT", "NL", "PL", "PT", "RO", "SK", "SI", "ES", "SE"}
        Return IIf(zoznamStatov.Contains(skratka), True, False)
    End Function

    ''' <summary>
    ''' Returns an unattached line for a non-stock card with the given catalog number in store "99".
    ''' When that card is missing, a new tKatalog with the given name, zero VAT rate and unit "ks"
    ''' is created without searching existing catalogs, plus a new card, and this is logged. The
    ''' line always has quantity 1, zero VAT and DphPlnenie "N01".
    ''' </summary>
    Private Function DajPomocnuPolozku(cislo As String, nazov As String, uow As UnitOfWorkSelneRix, objed As OrderDocument) As tPolOPF

        Dim lpolozka As New tPolOPF(uow)
        Dim cisloPol As String = cislo
        Dim lkarta As tKartaNeskladova = uow.FindObject(Of tKartaNeskladova)(CriteriaOperator.Parse(String.Format("{0}.{1}= ?  and  {2}.{3}= ?", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo), NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)), cisloPol, "99"))
        Dim lkatalog As tKatalog = lkarta?.Katalog
        If lkarta Is Nothing Then
            If lkatalog Is Nothing Then
                lkatalog = New tKatalog(uow)
                lkatalog.Cislo = cisloPol
                lkatalog.Nazov = nazov
                lkatalog.DphSadzba = (From s In New XPQuery(Of VatRate)(uow) Where
                                      s.Percento = 0).FirstOrDefault
                ' The unit code is lowercased before comparing, so "KS" or "Ks" also match.
                lkatalog.MJ = (From j In New XPQuery(Of tMJ)(uow) Where j.Kod.ToLower.Equals("ks")).FirstOrDefault
            End If
            lkarta = New tKartaNeskladova(uow)
            lkarta.ServisnaSprava = "Zavedena IMPORT OBRIREX WEB"
            lkarta.Katalog = lkatalog
            lkarta.Sklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSklad.Cislo)), "99"))
            ZapisLogovyRiadok(String.Format("&C Nenájdená karta {0}, sklad {1}", cisloPol, lkarta.Sklad.Cislo))
        End If
        lpolozka.Vydaj = 1
        lpolozka.DokladOPF = objed
        lpolozka.SkladKarta = lkarta
        lpolozka.Katalog = lkatalog
        lpolozka.DphSadzba = (From s In New XPQuery(Of VatRate)(uow) Where
                                           s.Percento = 0).FirstOrDefault
        lpolozka.DphPlnenie = (From p In New XPQuery(Of tDphPlnenie)(uow) Where
                               p.Kod = "N01").FirstOrDefault
        Return lpolozka
    End Function

    ''' <summary>
    ''' Always True for shoptet. Otherwise True only when SpolocneAppData.Turer is set and the date
    ''' falls on or after a fixed cutoff; only the date part is compared.
    ''' </summary>
    Private Function TurerOSS(datum As Date) As Boolean

        Return (oAplikaciaData.SpolocneAppData.Turer And datum.Date >= New Date(2021, 7, 1)) OrElse shoptet
    End Function


    ''' <summary>
    ''' XmlSerializer maps each public field to the child element of the same name. Fields with an
    ''' initializer stay String.Empty when their element is absent, while order, order_id, created
    ''' and the nested objects stay Nothing.
    ''' </summary>
    <XmlRoot(ElementName:="order", IsNullable:=False)>
    Public Class OrderObrirex
        Public order As String
        Public order_id As String
        Public total_price As Decimal
        Public total_price_vat As Decimal
        Public order_note As String = String.Empty
        Public discount As String = String.Empty
        Public currency_code As String = String.Empty
        Public created As String
        Public customer As customer1
        Public shipping As shipping1
        Public payment As payment1

        ''' <summary>
        ''' Items are read from an "items" wrapper holding "item" elements.
        ''' </summary>
        <XmlArray("items")>
        <XmlArrayItem(ElementName:="item", IsNullable:=True, Type:=GetType(itemok))>
        Public Polozky() As itemok

        ''' <summary>
        ''' Customer data: name and contacts, the invoice address, company identifiers and the
        ''' delivery address, each read from its own child element.
        ''' </summary>
        Public Class customer1
            Public name As String = String.Empty
            Public surname As String = String.Empty
            Public email As String = String.Empty
            Public phone As String = String.Empty
            Public invoice_address As invoice_address1
            Public invoice_company As invoice_company1
            Public delivery_address As delivery_address1
            Public Class invoice_address1
                Public street As String = String.Empty
                Public city As String = String.Empty
                Public postcode As String = String.Empty
                Public country_id As String = String.Empty

            End Class
            Public Class invoice_company1
                Public company As String = String.Empty
                Public ico As String = String.Empty
                Public dic As String = String.Empty
                Public ic_dph As String = String.Empty


            End Class
            Public Class delivery_address1
                Public name As String = String.Empty
                Public surname As String = String.Empty
                Public company As String = String.Empty
                Public street As String = String.Empty
                Public city As String = String.Empty
                Public postcode As String = String.Empty
                Public country_id As String = String.Empty
            End Class

        End Class
        ''' <summary>
        ''' Shipping id, name, VAT percentage and prices.
        ''' </summary>
        Public Class shipping1
            Public shipping_id As String = String.Empty
            Public shipping_name As String = String.Empty
            Public shipping_vat_percentage As Decimal
            Public shipping_price_vat As Decimal
            Public shipping_price_base As Decimal

        End Class
        ''' <summary>
        ''' payment_cash_on_delivery matters only for shoptet orders.
        ''' </summary>
        Public Class payment1
            Public payment_id As String = String.Empty
            Public payment_name As String = String.Empty
            Public payment_price_vat As Decimal
            Public payment_price_base As Decimal
            Public payment_cash_on_delivery As Boolean
        End Class
        ''' <summary>
        ''' product_code may hold several codes joined by "|", or by "_" for shoptet; price_vat is
        ''' the total spread across the lines made from those codes.
        ''' </summary>
        Public Class itemok
            Public product_variant_id As String = String.Empty
            Public product_name As String = String.Empty
            Public product_code As String = String.Empty
            Public quantity As Decimal
            Public price As Decimal
            Public price_vat As Decimal
        End Class
    End Class

#End Region


End Class
End Namespace
