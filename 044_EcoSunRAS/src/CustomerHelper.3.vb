' Converts a stored organization, together with its addresses, branches, persons and contact
' numbers, into a Customer object, and stores an incoming Customer back through a unit of work.
' DajZakaznika copies the scalar fields itself and delegates to the shared helpers for addresses,
' branches, main person and change date. Those helpers reuse DajPerson and DajAdresu, so persons
' and addresses are mapped the same way at every level. Contact values are read from the Cislo of
' linked number records, and a missing link yields Nothing rather than an error. UlozZakaznika is
' the write path and commits its own unit of work.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class CustomerHelper

    ''' <summary>
    ''' Returns Nothing when no organization is given, so callers must handle a Nothing result.
    ''' </summary>
    Private Function DajZakaznika(organizacia As tOrganizacia, uow As UnitOfWorkEcoSun) As Customer
        If organizacia Is Nothing Then Return Nothing

        Dim cust As New Customer
        ' Only the Fyzický legal form maps to Citizen; every other value becomes Company.
        If organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            cust.CustomerType = CustomerType.Citizen
        Else
            cust.CustomerType = CustomerType.Company
        End If
        cust.CustomerId = organizacia.Oid
        ' GroupId keeps its default when the organization has no partner group.
        If organizacia.SkupinaPartnerov IsNot Nothing Then
            cust.GroupId = organizacia.SkupinaPartnerov.Oid
        End If
        cust.CompanyName = organizacia.Nazov
        cust.OrganizationId = organizacia.IdOrganizacie
        cust.RegistrationNumber = organizacia.ICO
        cust.VATIdentificationNumber = organizacia.ICDPH
        cust.TaxIdentificationNumber = organizacia.DIC
        cust.Phone = organizacia.Telefon?.Cislo
        cust.Mobile = organizacia.Mobil?.Cislo
        cust.Email = organizacia.Mail?.Cislo

        ' BillingAddress becomes Nothing when there is no billing address, because DajAdresu
        ' passes Nothing through.
        cust.BillingAddress = DajAdresu(organizacia.FakturacnaAdresa)
        cust.ShippingAddresses = DajPostoveAdresy(organizacia)
        cust.Branches = DajPrevadzky(organizacia)
        ' ProfitCentreCode is set only when both the linked record and its Cislo exist; otherwise
        ' the Customer's default stays.
        If organizacia.HS?.Cislo IsNot Nothing Then
            cust.ProfitCentreCode = organizacia.HS.Cislo
        End If
        cust.Person = DajOsobu(organizacia)

        ' Starts from the customer discount; the block below may replace it with a higher value.
        cust.PercentualDiscount = organizacia.OdberatelskaZlava

        ' When dp.Lubica is set and the global setting asks for the higher discount, the larger of
        ' the customer and turnover discounts wins; for example, 5 and 8 give 8, and equal values
        ' give the same number either way.
        If dp.Lubica Then
            If organizacia.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UplatnitZOdberAObratZlavyVyssiu Then
                cust.PercentualDiscount = If(organizacia.OdberatelskaZlava > organizacia.AktualnaObratovaZlava, organizacia.OdberatelskaZlava, organizacia.AktualnaObratovaZlava)
            End If
        End If

        cust.PriceLevel = organizacia.AkaCena
        cust.DueDate = organizacia.DobaSplatnosti

        cust.IsDisabled = organizacia.Neplatny

        cust.AssociatedUser = organizacia.Priradeny?.LoginMeno

        cust.OrganizationalUnit = organizacia.OrganizacnaJednotka?.OrgJed

        ' Because this date covers related records too, an edit to an address, number, person or
        ' branch also marks the customer as changed.
        cust.DateChanged = DajDatumPoslednejZmeny(organizacia)

        '' obraty
        cust.Turnover = organizacia.AktualnyObratPreZlavu
        cust.TurnoverDiscount = organizacia.AktualnaObratovaZlava

        Return cust
    End Function

    ''' <summary>
    ''' Maps each person through DajPerson, and returns Nothing rather than an empty list when the
    ''' collection itself is Nothing.
    ''' </summary>
    Private Shared Function DajOsoby(organizacia As tOrganizacia) As List(Of Person)
        If organizacia.Osoby Is Nothing Then
            Return Nothing
        End If

        Dim lst As New List(Of Person)
        For Each o In organizacia.Osoby
            lst.Add(DajPerson(o))
        Next
        Return lst
    End Function

    ''' <summary>
    ''' Starts from the organization's own change date and raises it to the latest change or
    ''' creation date found in its addresses, communication numbers, persons, branches and the
    ''' branches' addresses. For example, an organization changed on day 3, with an address created
    ''' on day 7 and a person changed on day 5, gives day 7. The Count checks ensure Max is only
    ''' taken over non-empty collections.
    ''' </summary>
    Private Shared Function DajDatumPoslednejZmeny(organizacia As tOrganizacia) As Date
        Dim datumZmeny = organizacia.LogDatumZmeny

        If organizacia.Adresy.Count > 0 Then
            Dim v1 = (From d As tAdresa In organizacia.Adresy Select d.LogDatumZmeny).Max
            Dim v2 = (From d As tAdresa In organizacia.Adresy Select d.LogDatumVytvorenia).Max
            ' Takes both maxima into account, so a creation date newer than every change date
            ' still counts.
            datumZmeny = (From d In {datumZmeny, v1, v2} Select d).Max
        End If

        If organizacia.KomunikacnyZoznamAll.Count > 0 Then
            Dim v1 = (From d As tKomunikacneCislo In organizacia.KomunikacnyZoznamAll Select d.LogDatumZmeny).Max
            Dim v2 = (From d As tKomunikacneCislo In organizacia.KomunikacnyZoznamAll Select d.LogDatumVytvorenia).Max
            datumZmeny = (From d In {datumZmeny, v1, v2} Select d).Max
        End If

        If organizacia.Osoby.Count > 0 Then
            Dim v1 = (From d As TOsoba In organizacia.Osoby Select d.LogDatumZmeny).Max
            Dim v2 = (From d As TOsoba In organizacia.Osoby Select d.LogDatumVytvorenia).Max
            datumZmeny = (From d In {datumZmeny, v1, v2} Select d).Max
        End If

        If organizacia.Prevadzky.Count > 0 Then
            Dim v1 = (From d As tPrevadzka In organizacia.Prevadzky Select d.LogDatumZmeny).Max
            Dim v2 = (From d As tPrevadzka In organizacia.Prevadzky Select d.LogDatumVytvorenia).Max
            datumZmeny = (From d In {datumZmeny, v1, v2} Select d).Max
            ' Each branch keeps its addresses in its own collection, so they are scanned one
            ' branch at a time.
            For Each p As tPrevadzka In organizacia.Prevadzky
                If p.Adresy.Count > 0 Then
                    Dim v11 = (From d As tAdresa In p.Adresy Select d.LogDatumZmeny).Max
                    Dim v22 = (From d As tAdresa In p.Adresy Select d.LogDatumVytvorenia).Max
                    datumZmeny = (From d In {datumZmeny, v11, v22} Select d).Max

                End If
            Next
        End If

        Return datumZmeny
    End Function

    ''' <summary>
    ''' Produces one login per person of the organization and one per person of each branch; no
    ''' duplicates are removed, so a person reachable both ways appears twice.
    ''' </summary>
    Private Function DajLoginy(organizacia As tOrganizacia) As List(Of CustomerLogin)
        Dim logins As New List(Of CustomerLogin)

        '' pre kazdu osobu organizacie zober loginy
        For Each o As TOsoba In organizacia.Osoby
            logins.Add(DajLogin(o))
        Next

        '' pre kazdu prevadzku zober osoby aj loginy
        For Each p In organizacia.Prevadzky
            For Each o As TOsoba In p.Osoby
                logins.Add(DajLogin(o))
            Next
        Next

        Return logins
    End Function
    ''' <summary>
    ''' Copies the name, titles and contact numbers; each missing optional link leaves its field
    ''' Nothing.
    ''' </summary>
    Private Function DajLogin(osoba As TOsoba) As CustomerLogin
        Dim login As New CustomerLogin

        login.FirstName = osoba.Meno
        login.LastName = osoba.Priezvisko
        login.TitlePrefix = osoba.Titul?.Titul
        login.TitleSuffix = osoba.TitulZa?.TitulZa
        login.EmailAddress = osoba.Mail?.Cislo
        login.MobileNumber = osoba.Mobil?.Cislo
        login.PhoneNumber = osoba.Telefon?.Cislo

        Return login
    End Function

    ''' <summary>
    ''' Yields an empty list when the organization has no branches, and otherwise keeps the branch
    ''' order.
    ''' </summary>
    Friend Shared Function DajPrevadzky(organizacia As tOrganizacia) As List(Of CompanyBranch)
        Dim lst As New List(Of CompanyBranch)

        Dim br As CompanyBranch
        For Each p As tPrevadzka In organizacia.Prevadzky
            br = DajPrevadzku(p)
            lst.Add(br)
        Next
        Return lst
    End Function

    ''' <summary>
    ''' Address stays unset when the branch has no postal address, and Person is Nothing when there
    ''' is no main person.
    ''' </summary>
    Friend Shared Function DajPrevadzku(p As tPrevadzka) As CompanyBranch
        Dim br As New CompanyBranch
        br.BranchId = p.Oid
        br.Code = p.IdPrevadzky
        br.Name = p.Nazov
        br.AssociatedUser = p.Priradeny?.LoginMeno
        br.Email = p.Mail?.Cislo
        br.Mobile = p.Mobil?.Cislo
        br.Phone = p.Telefon?.Cislo
        br.Person = DajPerson(p.HlavnaOsoba)
        If p.PostovaAdresa IsNot Nothing Then
            br.Address = DajAdresu(p.PostovaAdresa)
        End If

        Return br
    End Function

    ''' <summary>
    ''' The postal address, when present, goes first, followed by each entry of Adresy in collection
    ''' order.
    ''' </summary>
    Friend Shared Function DajPostoveAdresy(organizacia As tOrganizacia) As List(Of CustomerAddress)
        Dim coll As New List(Of CustomerAddress)

        If organizacia.PostovaAdresa IsNot Nothing Then
            coll.Add(DajAdresu(organizacia.PostovaAdresa))
        End If

        For Each adresa As tAdresa In organizacia.Adresy
            coll.Add(DajAdresu(adresa))
        Next
        Return coll
    End Function

    Friend Shared Function DajOsobu(organizacia As tOrganizacia) As Person
        If organizacia.HlavnaOsoba Is Nothing Then Return Nothing
        Return DajPerson(organizacia.HlavnaOsoba)
    End Function

    ''' <summary>
    ''' CustomerId here holds the person's own Oid, not the organization's.
    ''' </summary>
    Friend Shared Function DajPerson(osoba As tOsoba) As Person
        If osoba Is Nothing Then Return Nothing
        Dim p As New Person
        p.CustomerId = osoba.Oid
        p.FirstName = osoba.Meno
        p.LastName = osoba.Priezvisko
        p.TitlePrefix = osoba.Titul?.Titul
        p.TitleSuffix = osoba.TitulZa?.TitulZa
        p.Email = osoba.Mail?.Cislo
        p.Mobile = osoba.Mobil?.Cislo
        p.Phone = osoba.Telefon?.Cislo
        Return p
    End Function

    ''' <summary>
    ''' Cuts street, city and postcode to the maximum size the data layer reports for the matching
    ''' tAdresa property; for example, with a size of 5, "Abcdefgh" becomes "Abcde", and shorter
    ''' values pass unchanged. The country codes come from the linked state and are Nothing when no
    ''' state is set.
    ''' </summary>
    Friend Shared Function DajAdresu(adresa As tAdresa) As CustomerAddress
        If adresa Is Nothing Then Return Nothing
        Dim addr As New CustomerAddress

        addr.AddressId = adresa.Oid
        addr.Street = Left(adresa.Ulica, adresa.Uow.AplikaciaData.GetMaxPropertySize(GetType(tAdresa), NameOf(tAdresa.Ulica), False))
        addr.City = Left(adresa.Mesto, adresa.Uow.AplikaciaData.GetMaxPropertySize(GetType(tAdresa), NameOf(tAdresa.Mesto), False))
        addr.Postcode = Left(adresa.PSC, adresa.Uow.AplikaciaData.GetMaxPropertySize(GetType(tAdresa), NameOf(tAdresa.PSC), False))
        addr.CountryCode = adresa.Stat?.StatKod
        addr.CountryCodeAlfa2 = adresa.Stat?.Skratka2
        addr.CountryCodeAlfa3 = adresa.Stat?.Skratka3
        Return addr
    End Function

    ''' <summary>
    ''' Creates or updates the organization for c in a fresh unit of work, commits it, and returns
    ''' its Oid.
    ''' </summary>
    Public Function UlozZakaznika(c As Customer) As Guid
        Dim id As Guid = Guid.Empty
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)


            Dim org As tOrganizacia = VytvorAktualizujZakaznika(c, uow, dp, Nothing, Nothing, Nothing, Nothing, Nothing)

            ' Nothing is stored until this commit; if it throws, Using still disposes the unit of
            ' work and no id is returned.
            uow.CommitChanges()

            ' A Nothing result from the create/update call leaves id as Guid.Empty.
            id = org?.Oid
        End Using

        Return id

    End Function


End Class
