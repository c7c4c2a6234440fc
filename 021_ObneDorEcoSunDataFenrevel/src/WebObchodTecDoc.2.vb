' Fills an order document from one imported shop order, inside a single unit of work. It first
' sets the document type, numbers, date and currency rate. It then finds or creates the partner
' organization and the delivery address, and links phones and existing persons from every customer
' address. Finally it resolves payment and shipping. The organization must be settled before the
' address and contact steps, because each of them references it. On failure the method writes
' pChyba, logs it, raises an import notification and returns False; it commits nothing itself.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Partial Public Class WebObchodTecDoc
    Inherits WebObchodBase

    Private Function PriradOrganizaciuAVyplnHlaicku(ByRef pChyba As String, uowObj As UnitOfWorkEcoSun, ByVal o As order, ByVal Obj As OrderDocument) As Boolean
        ' One query over all organizations, reused by every identification lookup below.
        Dim ii = New XPQuery(Of tOrganizacia)(uowObj)
        Dim fNacitajStat As New Func(Of String, String, tStat)(AddressOf NacitajStat)
        Dim fNajdiKurz As New Func(Of tKurzovyListok)(AddressOf NajdiKurz)
        Dim shippingaddress As address
        ' The two type values are matched against each customer address type: "billing" selects
        ' the invoicing address and "delivery" the shipping one.
        Dim billingaddress As String = "billing"
        Dim shippingaddresscoll = "delivery"
        Dim vFormaUhrady As (Found As Boolean, FormaUhrady As eFormaUhrady)

        Dim Organizacia As tOrganizacia = Nothing
        Dim obo As order_header = o.order_header
        Dim adresaexists As tAdresa = Nothing

        Obj.OBJ = True
        Obj.Zdroj = eZdrojOBJD.Import_SHOP_XML
        ' With no configured document type, the first type whose movement type has code 400 is
        ' used; otherwise the type is matched by its own code.
        If WebZaznam.ObjImpTypDokladu.IsEmpty Then
            Obj.Typ = (From dt In New XPQuery(Of tDokladTyp)(uowObj) Where dt.TypPohybu.Kod = 400).FirstOrDefault
        Else
            Obj.Typ = (From dt In New XPQuery(Of tDokladTyp)(uowObj) Where dt.Kod = WebZaznam.ObjImpTypDokladu).FirstOrDefault
        End If
        Obj.VS = obo.order_id.ToString
        Obj.VS_OBJ = obo.order_number.ToString

        ' The shop date must follow the "dd.MM.yyyy HH:mm" pattern to be parsed.
        Obj.Datum = ObneDor.Fw.Base.ExtensionsString.ToDate(obo.date, "dd.MM.yyyy HH:mm", True)


        ' Only non-EUR orders switch the document to foreign-currency entry; EUR orders keep the
        ' document's defaults.
        If obo.currency <> "EUR" Then
            Obj.ZadavatVCudzejMene = True
            Obj.Mena = (From m In New XPQuery(Of tMena)(uowObj) Where m.KodMeny = obo.currency).FirstOrDefault
            ' Foreign currency is flagged only when the currency code was found and it differs
            ' from the global domestic currency.
            Obj.CudziaMena = ((Not Obj.Mena Is Nothing) AndAlso (Not (Obj.Mena Is ADE.Nastavenia.Global.DomacaMena)))
            Dim vKurzList = fNajdiKurz.Invoke
            ' When no rate list is found, the latest rates are fetched from the ECB and the lookup
            ' is retried once; if it still fails, Kurz is left as it was.
            If vKurzList Is Nothing Then
                ADE.SpolocneAppDataEcoSun.NacitajKurzListok(ReadKLFromECB.eRozsahStiahnutiaECB.Posledny_a_aktualne)
                vKurzList = fNajdiKurz.Invoke
            End If
            If vKurzList IsNot Nothing Then
                Obj.Kurz = vKurzList.Stred
            End If

        End If
        ' For the billing address the display name is the company when one is filled in, otherwise
        ' the person's name; the address record is kept alongside it.
        Dim shippingname = (From a In o.order_header.customer_addresses Where (a.type = billingaddress) Select Nazov = If(a.company.IsNotEmpty, a.company, a.name), Adresa = a).FirstOrDefault
        shippingaddress = (From a In o.order_header.customer_addresses Where (a.type = shippingaddresscoll)).FirstOrDefault
        ' The organization is identified by ICO, then DIC, then e-mail, then name, with each value
        ' trimmed and lower-cased. The first step that returns a match wins.
        If o.order_header.ico?.IsNotEmpty Then
            Organizacia = ii.Where(Function(x As tOrganizacia) String.IsNullOrEmpty(x.ICO) = False AndAlso x.ICO.Trim.ToLower = o.order_header.ico.Trim.ToLower).FirstOrDefault
        End If
        If Organizacia Is Nothing AndAlso o.order_header.dic?.IsNotEmpty Then
            Organizacia = ii.Where(Function(x As tOrganizacia) String.IsNullOrEmpty(x.DIC) = False AndAlso x.DIC.Trim.ToLower = o.order_header.dic.Trim.ToLower).FirstOrDefault

        End If
        If Organizacia Is Nothing AndAlso o.order_header.email.IsNotEmpty Then
            Organizacia = ii.Where(Function(x As tOrganizacia) x.Mail IsNot Nothing AndAlso x.Mail.Cislo.Trim.ToLower = o.order_header.email.Trim.ToLower).FirstOrDefault
        End If
        If Organizacia Is Nothing Then
            If shippingname.Nazov.IsNotEmpty Then
                Organizacia = ii.Where(Function(x As tOrganizacia) String.IsNullOrEmpty(x.Nazov) = False AndAlso x.Nazov.Trim.ToLower = shippingname.Nazov.Trim.ToLower).FirstOrDefault
                If Organizacia Is Nothing Then
                    ' Only an unknown name leads to a new company. It is created from the billing
                    ' address, and it gets a postal address only when the delivery address has a
                    ' name.
                    Organizacia = New tOrganizacia(uowObj) With {.Nazov = shippingname.Nazov, .TypPartnera = EnumTypPartnera._1_Firma, .ICO = o.order_header.ico, .DIC = o.order_header.dic}
                    Organizacia.FakturacnaAdresa = New tAdresa(uowObj) With {.Organizacia = Organizacia, .Ulica = shippingname.Adresa.street, .Mesto = shippingname.Adresa.city, .PSC = shippingname.Adresa.post_code}
                    If shippingaddress IsNot Nothing AndAlso shippingaddress.name.IsNotEmpty Then
                        Organizacia.PostovaAdresa = New tAdresa(uowObj) With {.Organizacia = Organizacia, .Ulica = shippingaddress.street, .Mesto = shippingaddress.city, .PSC = shippingaddress.post_code}
                    End If
                    Organizacia.FakturacnaAdresa.Stat = fNacitajStat.Invoke(shippingname.Adresa.state_iso, shippingname.Adresa.country)
                    If shippingaddress IsNot Nothing AndAlso Organizacia.PostovaAdresa IsNot Nothing Then
                        Organizacia.PostovaAdresa.Stat = fNacitajStat.Invoke(shippingaddress.state_iso, shippingaddress.country)
                    End If
                    If shippingname.Adresa.telephone.IsNotEmpty Then
                        Dim ppppp = tKomunikacneCislo.Vytvor(uowObj, shippingname.Adresa.telephone, eTypCisla.Telefón, Organizacia)
                        Organizacia.Telefon = ppppp
                    End If
                    If o.order_header.email.IsNotEmpty Then
                        Dim pppp = tKomunikacneCislo.Vytvor(uowObj, o.order_header.email, eTypCisla.Mail, Organizacia)
                        Organizacia.Mail = pppp
                    End If


                End If
            End If
        End If
        ' This is reached only when no identifier matched and the billing name is empty.
        If Organizacia Is Nothing Then
            pChyba = String.Format("Organizácia pre obj. {0} nenájdená ani nevytvorená - obj neimportovaná", o.order_header.order_number)
            VytvorAUlozNotifikaciuImport(pChyba)
            LogZapis(pChyba)
            Return False
        End If
        ' The delivery address is searched in the organization's Adresy, then in AdresyAll, then
        ' among all stored addresses, and is created only when all three miss. A match from the
        ' whole database may belong to another organization.
        If shippingaddress IsNot Nothing Then
            Dim fJeRovnakaAdresa = Function(a As tAdresa) a.IsEqualTo(shippingaddress)
            adresaexists = (From a As tAdresa In Organizacia.Adresy).Where(fJeRovnakaAdresa).FirstOrDefault
            If adresaexists Is Nothing Then
                Try
                    ' An InvalidOperationException here is ignored, so the search falls through to
                    ' the database-wide query.
                    adresaexists = (From a As tAdresa In Organizacia.AdresyAll).Where(fJeRovnakaAdresa).FirstOrDefault
                Catch ex As InvalidOperationException

                End Try
            End If
            If adresaexists Is Nothing Then
                adresaexists = (From a As tAdresa In (New XPQuery(Of tAdresa)(uowObj))).Where(fJeRovnakaAdresa).FirstOrDefault
            End If
            If adresaexists Is Nothing Then
                adresaexists = New tAdresa(uowObj) With {.Ulica = shippingaddress.street, .Mesto = shippingaddress.city, .PSC = shippingaddress.post_code, .Organizacia = Organizacia, .Stat = fNacitajStat.Invoke(shippingaddress.state_iso, shippingaddress.country)}
            End If
        Else
            ' Without a delivery address, the billing address doubles as the delivery address.
            adresaexists = Organizacia.FakturacnaAdresa
        End If

        Obj.Organizacia = Organizacia
        Obj.ICDPH = Organizacia.ICDPH
        Obj.FakturacnaAdresa = Organizacia.FakturacnaAdresa
        Obj.AdresaDorucenia = adresaexists

        ' Each customer address, both billing and delivery, contributes its phone and, if one
        ' exists, a matching person.
        For Each x In o.order_header.customer_addresses

            Dim tkomcislobilling As tKomunikacneCislo = Nothing
            Dim osoba As tOsoba = Nothing


            If x.telephone.IsNotEmpty Then
                Dim fJeRovnakeCislo = Function(y As tKomunikacneCislo) y.Cislo = x.telephone
                ' The phone is looked up first among the organization's phones, then across all
                ' stored numbers. A new number becomes the main phone if none is set; otherwise it
                ' is added to Telefony.
                tkomcislobilling = (From y As tKomunikacneCislo In Organizacia.Telefony).Where(fJeRovnakeCislo).FirstOrDefault
                If tkomcislobilling Is Nothing Then

                    tkomcislobilling = (From xx As tKomunikacneCislo In New XPQuery(Of tKomunikacneCislo)(uowObj)).Where(fJeRovnakeCislo).FirstOrDefault
                    If tkomcislobilling Is Nothing Then
                        tkomcislobilling = tKomunikacneCislo.Vytvor(uowObj, x.telephone, eTypCisla.Telefón, Organizacia)
                        If Organizacia.Telefon Is Nothing Then
                            Organizacia.Telefon = tkomcislobilling
                        Else
                            Organizacia.Telefony.Add(tkomcislobilling)
                        End If
                    End If
                End If
            End If
            If x.name.IsNotEmpty Then
                ' Persons are matched on first name plus surname with spaces removed and case
                ' ignored. For example, "Ab Cd" matches Meno "Ab" with Priezvisko "Cd", because
                ' both give "abcd". No person is created when none matches.
                osoba = (From s In New XPQuery(Of tOsoba)(uowObj) Let Meno = (s.Meno & s.Priezvisko).Replace(" ", "").ToLower Where Meno = x.name.Replace(" ", "").ToLower Select s).FirstOrDefault
                If osoba IsNot Nothing Then
                    ' The person's phone is overwritten with this address's number, and that is
                    ' Nothing when the address has no telephone.
                    osoba.Telefon = tkomcislobilling
                    osoba.Mail = DajEmailAkoObjekt(Organizacia, False)
                    osoba.Organizacia = Organizacia
                    ' Only a person from a delivery address becomes the document's contact; with
                    ' several such addresses, the last match wins.
                    If x.type = shippingaddresscoll Then
                        Obj.Osoba = osoba
                    End If
                End If
            End If
        Next

        ' An unknown payment id aborts the import even though the organization, address and phone
        ' objects have already been created in the unit of work.
        vFormaUhrady = DajFormuUhrady(o.order_header.id_payment)
        If vFormaUhrady.Found Then
            Obj.FormaUhrady = vFormaUhrady.FormaUhrady
        Else
            pChyba = String.Format("Objednávka {0} obsahuje nedefinovaný spôsob platby", o.order_header.order_number)
            LogZapis(pChyba)
            VytvorAUlozNotifikaciuImport(pChyba)
            Return False
        End If
        ' Shipping is set only when the order header carries shipping data.
        If o.order_header.shipping IsNot Nothing Then
            Obj.Doprava = DajDopravu(uowObj, o.order_header)
        End If

        Return True
    End Function

End Class
