' Maps organization records in an XPO data store to Customer objects, and writes incoming customer
' models back as organizations, persons, addresses and contact entries. A CustomerHelper is built
' from an id string, which lazily resolves a data environment (dp) and from it the application
' data that every unit of work here is opened with. Reads go through GetCustomers, which opens one
' unit of work and converts each tOrganizacia through DajZakaznika and DajAdresu. Writes go
' through UlozZakaznika, which loads or creates the organization, calls PridajOsobu, PridajAdresy
' and PridajKontakt inside the same unit of work, and then commits once.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class CustomerHelper

    ''' <summary>
    ''' Key passed to ApiHelper.DatoveProstredie on the first access of dp; only the constructor
    ''' sets it.
    ''' </summary>
    Private DpId As String

    Sub New(id As String)
        DpId = id
    End Sub

    Private _dp As DatoveProstredie
    ''' <summary>
    ''' Resolved on the first read and cached, so later calls reuse the same instance; AplikaciaData
    ''' and the web-store checks in DajZakaznika and UlozZakaznika all go through it.
    ''' </summary>
    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then
                _dp = ApiHelper.DatoveProstredie(DpId)
            End If
            Return _dp
        End Get
    End Property

    Private _aplikaciaData As AplikaciaDataEcosun

    ''' <summary>
    ''' Cached on the first read, and it resolves dp if that has not happened yet; every
    ''' UnitOfWorkEcoSun in this class is constructed from it.
    ''' </summary>
    Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If _aplikaciaData Is Nothing Then
                _aplikaciaData = dp.GetAplikaciaData()
            End If
            Return _aplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Returns all organizations when Oid is empty, otherwise only those whose key matches; the
    ''' list is empty, not Nothing, when none match.
    ''' </summary>
    Public Function GetCustomers(Oid As Guid) As List(Of Customer)
        Dim r As New List(Of Customer)
        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            ' The query is materialized with ToList, and every conversion runs before the Using
            ' block disposes the unit of work, because DajZakaznika also looks up the currency
            ' through it.
            Dim cvt = If(Oid.IsEmpty,
                uow.Query(Of tOrganizacia).Select(Function(o) o).ToList(),
                uow.Query(Of tOrganizacia).Where(Function(o) o.Oid = Oid).Select(Function(o) o).ToList())
            For Each cv In cvt
                Dim zakaznik = DajZakaznika(cv, uow)
                If zakaznik IsNot Nothing Then
                    r.Add(zakaznik)
                End If
            Next
        End Using
        Return r
    End Function

    ''' <summary>
    ''' Builds a read-side Customer from one organization; a Nothing input returns Nothing, which
    ''' GetCustomers then skips.
    ''' </summary>
    Private Function DajZakaznika(organizacia As tOrganizacia, uow As UnitOfWorkEcoSun) As Customer
        If organizacia Is Nothing Then Return Nothing

        Dim r As New Customer
        ' Only the Fyzický legal form maps to Citizen; every other value, including the Nezaradený
        ' written by PriradCustomerType, maps to Company.
        If organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
            r.CustomerType = CustomerType.Citizen
        Else
            r.CustomerType = CustomerType.Company
        End If
        r.CustomerId = organizacia.Oid
        r.CustomerName = organizacia.Nazov
        r.RegistrationNumber = organizacia.ICO
        r.VATIdentificationNumber = organizacia.ICDPH
        r.TaxIdentificationNumber = organizacia.DIC

        ' MenaNaDoklady holds a key, not an object, so the currency is looked up in the same unit
        ' of work; an unknown key leaves Currency as Nothing.
        If organizacia.MenaNaDoklady.IsNotEmpty Then
            Dim mena = uow.GetObjectByKey(Of tMena)(organizacia.MenaNaDoklady)
            r.Currency = mena?.KodMeny
        End If

        ' Null-conditional access leaves each contact or name field as Nothing when the related
        ' object is missing, rather than throwing.
        r.PhoneNumber = organizacia.Telefon?.Cislo
        r.MobileNumber = organizacia.Mobil?.Cislo
        r.EmailAddress = organizacia.Mail?.Cislo
        r.BillingAddress = DajAdresu(organizacia.FakturacnaAdresa)
        r.FirstName = organizacia.HlavnaOsoba?.Meno
        r.LastName = organizacia.HlavnaOsoba?.Priezvisko
        r.TitlePrefix = organizacia.HlavnaOsoba?.Titul?.Titul
        r.TitleSuffix = organizacia.HlavnaOsoba?.TitulZa?.TitulZa

        r.PercentualDiscount = organizacia.OdberatelskaZlava

        r.IsDisabled = organizacia.Neplatny

        ' Eshop is set only when the WebObchod flag is on and the current web store's Oid text
        ' occurs in WebObchody, which UlozZakaznika fills as a comma-separated list.
        If organizacia.WebObchod AndAlso organizacia.WebObchody IsNot Nothing AndAlso organizacia.WebObchody.Contains(dp.WebObchod.Oid.ToString) Then
            r.Eshop = True
        End If

        Return r
    End Function

    ''' <summary>
    ''' Collects one login for each person attached directly to the organization, then one for each
    ''' person under each of its Prevadzky, in that order; duplicates across the two levels are
    ''' kept.
    ''' </summary>
    Private Function DajLoginy(organizacia As tOrganizacia) As List(Of CustomerLogin)
        Dim r As New List(Of CustomerLogin)

        Dim osoba As tOsoba
        For Each osoba In organizacia.Osoby
            r.Add(DajLogin(osoba))
        Next

        ' Each prevadzka is typed as Object, so its Osoby member is resolved late-bound at run
        ' time.
        For Each prevadzka As Object In organizacia.Prevadzky
            Dim o As tOsoba
            For Each o In prevadzka.Osoby
                r.Add(DajLogin(o))
            Next
        Next

        Return r
    End Function

    Private Function DajLogin(osoba As tOsoba) As CustomerLogin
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
    ''' The organization's own postal address comes first, followed by one for each Prevadzka that
    ''' has one; missing addresses are skipped rather than added as Nothing.
    ''' </summary>
    Private Function DajPostoveAdresy(organizacia As tOrganizacia) As List(Of CustomerAddress)
        Dim r As New List(Of CustomerAddress)

        If organizacia.PostovaAdresa IsNot Nothing Then r.Add(DajAdresu(organizacia.PostovaAdresa))

        Dim mp As tPrevadzka
        For Each mp In organizacia.Prevadzky
            If mp.PostovaAdresa IsNot Nothing Then r.Add(DajAdresu(mp.PostovaAdresa))
        Next

        Return r
    End Function

    ''' <summary>
    ''' Returns Nothing for a missing address, so BillingAddress in DajZakaznika can be Nothing; the
    ''' country comes from Stat as its Skratka2 value.
    ''' </summary>
    Private Function DajAdresu(adresa As tAdresa) As CustomerAddress
        If adresa Is Nothing Then Return Nothing

        Dim a As New CustomerAddress
        a.AddressId = adresa.Oid
        a.Street = adresa.Ulica
        a.Town = adresa.Mesto
        a.Postcode = adresa.PSC
        a.CountryCode = adresa.Stat?.Skratka2
        Return a
    End Function

    ''' <summary>
    ''' Creates or updates the organization keyed by c.CustomerId. Customer types other than Citizen
    ''' and Company change nothing, but CommitChanges still runs and True is returned.
    ''' </summary>
    Public Function UlozZakaznika(c As CustomerWriteModel) As Boolean

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)
            Select Case c.CustomerType
                Case CustomerType.Citizen, CustomerType.Company
                    Dim zakaznik As tOrganizacia = uow.GetObjectByKey(Of tOrganizacia)(c.CustomerId)
                    ' A new record gets the caller's id as its key and is marked as Odberatel;
                    ' existing records keep their partner type.
                    If zakaznik Is Nothing Then
                        zakaznik = New tOrganizacia(uow)
                        zakaznik.Oid = c.CustomerId
                        zakaznik.TypPartnera = EnumTypPartnera.Odberatel
                    End If
                    zakaznik.WebObchod = True
                    ' Merges the current store's Oid into the WebObchody text with ", " as the
                    ' separator, so DajZakaznika's Eshop check passes for this store.
                    zakaznik.WebObchody = Retazce.ZlucenieSlov(zakaznik.WebObchody, dp.WebObchod.Oid.ToString, ", ")
                    PriradCustomerType(zakaznik, c.CustomerType)
                    ' The name is written only when the stored one is empty. For a Citizen with no
                    ' CustomerName, prefix "Ing.", first name "X", last name "Y" and an empty
                    ' suffix give "Ing. X Y " with a trailing space.
                    If zakaznik.Nazov.IsEmpty Then
                        If c.CustomerName.IsNotEmpty Then
                            zakaznik.Nazov = c.CustomerName
                        ElseIf c.CustomerType = CustomerType.Citizen Then
                            zakaznik.Nazov = If(c.TitlePrefix.IsEmpty, "", c.TitlePrefix & " ") & If(c.FirstName.IsEmpty, "", c.FirstName & " ") & If(c.LastName.IsEmpty(), "", c.LastName & " ") & c.TitleSuffix
                        End If
                    End If
                    ' The tax, VAT and registration numbers are filled only when the incoming
                    ' value is non-empty and the stored one is empty, so values already stored are
                    ' not overwritten.
                    If c.TaxIdentificationNumber.IsNotEmpty AndAlso zakaznik.DIC.IsEmpty Then
                        zakaznik.DIC = c.TaxIdentificationNumber
                    End If
                    If c.VATIdentificationNumber.IsNotEmpty AndAlso zakaznik.ICDPH.IsEmpty Then
                        zakaznik.ICDPH = c.VATIdentificationNumber
                    End If
                    If c.RegistrationNumber.IsNotEmpty AndAlso zakaznik.ICO.IsEmpty Then
                        zakaznik.ICO = c.RegistrationNumber
                    End If

                    ' Person, addresses and contacts all add objects to this unit of work, so the
                    ' single CommitChanges below saves them together.
                    PridajOsobu(zakaznik, c)
                    PridajAdresy(c, uow, zakaznik)

                    ' A contact is added only if no entry with the same type and number already
                    ' exists, so saving the same data again does not duplicate it.
                    PridajKontakt(zakaznik, c.MobileNumber, eTypCisla.Mobil)
                    PridajKontakt(zakaznik, c.PhoneNumber, eTypCisla.Telefón)
                    PridajKontakt(zakaznik, c.EmailAddress, eTypCisla.Mail)
            End Select

            uow.CommitChanges()
        End Using

        Return True
    End Function

    ''' <summary>
    ''' Company maps to Nezaradený rather than to a specific legal form, and DajZakaznika reads that
    ''' back as Company.
    ''' </summary>
    Private Sub PriradCustomerType(organizacia As tOrganizacia, customerType As CustomerType)
        If customerType = CustomerType.Citizen Then
            organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický
        Else
            organizacia.PravnySubjekt = EnumPravnySubjekt.Nezaradený
        End If
    End Sub

    Private Sub PridajOsobu(organizacia As tOrganizacia, c As CustomerWriteModel)
        If c Is Nothing Then Exit Sub

        ' A person matches on both first and last name, and an existing match keeps its titles
        ' unchanged. A new person becomes HlavnaOsoba only when the organization has none yet.
        Dim osoba As tOsoba = organizacia.Osoby.Cast(Of tOsoba)().Where(Function(t) t.Meno = c.FirstName And t.Priezvisko = c.LastName).Select(Function(t) t).FirstOrDefault
        If osoba Is Nothing Then
            ' The organization's own unit of work is reached by casting to XpoEcoSun, which keeps
            ' the new person in the same transaction as the organization.
            osoba = New tOsoba(CType(organizacia, XpoEcoSun).Uow)
            osoba.Meno = c.FirstName
            osoba.Priezvisko = c.LastName
            osoba.Organizacia = organizacia
            osoba.Titul = DajTitul(c.TitlePrefix, CType(organizacia, XpoEcoSun).Uow)
            osoba.TitulZa = DajTitulZa(c.TitleSuffix, CType(organizacia, XpoEcoSun).Uow)
            If organizacia.HlavnaOsoba Is Nothing Then
                organizacia.HlavnaOsoba = osoba
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds a title by its exact text or creates one in the unit of work, where it is saved only
    ''' when that unit of work commits; DajTitulZa follows the same pattern for suffixes.
    ''' </summary>
    Private Function DajTitul(title As String, uow As UnitOfWorkEcoSun) As tTitul
        Dim t As tTitul = (From r In uow.Query(Of tTitul)
                           Where r.Titul = title
                           Select r).FirstOrDefault
        If t Is Nothing Then
            t = New tTitul(uow)
            t.Titul = title
        End If
        Return t
    End Function

    Private Function DajTitulZa(title As String, uow As UnitOfWorkEcoSun) As tTitulZa
        Dim t As tTitulZa = (From r In uow.Query(Of tTitulZa)
                             Where r.TitulZa = title
                             Select r).FirstOrDefault()
        If t Is Nothing Then
            t = New tTitulZa(uow)
            t.TitulZa = title
        End If
        Return t
    End Function

    Private Sub PridajKontakt(odberatel As XPObjectObneDor, Number As String, typ As eTypCisla)
        ' The contact list is read by the member name KomunikacnyZoznam; a match needs both the
        ' type id, compared as the enum's integer value, and the exact number text.
        Dim kontakt As tKomunikacneCislo = (From x As tKomunikacneCislo In CType(odberatel.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun)
                                            Where x.TypCisla?.TypID = CInt(typ) AndAlso x.Cislo = Number).FirstOrDefault()
        If kontakt Is Nothing Then
            kontakt = New tKomunikacneCislo(odberatel.Uow)
            kontakt.Cislo = Number
            ' The tTypCisla row is found by the enum's integer value; if none exists, TypCisla
            ' stays Nothing.
            kontakt.TypCisla = (From t As tTypCisla In odberatel.Uow.Query(Of tTypCisla) Where t.TypID = CInt(typ) Select t).FirstOrDefault()
            CType(odberatel.GetMemberValue("KomunikacnyZoznam"), XPCollection).Add(kontakt)
        End If
    End Sub

    ''' <summary>
    ''' The billing address is handled before the other addresses; a Nothing BillingAddress or a
    ''' Nothing Addresses list skips that part.
    ''' </summary>
    Private Sub PridajAdresy(c As CustomerWriteModel, uow As UnitOfWorkEcoSun, odberatel As tOrganizacia)
        If c.BillingAddress IsNot Nothing Then
            PridajAdresu(uow, odberatel, c.BillingAddress, True)
        End If
        If c.Addresses IsNot Nothing Then
            Dim adresa As CustomerAddress
            For Each adresa In c.Addresses
                PridajAdresu(uow, odberatel, adresa, False)
            Next
        End If
    End Sub

    Private Shared Sub PridajAdresu(uow As UnitOfWorkEcoSun, odberatel As tOrganizacia, a As CustomerAddress, fakturacna As Boolean)
        Dim adresa As tAdresa
        ' An existing billing address is updated in place and keeps its Oid; a.AddressId is used
        ' only when a new one is created.
        If fakturacna Then
            adresa = odberatel.FakturacnaAdresa
            If adresa Is Nothing Then
                adresa = New tAdresa(uow)
                adresa.Oid = a.AddressId
                adresa.Organizacia = odberatel
            End If
        Else
            adresa = (From adr As tAdresa In uow.Query(Of tAdresa)
                      Where adr.Oid = a.AddressId).FirstOrDefault()
            Dim pridatNovu As Boolean = False
            Dim prevNova As tPrevadzka = Nothing
            If adresa Is Nothing Then
                adresa = New tAdresa(uow)
                adresa.Oid = a.AddressId
                pridatNovu = True
            Else
                ' An address found by id that has no Prevadzka, or whose Prevadzka belongs to
                ' another organization, is moved under a new Prevadzka of this organization.
                If adresa.Prevadzka Is Nothing OrElse adresa.Prevadzka.Organizacia?.Oid <> odberatel.Oid Then
                    pridatNovu = True
                End If
            End If
            If pridatNovu Then
                prevNova = New tPrevadzka(uow)
                prevNova.Organizacia = odberatel
                ' IdPrevadzky takes at most the first 20 characters of the street: a 25-character
                ' street yields its first 20, and a shorter one is kept whole.
                prevNova.IdPrevadzky = Left(a.Street, 20)
                ' The direct organization link is cleared, so the address belongs only to the new
                ' Prevadzka.
                adresa.Organizacia = Nothing
                adresa.Prevadzka = prevNova
            End If
        End If
        ' Street, town, postcode and country are overwritten on every call; a country code with no
        ' match sets Stat to Nothing.
        adresa.Ulica = a.Street
        adresa.Mesto = a.Town
        adresa.PSC = a.Postcode
        adresa.Stat = (From s As tStat In uow.Query(Of tStat)
                       Where s.Skratka2 = a.CountryCode
                       Select s).FirstOrDefault()
    End Sub

End Class
