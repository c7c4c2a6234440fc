' Maps incoming customer data onto persistent objects in a unit of work, and maps organizations
' and branches back to transfer objects. The lookup helpers find or create: titles, contact
' numbers and addresses are searched in the unit of work or in the owner's collections first, and
' are created only when nothing matches, so repeated imports reuse existing rows. Addresses pass
' through PridajAdresy, then PridajAdresu, which finds or creates the row, may move it under a new
' branch, and finally copies street, city, postcode and country onto it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class CustomerHelper

  ''' <summary>
  ''' Finds a title by exact text, or creates one in the unit of work; a new object is only
  ''' persisted when the unit of work is committed.
  ''' </summary>
  Private Shared Function DajTitul(title As String, uow As UnitOfWorkEcoSun) As tTitul
    Dim result As tTitul = (From t In uow.Query(Of tTitul)() Where t.Titul = title).FirstOrDefault()
    If result Is Nothing Then
      result = New tTitul(uow) With {.Titul = title}
    End If
    Return result
  End Function

  Private Shared Function DajTitulZa(title As String, uow As UnitOfWorkEcoSun) As tTitulZa
    Dim result As tTitulZa = (From t In uow.Query(Of tTitulZa)() Where t.TitulZa = title).FirstOrDefault()
    If result Is Nothing Then
      result = New tTitulZa(uow) With {.TitulZa = title}
    End If
    Return result
  End Function


  ''' <summary>
  ''' Returns Nothing for an empty number; otherwise a number counts as existing only when both its
  ''' text and its type match, so one number stored as phone and as mobile gives two entries.
  ''' </summary>
  Private Shared Function PridajKontakt(odberatel As XPObjectObneDor, Number As String, typ As eTypCisla) As tKomunikacneCislo
    If Number.IsEmpty Then Return Nothing
    Dim result = CType(odberatel.GetMemberValue("KomunikacnyZoznam"), XPCollectionSun).Cast(Of tKomunikacneCislo)().Where(
      Function(k As tKomunikacneCislo) As Boolean
        Return k.Cislo = Number AndAlso k.TypCisla.TypID = typ
      End Function).FirstOrDefault()
    If result Is Nothing Then
      result = New tKomunikacneCislo(odberatel.Uow) With {
        .Cislo = Number,
        .TypCisla = (From t In odberatel.Uow.Query(Of tTypCisla)() Where t.TypID = typ).FirstOrDefault()
      }
      CType(odberatel.GetMemberValue("KomunikacnyZoznam"), XPCollection).Add(result)
    End If
    Return result
  End Function

  Private Shared Sub PridajAdresy(c As Customer, uow As UnitOfWorkEcoSun, odberatel As tOrganizacia, dp As DatoveProstredie)
    ' The billing address is handled first so that FakturacnaAdresa is set before the shipping
    ' addresses, which compare against it and fall back to it when their city is empty.
    If c.BillingAddress IsNot Nothing Then
      PridajAdresu(uow, odberatel, c.BillingAddress, True, dp)
    End If

    If c.ShippingAddresses IsNot Nothing Then
      For Each a As CustomerAddress In c.ShippingAddresses
        PridajAdresu(uow, odberatel, a, False, dp)
      Next
    End If

  End Sub

  Friend Shared Function PridajAdresu(uow As UnitOfWorkEcoSun, odberatel As tOrganizacia, a As CustomerAddress, fakturacna As Boolean, dp As DatoveProstredie) As tAdresa
    Dim adresa As tAdresa

    If a Is Nothing Then Return Nothing

    ' The address is normalized before any lookup, so matching by street, city and postcode uses
    ' the converted strings.
    a = OrderHelper.KonvertujObjektNaKorektneRetazne(dp, a)

    Dim ap As AplikaciaDataEcoSun = uow.AplikaciaDataEcoSun
    If fakturacna Then  '------------ fakturacna 
      If adresa Is Nothing Then
        adresa = NajdiAdresu(uow, a, odberatel)
      End If

      If adresa Is Nothing Then
        ' A billing address that matches nothing and has no city is not created at all, and the
        ' method returns Nothing.
        If a.City.IsEmpty Then Return Nothing
        adresa = NovaAdresa(uow, a, odberatel)
      End If

      ' An existing billing address on the organization is never replaced; later billing addresses
      ' are still linked to the organization but do not become the primary one.
      If odberatel.FakturacnaAdresa Is Nothing Then
        odberatel.FakturacnaAdresa = adresa
      End If

      With adresa
        .Organizacia = odberatel
      End With
    Else '------------ prevadzkova
      adresa = NajdiAdresu(uow, a, odberatel)

      Dim VytvorPrevadzku As Boolean = False
      Dim p As tPrevadzka = Nothing

      If adresa Is Nothing Then
        If a.City.IsEmpty Then
          ' An unknown shipping address without a city resolves to the billing address (possibly
          ' Nothing), and none of its fields are overwritten.
          Return odberatel.FakturacnaAdresa
        End If
        adresa = NovaAdresa(uow, a, odberatel)
        If dp.Prevadzka Then
          VytvorPrevadzku = True
        End If
      Else
        ' An existing address gets a new branch only when it is not already under a branch of this
        ' organization and is not the billing address.
        If (adresa.Prevadzka Is Nothing OrElse adresa.Prevadzka.Organizacia?.Oid <> odberatel.Oid) AndAlso odberatel.FakturacnaAdresa IsNot adresa Then
          If dp.Prevadzka Then
            VytvorPrevadzku = True
          End If
        End If
      End If
      If VytvorPrevadzku Then
        p = New tPrevadzka(uow)
        p.Organizacia = odberatel
        ' The branch code is the street cut to the column's maximum size, and the name is that
        ' code cut again to its own limit; a 30-character street with a 20-character limit keeps
        ' the first 20 characters.
        p.IdPrevadzky = Left(a.Street, ap.GetMaxPropertySize(GetType(tPrevadzka), "IdPrevadzky", False))
        p.Nazov = Left(p.IdPrevadzky, ap.GetMaxPropertySize(GetType(tPrevadzka), "Nazov", False))
        ' The address leaves the organization and belongs only to the new branch.
        adresa.Organizacia = Nothing
        adresa.Prevadzka = p
      Else
        ' Without a new branch the address is linked straight to the organization, and any branch
        ' it already has stays set.
        adresa.Organizacia = odberatel
      End If
    End If
    NaplnUdajeAdresy(uow, a, adresa)
    Return adresa

  End Function

  Private Shared Sub NaplnUdajeAdresy(uow As UnitOfWorkEcoSun, a As CustomerAddress, adresa As tAdresa)
    Dim ca = a

    If ca Is Nothing Then Return
    With adresa
      .Ulica = ca.Street
      .Mesto = ca.City
      .PSC = ca.Postcode

      ' The country is looked up by StatKod first; if a code is given but matches nothing, Stat
      ' becomes Nothing and the alpha-2 code is tried next.
      If ca.CountryCode.IsNotEmpty Then
        .Stat = (From s In uow.Query(Of tStat) Where s.StatKod = ca.CountryCode).FirstOrDefault()
      End If

      ' With no CountryCode, an existing Stat is kept and the alpha-2 lookup runs only when Stat
      ' is empty.
      If .Stat Is Nothing Then
        If ca.CountryCodeAlfa2.IsNotEmpty Then
          .Stat = (From s In uow.Query(Of tStat) Where s.Skratka2 = ca.CountryCodeAlfa2).FirstOrDefault()
        End If
      End If

    End With

  End Sub

  Private Shared Function NovaAdresa(uow As UnitOfWorkEcoSun, a As CustomerAddress, odberatel As tOrganizacia) As tAdresa
    Dim adresa = New tAdresa(uow)
    ' The caller's AddressId becomes the key only when no address in the transaction already uses
    ' it; otherwise a new Guid avoids a key clash.
    If a.AddressId.IsNotEmpty AndAlso uow.FindObject(Of tAdresa)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Oid=?", a.AddressId)) Is Nothing Then
      adresa.Oid = a.AddressId
    Else
      adresa.Oid = Guid.NewGuid
    End If
    adresa.Organizacia = odberatel
    Return adresa
  End Function

  Private Shared Function NovaAdresa(uow As UnitOfWorkEcoSun, a As CustomerAddress, odberatel As tPrevadzka) As tAdresa
    Dim adresa = New tAdresa(uow)
    If a.AddressId.IsNotEmpty AndAlso uow.FindObject(Of tAdresa)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Oid=?", a.AddressId)) Is Nothing Then
      adresa.Oid = a.AddressId
    Else
      adresa.Oid = Guid.NewGuid
    End If
    adresa.Prevadzka = odberatel
    Return adresa
  End Function


  Private Shared Function NajdiAdresu(uow As UnitOfWorkEcoSun, a As CustomerAddress, odberatel As tOrganizacia) As tAdresa
    ' The InTransaction lookup also sees objects created or changed in this unit of work but not
    ' yet committed.
    Dim adresa As tAdresa = uow.FindObject(Of tAdresa)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Oid=?", a.AddressId))
    If adresa Is Nothing Then
      ' When no ID matches, the search uses street, city and postcode, first in the organization's
      ' own addresses and then in each branch's addresses.
      adresa = (From t As tAdresa In odberatel.Adresy Where t.Ulica = a.Street AndAlso t.Mesto = a.City AndAlso t.PSC = a.Postcode).FirstOrDefault()
      If adresa Is Nothing Then
        For Each p As tPrevadzka In odberatel.Prevadzky
          adresa = (From t As tAdresa In p.Adresy Where t.Ulica = a.Street AndAlso t.Mesto = a.City AndAlso t.PSC = a.Postcode).FirstOrDefault()
          If adresa IsNot Nothing Then
            ObnovAdresuAkTreba(adresa)
            Exit For
          End If
        Next
      End If
    End If
    ObnovAdresuAkTreba(adresa)
    Return adresa
  End Function

  Private Shared Sub ObnovAdresuAkTreba(adresa As tAdresa)
    If adresa Is Nothing Then Return
    ' Soft-deleted matches are restored, so reusing an address makes it active again.
    If adresa.IsDeleted Then adresa.UnDelete()
  End Sub

  Private Shared Function NajdiAdresu(uow As UnitOfWorkEcoSun, a As CustomerAddress, odberatel As tPrevadzka) As tAdresa
    If a Is Nothing Then Return Nothing
    Dim adresa As tAdresa = Nothing
    ' The ID lookup is skipped for an empty AddressId, and the search is limited to this branch's
    ' addresses.
    If a?.AddressId.IsNotEmpty Then
      adresa = uow.FindObject(Of tAdresa)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Oid=?", a.AddressId))
    End If
    If adresa Is Nothing Then
      adresa = (From t As tAdresa In odberatel.Adresy Where t.Ulica = a.Street AndAlso t.Mesto = a.City AndAlso t.PSC = a.Postcode).FirstOrDefault()
    End If
    ObnovAdresuAkTreba(adresa)
    Return adresa
  End Function

  Friend Shared Function DajZakaznikaInfo(organizacia As tOrganizacia, uow As UnitOfWorkEcoSun) As CustomerInfo
    If organizacia Is Nothing Then Return Nothing
    ' Contacts use null-conditional access, so a missing phone, mobile or mail gives Nothing
    ' instead of an error.
    Return New CustomerInfo With {.CustomerId = organizacia.Oid,
                                  .CompanyName = organizacia.Nazov,
                                  .RegistrationNumber = organizacia.ICO,
                                  .VATIdentificationNumber = organizacia.ICDPH,
                                  .TaxIdentificationNumber = organizacia.DIC,
                                  .Phone = organizacia.Telefon?.Cislo,
                                  .Mobile = organizacia.Mobil?.Cislo,
                                  .Email = organizacia.Mail?.Cislo}
  End Function
  Friend Shared Function DajPrevadzkuInfo(p As tPrevadzka) As CompanyBranchInfo
    Return New CompanyBranchInfo With {.BranchId = p.Oid,
                                       .Code = p.IdPrevadzky,
                                       .Name = p.Nazov,
                                       .Email = p.Mail?.Cislo,
                                       .Mobile = p.Mobil?.Cislo,
                                       .Phone = p.Telefon?.Cislo}
  End Function

End Class
