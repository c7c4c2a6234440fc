' Imports a customer's branches, contact people and contact channels into the organization's
' persisted objects, creating or updating them in the organization's unit of work. Two almost
' identical branch routines look up a branch by BranchId, then Code, then Name. If none matches,
' they create a branch or take it from an address, then fill its identifier, name, address, main
' person and mobile, phone and mail contacts. When a document is passed, its mail, phone and
' person links are set as well; the two routines differ only in the document type they write to.
' The dp.Tortatix flag changes the matching and lets new values replace existing contacts, the
' postal address and the main person.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class CustomerHelper

    ''' <summary>
    ''' Returns Nothing when c is Nothing, or when c has no Code or Name and PridajAdresu gives no
    ''' address that belongs to a branch. The ByRef adresa receives the address the branch ends up
    ''' using. If a new branch is created without c.Address, adresa is left as the caller passed it.
    ''' </summary>
    Friend Shared Function VytvorAktualizujPrevadzku(ByVal c As CompanyBranch, ByVal organizacia As tOrganizacia, ByVal dp As DatoveProstredie, ByRef adresa As tAdresa, ByVal obj As tDokladODPFV) As tPrevadzka

        If c Is Nothing Then Return Nothing
        ' organizacia must be an XpoEcoSun. Its unit of work becomes the owner of every object
        ' created below, so they are saved or discarded together with the organization.
        Dim uow As UnitOfWorkEcoSun = CType(organizacia, XpoEcoSun).Uow
        Dim AplikaciaData As AplikaciaDataEcosun = uow.AplikaciaDataEcoSun
        Dim prevadzka As tPrevadzka = Nothing

        ' Lookup order is BranchId, then Code, then Name. The first two are both compared with
        ' IdPrevadzky, not IdPrevadzky. Matching ignores case, and the first hit wins
        ' when entries are duplicated.
        If c.BranchId.IsNotEmpty Then
            prevadzka = (From p As tPrevadzka In organizacia.Prevadzky
                         Where p.IdPrevadzky.ToUpper = c.BranchId.ToString.ToUpper
                         Select p).FirstOrDefault
        End If

        ' The Code lookup runs only when the BranchId lookup found nothing, so a BranchId match
        ' takes priority even if Code points to another branch.
        If prevadzka Is Nothing AndAlso c.Code.IsNotEmpty Then
            prevadzka = (From p As tPrevadzka In organizacia.Prevadzky
                         Where p.IdPrevadzky.ToUpper = c.Code.ToUpper).FirstOrDefault
        End If

        ' Matching by name is skipped for Tortatix, so there an unknown BranchId or Code always
        ' creates a new branch.
        If Not dp.Tortatix AndAlso prevadzka Is Nothing AndAlso c.Name.IsNotEmpty Then
            prevadzka = (From p As tPrevadzka In organizacia.Prevadzky
                         Where p.Nazov.ToUpper = c.Name.ToUpper).FirstOrDefault
        End If

        If prevadzka Is Nothing Then
            ' A Code or Name is enough to create a new branch. Without either, the branch must
            ' come from whatever owns the address that PridajAdresu returns.
            If c.Code.IsNotEmpty Or c.Name.IsNotEmpty Then
                prevadzka = New tPrevadzka(uow)
                If c.Address IsNot Nothing Then adresa = NovaAdresa(uow, c.Address, prevadzka)
            Else
                adresa = PridajAdresu(uow, organizacia, c.Address, False, dp)
                prevadzka = adresa?.Prevadzka
                ' With no identifying data and no branch behind the address, nothing is attached
                ' to the organization.
                If prevadzka Is Nothing Then Return Nothing
            End If
        Else
            If c.Address IsNot Nothing Then
                ' For an existing branch, a matching address is reused before a new one is
                ' created. With no incoming address, the billing address becomes adresa.
                adresa = NajdiAdresu(uow, c.Address, prevadzka)
                If adresa Is Nothing Then adresa = NovaAdresa(uow, c.Address, prevadzka)
            Else
                adresa = prevadzka.FakturacnaAdresa
            End If

        End If

        prevadzka.Organizacia = organizacia

        If c.Code.IsNotEmpty Or c.Name.IsNotEmpty Then
            ' Each field falls back to the other value, then is cut to its stored maximum.
            ' Example: Code empty and Name "Central Store" put "Central Store" into both fields; a
            ' maximum of 10 would make IdPrevadzky "Central St".
            prevadzka.IdPrevadzky = Left(If(c.Code.IsNotEmpty, c.Code, c.Name), AplikaciaData.GetMaxPropertySize(GetType(tPrevadzka), NameOf(tPrevadzka.IdPrevadzky), False))
            prevadzka.Nazov = Left(If(c.Name.IsNotEmpty, c.Name, c.Code), AplikaciaData.GetMaxPropertySize(GetType(tPrevadzka), NameOf(tPrevadzka.Nazov), False))
        End If

        ' Runs after the branch is attached and named, so the address is filled in the context of
        ' a complete branch.
        NaplnUdajeAdresy(uow, c.Address, adresa)

        ' Only Tortatix points the postal address at the imported address.
        If dp.Tortatix AndAlso adresa IsNot Nothing Then prevadzka.PostovaAdresa = adresa

        ' HlavnaOsoba is passed as True, so under Tortatix this person replaces an existing main
        ' person of the branch.
        Dim osoba As tOsoba = PridajOsobu(prevadzka, c.Person, dp, True)

        ' Documents are linked only when obj is given. VytvorAktualizujPrevadzky passes Nothing,
        ' so a batch import of branches touches no document.
        If obj IsNot Nothing Then
            PridajMobilEmail(uow, prevadzka, c.Email, c.Phone, c.Mobile, obj)

            ' The document's person is switched to the branch contact only when c.Person was
            ' supplied and resolved; the person's own channels are then linked to the same
            ' document.
            If osoba IsNot Nothing AndAlso c.Person IsNot Nothing Then
                obj.Osoba = osoba
                PridajMobilEmail(uow, osoba, c.Person.Email, c.Person.Phone, c.Person.Mobile, obj)
            End If
        End If

        ' Additional people are handled after the main person, so the main person is already in
        ' place when they are added.
        PridajOsoby(c, uow, prevadzka, dp)
        Dim kontaktneCislo As tKomunikacneCislo = PridajKontakt(prevadzka, c.Mobile, eTypCisla.mobil)
        ' Without Tortatix an existing contact is kept. With Tortatix it is replaced, but only by a
        ' non-Nothing result.
        If prevadzka.Mobil Is Nothing Or dp.Tortatix Then If kontaktneCislo IsNot Nothing Then prevadzka.Mobil = kontaktneCislo

        kontaktneCislo = PridajKontakt(prevadzka, c.Phone, eTypCisla.Telefón)
        If prevadzka.Telefon Is Nothing Or dp.Tortatix Then If kontaktneCislo IsNot Nothing Then prevadzka.Telefon = kontaktneCislo

        kontaktneCislo = PridajKontakt(prevadzka, c.Email, eTypCisla.mail)
        If prevadzka.Mail Is Nothing Or dp.Tortatix Then If kontaktneCislo IsNot Nothing Then prevadzka.Mail = kontaktneCislo


        Return prevadzka
    End Function

    ''' <summary>
    ''' Repeats VytvorAktualizujPrevadzku step for step, but writes the document links through
    ''' PridajMobilEmailCP to a tDokladCP. A change to the matching or update rules in one routine
    ''' has to be made in the other as well.
    ''' </summary>
    Friend Shared Function VytvorAktualizujPrevadzkuCP(ByVal c As CompanyBranch, ByVal organizacia As tOrganizacia, ByVal dp As DatoveProstredie, ByRef adresa As tAdresa, ByVal cp As tDokladCP) As tPrevadzka

        If c Is Nothing Then Return Nothing
        Dim uow As UnitOfWorkEcoSun = CType(organizacia, XpoEcoSun).Uow
        Dim AplikaciaData As AplikaciaDataEcosun = uow.AplikaciaDataEcoSun
        Dim prevadzka As tPrevadzka = Nothing

        If c.BranchId.IsNotEmpty Then
            prevadzka = (From p As tPrevadzka In organizacia.Prevadzky
                         Where p.IdPrevadzky.ToUpper = c.BranchId.ToString.ToUpper
                         Select p).FirstOrDefault
        End If

        If prevadzka Is Nothing AndAlso c.Code.IsNotEmpty Then
            prevadzka = (From p As tPrevadzka In organizacia.Prevadzky
                         Where p.IdPrevadzky.ToUpper = c.Code.ToUpper).FirstOrDefault
        End If

        If Not dp.Tortatix AndAlso prevadzka Is Nothing AndAlso c.Name.IsNotEmpty Then
            prevadzka = (From p As tPrevadzka In organizacia.Prevadzky
                         Where p.Nazov.ToUpper = c.Name.ToUpper).FirstOrDefault
        End If

        If prevadzka Is Nothing Then
            If c.Code.IsNotEmpty Or c.Name.IsNotEmpty Then
                prevadzka = New tPrevadzka(uow)
                If c.Address IsNot Nothing Then adresa = NovaAdresa(uow, c.Address, prevadzka)
            Else
                adresa = PridajAdresu(uow, organizacia, c.Address, False, dp)
                prevadzka = adresa?.Prevadzka
                If prevadzka Is Nothing Then Return Nothing
            End If
        Else
            If c.Address IsNot Nothing Then
                adresa = NajdiAdresu(uow, c.Address, prevadzka)
                If adresa Is Nothing Then adresa = NovaAdresa(uow, c.Address, prevadzka)
            Else
                adresa = prevadzka.FakturacnaAdresa
            End If

        End If

        prevadzka.Organizacia = organizacia

        If c.Code.IsNotEmpty Or c.Name.IsNotEmpty Then
            prevadzka.IdPrevadzky = Left(If(c.Code.IsNotEmpty, c.Code, c.Name), AplikaciaData.GetMaxPropertySize(GetType(tPrevadzka), NameOf(tPrevadzka.IdPrevadzky), False))
            prevadzka.Nazov = Left(If(c.Name.IsNotEmpty, c.Name, c.Code), AplikaciaData.GetMaxPropertySize(GetType(tPrevadzka), NameOf(tPrevadzka.Nazov), False))
        End If

        NaplnUdajeAdresy(uow, c.Address, adresa)

        ' As in the routine above, only Tortatix points the postal address at the imported
        ' address.
        If dp.Tortatix AndAlso adresa IsNot Nothing Then prevadzka.PostovaAdresa = adresa

        Dim osoba As tOsoba = PridajOsobu(prevadzka, c.Person, dp, True)

        If cp IsNot Nothing Then
            PridajMobilEmailCP(uow, prevadzka, c.Email, c.Phone, c.Mobile, cp)

            If osoba IsNot Nothing AndAlso c.Person IsNot Nothing Then
                cp.Osoba = osoba
                PridajMobilEmailCP(uow, osoba, c.Person.Email, c.Person.Phone, c.Person.Mobile, cp)
            End If
        End If

        PridajOsoby(c, uow, prevadzka, dp)
        Dim kontaktneCislo As tKomunikacneCislo = PridajKontakt(prevadzka, c.Mobile, eTypCisla.mobil)
        ' An existing contact is kept unless Tortatix is set, and it is replaced only by a
        ' non-Nothing result.
        If prevadzka.Mobil Is Nothing Or dp.Tortatix Then If kontaktneCislo IsNot Nothing Then prevadzka.Mobil = kontaktneCislo

        kontaktneCislo = PridajKontakt(prevadzka, c.Phone, eTypCisla.Telefón)
        If prevadzka.Telefon Is Nothing Or dp.Tortatix Then If kontaktneCislo IsNot Nothing Then prevadzka.Telefon = kontaktneCislo

        kontaktneCislo = PridajKontakt(prevadzka, c.Email, eTypCisla.mail)
        If prevadzka.Mail Is Nothing Or dp.Tortatix Then If kontaktneCislo IsNot Nothing Then prevadzka.Mail = kontaktneCislo

        Return prevadzka
    End Function

    ''' <summary>
    ''' Builds the full-name key used to match CeleMeno. Each non-empty part except the suffix gets
    ''' a trailing space, and the suffix is appended as is. Example: "Ing.", "Jana", "Nova", ""
    ''' gives "Ing. Jana Nova " with a trailing space; "", "Jan", "Kral", "PhD." gives "Jan Kral
    ''' PhD.".
    ''' </summary>
    Private Shared Function DajNazovzOsoby(p As Person) As String

        Return If(p.TitlePrefix.IsEmpty, "", p.TitlePrefix & " ") & If(p.FirstName.IsEmpty, "", p.FirstName & " ") & If(p.LastName.IsEmpty, "", p.LastName & " ") + p.TitleSuffix

    End Function

    ''' <summary>
    ''' Compares trimmed, lower-cased values against each of the organization's mail entries. It
    ''' returns False for a missing organization or an empty address.
    ''' </summary>
    Private Shared Function ZhodujeSaMail(vrat As tOrganizacia, mail1 As String) As Boolean
        If vrat Is Nothing Then Return False
        If mail1.IsEmpty Then Return False
        For Each m As tKomunikacneCislo In vrat.Maily
            If m.Cislo?.Trim.ToLower = mail1.Trim.ToLower Then Return True
        Next
        Return False
    End Function

    Private Shared Sub PriradCustomerType(ByVal organizacia As tOrganizacia, ByVal customerType As CustomerType)
        ' Citizen becomes a natural person and every other customer type becomes a legal entity.
        ' The partner type is set to customer in both cases.
        If customerType = CustomerType.Citizen Then
            organizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický

        Else
            organizacia.PravnySubjekt = EnumPravnySubjekt.Právnický
        End If
        organizacia.TypPartnera = EnumTypPartnera.odberatel
    End Sub

    Friend Shared Sub VytvorAktualizujPrevadzky(ByVal c As Customer, ByVal uow As UnitOfWorkEcoSun, ByVal dp As DatoveProstredie, ByVal organizacia As tOrganizacia)
        If c.Branches Is Nothing Then Return
        ' Each branch gets a fresh adresa, and the returned branch and address are discarded. A
        ' Nothing entry in Branches is skipped because the callee returns early for it.
        For Each b In c.Branches
            Dim adresa As tAdresa = Nothing
            VytvorAktualizujPrevadzku(b, organizacia, dp, adresa, Nothing)
        Next
    End Sub
    ''' <summary>
    ''' The person's strings are converted through OrderHelper before any lookup. A person is
    ''' matched by full name, ignoring case, among the owner's people. OrgAleboPrev is treated as a
    ''' tPrevadzka whenever it is not a tOrganizacia.
    ''' </summary>
    Private Shared Function PridajOsobu(OrgAleboPrev As tOrganizaciaBase, person As Person, ByVal dp As DatoveProstredie, ByVal HlavnaOsoba As Boolean) As tOsoba
        If person Is Nothing Then Return Nothing
        person = OrderHelper.KonvertujObjektNaKorektneRetazne(Of Person)(dp, person)
        Dim AplikaciaData As AplikaciaDataEcosun = CType(OrgAleboPrev, XpoEcoSun).Uow.AplikaciaDataEcoSun

        Dim osoba As tOsoba = Nothing
        If TypeOf OrgAleboPrev Is tOrganizacia Then
            osoba = (From t As tOsoba In CType(OrgAleboPrev, tOrganizacia).Osoby
                     Where t.CeleMeno.ToUpper = DajNazovzOsoby(person).ToUpper
                     Select t).FirstOrDefault
        Else
            osoba = (From t As tOsoba In CType(OrgAleboPrev, tPrevadzka).Osoby
                     Where t.CeleMeno.ToUpper = DajNazovzOsoby(person).ToUpper
                     Select t).FirstOrDefault
        End If

        If osoba Is Nothing Then
            ' First and last names are set only when the person is created, so a matched person
            ' keeps its stored names. Titles, contacts, function and category below are refreshed
            ' on every call.
            osoba = New tOsoba(CType(OrgAleboPrev, XpoEcoSun).Uow)

            If TypeOf OrgAleboPrev Is tOrganizacia Then
                osoba.Organizacia = CType(OrgAleboPrev, tOrganizacia)
            Else
                osoba.Prevadzka = CType(OrgAleboPrev, tPrevadzka)
            End If

            osoba.Meno = Left(person.FirstName, AplikaciaData.GetMaxPropertySize(GetType(tOsoba), NameOf(tOsoba.Meno), False))
            osoba.Priezvisko = Left(person.LastName, AplikaciaData.GetMaxPropertySize(GetType(tOsoba), NameOf(tOsoba.Priezvisko), False))
        End If

        osoba.Titul = DajTitul(person.TitlePrefix, CType(OrgAleboPrev, XpoEcoSun).Uow)
        osoba.TitulZa = DajTitulZa(person.TitleSuffix, CType(OrgAleboPrev, XpoEcoSun).Uow)
        Dim kontaktneCislo As tKomunikacneCislo = PridajKontakt(osoba, person.Mobile, eTypCisla.mobil)
        If osoba.Mobil Is Nothing Or dp.Tortatix Then If kontaktneCislo IsNot Nothing Then osoba.Mobil = kontaktneCislo

        kontaktneCislo = PridajKontakt(osoba, person.Phone, eTypCisla.Telefón)
        If osoba.Telefon Is Nothing Or dp.Tortatix Then If kontaktneCislo IsNot Nothing Then osoba.Telefon = kontaktneCislo

        kontaktneCislo = PridajKontakt(osoba, person.Email, eTypCisla.mail)
        If osoba.Mail Is Nothing Or dp.Tortatix Then If kontaktneCislo IsNot Nothing Then osoba.Mail = kontaktneCislo

        ' An empty JobFunction keeps the stored function instead of clearing it.
        If person.JobFunction.IsNotEmpty Then osoba.Funkcia = Left(person.JobFunction, AplikaciaData.GetMaxPropertySize(GetType(tOsoba), NameOf(tOsoba.Funkcia), False))

        If person.Category.IsNotEmpty Then

            ' Categories are looked up across the whole unit of work by name, ignoring case. Equal
            ' names from different customers therefore share one category, which is created on
            ' first use.
            Dim kategoria1 As tKategoriaOsoby1 = (From k As tKategoriaOsoby1 In XPQueryExtensions.Query(Of tKategoriaOsoby1)(CType(OrgAleboPrev, XpoEcoSun).Uow)
                                                  Where k.Nazov.ToUpper = person.Category.ToUpper).FirstOrDefault

            If kategoria1 Is Nothing Then
                kategoria1 = New tKategoriaOsoby1(CType(OrgAleboPrev, XpoEcoSun).Uow)
                kategoria1.Nazov = Left(person.Category, AplikaciaData.GetMaxPropertySize(GetType(tKategoriaOsoby1), NameOf(tKategoriaOsoby1.Nazov), False))
            End If
            osoba.Kategoria1 = kategoria1
        End If

        ' And binds tighter than Or, so an empty main-person slot is always filled. An existing
        ' one is replaced only when Tortatix and HlavnaOsoba are both set.
        If OrgAleboPrev.HlavnaOsoba Is Nothing Or dp.Tortatix And HlavnaOsoba Then OrgAleboPrev.HlavnaOsoba = osoba
        ' An owner with no name takes the person's name without the job function, cut to the
        ' name's maximum size.
        If OrgAleboPrev.Nazov.IsEmpty Then OrgAleboPrev.Nazov = Left(osoba.CeleMenoBezFunkcie, AplikaciaData.GetMaxPropertySize(GetType(tOrganizaciaBase), NameOf(tOrganizaciaBase.Nazov), False))

        Return osoba
    End Function

    ''' <summary>
    ''' Returns early without a document or when all three values are empty. Mobile is preferred
    ''' over Phone for the document's phone link; for example, an empty Mobile and a Phone of "123"
    ''' link the phone contact. Document fields are overwritten only by non-Nothing results.
    ''' </summary>
    Private Shared Sub PridajMobilEmail(ByVal uow As UnitOfWorkEcoSun, ByVal odberatel As XPObjectObneDor, ByVal Email As String, ByVal Phone As String, ByVal Mobile As String, ByVal obj As tDokladODPFV)
        If obj Is Nothing Then Return
        If Mobile.IsEmpty AndAlso Email.IsEmpty AndAlso Phone.IsEmpty Then Return
        Dim kontaktneCislo As tKomunikacneCislo = PridajKontakt(odberatel, Email, eTypCisla.mail)
        Dim Tel As tKomunikacneCislo = PridajKontakt(odberatel, Mobile, eTypCisla.mobil)
        If Tel Is Nothing Then Tel = PridajKontakt(odberatel, Phone, eTypCisla.Telefón)

        If kontaktneCislo IsNot Nothing Then obj.DokladMail = kontaktneCislo
        If Tel IsNot Nothing Then obj.Mobil = Tel
    End Sub
    ''' <summary>
    ''' Same logic as PridajMobilEmail, applied to a tDokladCP.
    ''' </summary>
    Private Shared Sub PridajMobilEmailCP(ByVal uow As UnitOfWorkEcoSun,
ByVal odberatel As XPObjectObneDor, ByVal Email As String,
ByVal Phone As String, ByVal Mobile As String,
ByVal cp As tDokladCP)

        If cp Is Nothing Then Return
        If Mobile.IsEmpty AndAlso Email.IsEmpty AndAlso Phone.IsEmpty Then Return
        Dim kontaktneCislo As tKomunikacneCislo = PridajKontakt(odberatel, Email, eTypCisla.mail)
        Dim Tel As tKomunikacneCislo = PridajKontakt(odberatel, Mobile, eTypCisla.mobil)
        If Tel Is Nothing Then Tel = PridajKontakt(odberatel, Phone, eTypCisla.Telefón)

        If kontaktneCislo IsNot Nothing Then cp.DokladMail = kontaktneCislo
        If Tel IsNot Nothing Then cp.Mobil = Tel

    End Sub


End Class
