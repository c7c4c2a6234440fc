Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class CustomerHelper

    ''' <summary>
    ''' Returns False when no company has this ICO. With several matches only the first is changed.
    ''' An empty status clears the company's status.
    ''' </summary>
    Public Function UlozStavZakaznika(ico As String, status As String) As Boolean
        Using uow = New UnitOfWorkEcoSun(AplikaciaData)
            Dim Org = (From o In uow.Query(Of tOrganizacia)() Where o.ICO = ico).FirstOrDefault
            If Org Is Nothing Then
                Return False
            End If
            If status.IsNotEmpty Then
                Dim _Status = (From s In uow.Query(Of tStavKontaktu)() Where s.Stav.ToLower.Trim = status.ToLower.Trim).FirstOrDefault
                If _Status Is Nothing Then
                    _Status = New tStavKontaktu(uow)
                    _Status.Stav = status
                End If
                Org.Stav = _Status
            Else
                Org.Stav = Nothing
            End If
            uow.CommitChanges()
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Looks up a company by key or ICO, then ICO, then name. It creates the company if none is
    ''' found and updates it from the customer. It returns Nothing only in the Tortatix ICO case
    ''' below.
    ''' </summary>
    Friend Shared Function VytvorAktualizujZakaznika(c As Customer, uow As UnitOfWorkEcoSun, dp As DatoveProstredie, Optional obj As tDokladODPFV = Nothing, Optional ByRef t As Tuple(Of OrderWriteResult, ErrorResult) = Nothing, Optional ByRef tuple As Tuple(Of CustomerCardWriteResult, ErrorResult) = Nothing, Optional cp As tDokladCP = Nothing, Optional ByRef t2 As Tuple(Of OfferWriteResult, ErrorResult) = Nothing) As tOrganizacia
        Dim aplData = uow.AplikaciaDataEcoSun
        Dim organizacia As tOrganizacia = Nothing
        Dim ro = CriteriaOperator.Parse("")
        If dp.Roofing Then
            ro = CriteriaOperator.Parse("Neplatny = ?", False)
        End If
        c = OrderHelper.KonvertujObjektNaKorektneRetazne(dp, c)
        Select Case c.CustomerType
            Case CustomerType.Citizen
                If dp.Tortatix Then
                    ' Under Tortatix a company of this type can only be identified by ICO. Without
                    ' it nothing is created and the caller gets Nothing.
                    If c.RegistrationNumber.IsEmpty Then
                        Return Nothing
                    End If
                    organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", c.RegistrationNumber))
                Else
                    'hladanie podla registracneho cisla je riskantne hlavne v pripade ze je generovane z Customer.Id, lebo toto moze byt aj stare ICO
                    'takze hladame zhodu CustomerId s OID alebo ID (ktore by malo ist o OID)
                    organizacia = uow.GetObjectByKey(Of tOrganizacia)(c.CustomerId)
                    If dp.Roofing Then
                        ' The lookup by key does not apply ro, so an invalid company is discarded
                        ' here under Roofing.
                        If organizacia?.Neplatny Then
                            organizacia = Nothing
                        End If
                    End If
                End If
                'na druhom mieste hladame podla ICO, pretoze to sa po starych implementaciach CustomerId nezhodovalo
                'v prechodnom obdobi sa moze stat ze nebude najdeny, pretoze aktualny Customer uz ma Id=ICO, dokedy sa ExternyKod nezmeni, musi sa nechat aj podla OID
                If (organizacia Is Nothing) AndAlso (c.RegistrationNumber.IsNotEmpty) Then
                    'zistenie ze Organizacia existuje
                    organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.And(CriteriaOperator.Parse("ICO = ?", c.RegistrationNumber), ro))
                End If
            Case CustomerType.Company
                'hladanie podla registracneho cisla je riskantne hlavne v pripade ze je generovane z Customer.Id, lebo toto moze byt aj stare ICO
                'takze hladame zhodu CustomerId s OID alebo ID (ktore by malo ist o OID)
                If dp.Tortatix Then
                    ' Under Tortatix, CustomerId is compared against ICO, not used as a key.
                    organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", c.CustomerId))
                Else
                    organizacia = uow.GetObjectByKey(Of tOrganizacia)(c.CustomerId)
                    If dp.Roofing Then
                        If organizacia?.Neplatny Then
                            organizacia = Nothing
                        End If
                    End If
                End If
                'na druhom mieste hladame podla ICO, pretoze to sa po starych implementaciach CustomerId nezhodovalo
                'v prechodnom obdobi sa moze stat ze nebude najdeny, pretoze aktualny Customer uz ma Id=ICO, dokedy sa ExternyKod nezmeni, musi sa nechat aj podla OID
                If (organizacia Is Nothing) AndAlso (c.RegistrationNumber.IsNotEmpty) Then
                    organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.And(CriteriaOperator.Parse("ICO = ?", c.RegistrationNumber), ro))
                End If
                'na tretom mieste hladame podla nazvu
                If (organizacia Is Nothing) AndAlso (c.CompanyName.IsNotEmpty) Then
                    organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.And(CriteriaOperator.Parse("Lower([Nazov]) = ?", c.CompanyName.ToLower), ro))
                    If dp.Roofing Then
                        If (organizacia Is Nothing) AndAlso c.CompanyName.Contains(" ") Then
                            Dim arr = c.CompanyName.Split({" "c})
                            ' Takes the second word of the name, so for "Alfa Beta Plus" this is
                            ' "Beta". A name with a trailing space gives an empty word and the
                            ' loose search is skipped.
                            Dim primeneZaciatok = arr(1)
                            If primeneZaciatok.IsNotEmpty Then
                                ' Loose match on any name containing a space followed by that
                                ' word. The first company whose e-mail ZhodujeSaMail accepts wins.
                                Dim lstOrg = (From x In uow.Query(Of tOrganizacia)() Where String.IsNullOrEmpty(x.Nazov) = False AndAlso x.Nazov.ToLower.Contains(" " & primeneZaciatok.ToLower)).ToList
                                organizacia = lstOrg.Where(Function(x) ZhodujeSaMail(x, c.Email)).FirstOrDefault
                            End If
                        End If
                    End If
                    ' A match by name is dropped unless ZhodujeSaMail accepts it with the
                    ' customer's e-mail, so a shared name alone never links the customer to a
                    ' company.
                    If Not ZhodujeSaMail(organizacia, c.Email) Then
                        organizacia = Nothing
                    End If
                End If
        End Select
        ' The Tortatix ICO lookups ignore ro, so under Roofing an invalid company can still be
        ' found there. It is dropped here and a new company is created instead.
        If dp.Roofing Then
            If organizacia?.Neplatny Then
                organizacia = Nothing
            End If
        End If
        'vytvorenie Organizacie
        If organizacia Is Nothing Then
            organizacia = New tOrganizacia(uow)
            If Not dp.Tortatix Then
                ' Outside Tortatix the new record takes CustomerId as its key, so the next call
                ' finds it directly by GetObjectByKey.
                organizacia.Oid = c.CustomerId
            End If
            If t IsNot Nothing Then t.Item1.CustomerCreated = True
            If tuple IsNot Nothing Then tuple.Item1.CustomerCreated = True
        Else
            If t IsNot Nothing Then t.Item1.CustomerUpdated = True
            If tuple IsNot Nothing Then tuple.Item1.CustomerUpdated = True
        End If
        'aktualizacia Organizacie
        If obj Is Nothing Or organizacia.NovyZaznam Then
            If dp.Tortatix Then
                If organizacia.NovyZaznam Then
                    organizacia.Nazov = Left(c.CompanyName, aplData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(organizacia.Nazov), False))
                End If
            Else
                organizacia.Nazov = Left(c.CompanyName, aplData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(organizacia.Nazov), False))
            End If
            organizacia.DIC = Left(c.TaxIdentificationNumber, aplData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(organizacia.DIC), False))
            organizacia.ICDPH = Left(c.VATIdentificationNumber, aplData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(organizacia.ICDPH), False))
            organizacia.ICO = Left(c.RegistrationNumber, aplData.GetMaxPropertySize(GetType(tOrganizacia), NameOf(organizacia.ICO), False))
            PriradCustomerType(organizacia, c.CustomerType)
        End If
        If Not c.NotRegistered Then
            organizacia.WebObchod = True
            organizacia.WebObchody = Retazce.ZlucenieSlov(organizacia.WebObchody, dp.WebObchod.Oid.ToString, ", ")
        End If
        If c.Status.IsNotEmpty Then
            ' The status is matched ignoring case and surrounding spaces, and created with the
            ' given text if missing. An empty status leaves the current one, unlike
            ' UlozStavZakaznika, which clears it.
            Dim _Status = (From s In uow.Query(Of tStavKontaktu)() Where s.Stav.ToLower.Trim = c.Status.ToLower.Trim).FirstOrDefault
            If _Status Is Nothing Then
                _Status = New tStavKontaktu(uow)
                _Status.Stav = c.Status
            End If
            organizacia.Stav = _Status
        End If
        'pridanie Kontaktnej osoby ak je dodana
        Dim kontaktnaOsoba = PridajOsobu(organizacia, c.Person, dp, True)
        'pridanie mobilu
        'pridavanie vseobecneho kontaktu, pokial je v staej implementacii pouziti v Oasis a Ecosun jeden behzsi zamestnanec nie je mozne pridavat kontakty
        Dim k As tKomunikacneCislo
        k = PridajKontakt(organizacia, c.Mobile, eTypCisla.Mobil)
        ' The first stored mobile is kept, except under Tortatix, where the latest one replaces it.
        ' The same rule applies to phone and mail below.
        If organizacia.Mobil Is Nothing Or dp.Tortatix Then
            If k IsNot Nothing Then
                organizacia.Mobil = k
            End If
        End If
        'pridanie telefonu
        k = PridajKontakt(organizacia, c.Phone, eTypCisla.Telefón)
        If organizacia.Telefon Is Nothing Or dp.Tortatix Then
            If k IsNot Nothing Then
                organizacia.Telefon = k
            End If
        End If
        'pridanie mailu
        k = PridajKontakt(organizacia, c.Email, eTypCisla.Mail)
        If organizacia.Mail Is Nothing Or dp.Tortatix Then
            If k IsNot Nothing Then
                organizacia.Mail = k
            End If
        End If
        If obj IsNot Nothing Then
            'pridanie mobilu a mailu do dokladu
            PridajMobilEmail(uow, organizacia, c.Email, c.Phone, c.Mobile, obj)
            If kontaktnaOsoba IsNot Nothing AndAlso c.Person IsNot Nothing Then
                obj.Osoba = kontaktnaOsoba
                PridajMobilEmail(uow, kontaktnaOsoba, c.Person.Email, c.Person.Phone, c.Person.Mobile, obj)
            End If
        End If
        If cp IsNot Nothing Then
            'pridanie mobilu a mailu do dokladu
            PridajMobilEmailCP(uow, organizacia, c.Email, c.Phone, c.Mobile, cp)
            If kontaktnaOsoba IsNot Nothing AndAlso c.Person IsNot Nothing Then
                cp.Osoba = kontaktnaOsoba
                PridajMobilEmailCP(uow, kontaktnaOsoba, c.Person.Email, c.Person.Phone, c.Person.Mobile, cp)
            End If
        End If
        'pridanie osob
        PridajOsoby(c, uow, organizacia, dp)
        'pridanie adries
        PridajAdresy(c, uow, organizacia, dp)
        'pridanie bankoveho uctu
        PridajBankovyUcet(organizacia, c.IBAN, dp)
        'pridanie HS
        If organizacia.NovyZaznam Then
            ' The profit centre is set only on a new company, and an unknown code is ignored.
            PridajHS(organizacia, c.ProfitCentreCode)
        End If
        ' Branches are synchronized only when no order document is given.
        If obj Is Nothing Then
            VytvorAktualizujPrevadzky(c, uow, dp, organizacia)
        End If
        ' Only levels 1 to 8 are accepted; any other value keeps the current level.
        If c.PriceLevel > 0 And c.PriceLevel < 9 Then
            organizacia.AkaCena = c.PriceLevel
        End If
        If dp.Miverio Then
            organizacia?.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DeepReload(False)
        End If
        Return organizacia
    End Function

    Private Shared Sub PridajOsoby(c As Customer, uow As UnitOfWorkEcoSun, organizacia As tOrganizacia, dp As DatoveProstredie)
        If c.Persons Is Nothing Then
            Exit Sub
        End If
        For Each p In c.Persons
            PridajOsobu(organizacia, p, dp, False)
        Next
    End Sub
    Private Shared Sub PridajOsoby(c As CompanyBranch, uow As UnitOfWorkEcoSun, prevadzka As tPrevadzka, dp As DatoveProstredie)
        If c.Persons Is Nothing Then
            Exit Sub
        End If
        For Each p In c.Persons

            PridajOsobu(prevadzka, p, dp, False)
        Next
    End Sub
    Private Shared Sub PridajBankovyUcet(organizacia As tOrganizacia, iBAN As String, dp As DatoveProstredie)
        If iBAN.IsEmpty Then
            Exit Sub
        End If
        ' IBANs are compared exactly, so a differently formatted IBAN adds a second account.
        Dim BankovyUcet = (From u In organizacia.BankoveUcty.Cast(Of tBankovyUcet)() Where u.IBAN = iBAN).FirstOrDefault
        If BankovyUcet Is Nothing Then
            BankovyUcet = New tBankovyUcet(organizacia.Uow)
            BankovyUcet.IBAN = iBAN
            organizacia.BankoveUcty.Add(BankovyUcet)
        End If
        ' The first account becomes the main account, except under Tortatix, where the latest IBAN
        ' always does.
        If organizacia.HlavnyUcet Is Nothing Or dp.Tortatix Then
            organizacia.HlavnyUcet = BankovyUcet
        End If
    End Sub
    Private Shared Sub PridajHS(organizacia As tOrganizacia, HS As String)
        If HS.IsEmpty Then
            Exit Sub
        End If
        Dim _hs = CType(organizacia.Uow, Session).FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", HS))
        If _hs IsNot Nothing Then
            organizacia.HS = _hs
        End If
    End Sub

End Class
