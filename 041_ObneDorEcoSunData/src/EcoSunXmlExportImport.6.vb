' Resolves records read from the XML import to persistent objects in the passed unit of work:
' stock cards, customs tariff entries, organizations, their addresses, and organization–catalog
' relations. Each resolver first searches by business keys, then by the Oid carried in the XML
' (only when DruhOperacie is Import_KompletVrataneOid), and creates and fills a new object only
' when nothing matched. In that full-Oid mode new objects take the XML Oid. The resolvers chain:
' the relation resolver calls the organization resolver, which splits into a search and a create
' step. Organization creation builds addresses through VytvorAdresu, which attaches each address
' to the organization.
Option Strict Off

Imports System.Web.UI.HtmlControls
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EcoSunXmlExportImport
    Inherits EcosunXmlBase

    ''' <summary>
    ''' Lookup order is: the card for this catalog and warehouse, then the XML Oid in full-Oid mode,
    ''' then backupKarta. Only if all three fail and zakladatKarty is True is a new card built. With
    ''' zakladatKarty False and no match the result is Nothing. A card that was found is returned as
    ''' is; none of the XML values below are copied onto it.
    ''' </summary>
    Private Function NajdiAleboVytvorKartu(ByVal uow As UnitOfWorkEcoSun,
                                           ByVal xmlKarta As EcosunXmlStruktury.XmlKarta,
                                           ByVal kat As tKatalog,
                                           ByVal sklad As tSklad,
                                           ByVal backupKarta As tKarta,
                                           zakladatKarty As Boolean) As tKarta

        ' Matches a card whose catalog and warehouse are the very objects passed in, so both must
        ' come from the same unit of work.
        Dim karta As tKarta = (New XPQuery(Of tKarta)(uow)).FirstOrDefault(Function(x) x.Katalog Is kat AndAlso x.Sklad Is sklad)

        If (karta Is Nothing) AndAlso (DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid) Then
            ' The Oid fallback catches a card that exists under the exported identity but with a
            ' different catalog or warehouse.
            karta = (New XPQuery(Of tKarta)(uow)).FirstOrDefault(Function(x) x.Oid = xmlKarta.Oid)
        End If

        ' backupKarta is used only after both queries found nothing.
        If (karta Is Nothing) AndAlso (backupKarta IsNot Nothing) Then
            karta = backupKarta
        End If

        If ((karta Is Nothing) AndAlso zakladatKarty) Then
            ' The concrete card class follows the catalog's character, e.g. a catalog of character
            ' Obal yields a tKartaObal.
            Select Case kat.Charakter
                Case eCharakterKarty.Skladová
                    karta = New tKartaSkladova(uow)
                Case eCharakterKarty.Neskladová
                    karta = New tKartaNeskladova(uow)
                Case eCharakterKarty.Obal
                    karta = New tKartaObal(uow)
                Case eCharakterKarty.Komis
                    karta = New tKartaKomis(uow)
            End Select

            ' Keeping the exported Oid lets later records in the same full import refer to this
            ' card by identity.
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                karta.Oid = xmlKarta.Oid
            End If

            karta.Katalog = kat
            karta.Sklad = sklad
            karta.Typ = xmlKarta.Typ
            ' Group and VAT rate go through their own find-or-create helpers, so they are created
            ' in this unit of work if missing.
            karta.KartaSkupina = NajdiAleboVytvorSkupinuKariet(uow, xmlKarta.Skupina)
            karta.DphSadzba = NajdiAleboVytvorDphSadzbu(uow, xmlKarta.DphSadzba)
            ' The XML carries eight price levels, each with price without and with VAT, the S
            ' variants, validity, markup and price kind. They are copied one-to-one from the
            ' Neviazana fields, and only onto newly created cards.
            karta.CenaBezDph1 = xmlKarta.CenaBezDph1Neviazana
            karta.CenaDph1 = xmlKarta.CenaDph1Neviazana
            karta.CenaBezDph1S = xmlKarta.CenaBezDph1SNeviazana
            karta.CenaDph1S = xmlKarta.CenaDph1SNeviazana
            karta.PlatnostCeny1 = xmlKarta.PlatnostCeny1Neviazana
            karta.Prirazka1 = xmlKarta.Prirazka1Neviazana
            karta.DruhCeny1Neviazana = xmlKarta.DruhCeny1Neviazana
            karta.CenaBezDph2 = xmlKarta.CenaBezDph2Neviazana
            karta.CenaDph2 = xmlKarta.CenaDph2Neviazana
            karta.CenaBezDph2S = xmlKarta.CenaBezDph2SNeviazana
            karta.CenaDph2S = xmlKarta.CenaDph2SNeviazana
            karta.PlatnostCeny2 = xmlKarta.PlatnostCeny2Neviazana
            karta.Prirazka2 = xmlKarta.Prirazka2Neviazana
            karta.DruhCeny2Neviazana = xmlKarta.DruhCeny2Neviazana
            karta.CenaBezDph3 = xmlKarta.CenaBezDph3Neviazana
            karta.CenaDph3 = xmlKarta.CenaDph3Neviazana
            karta.CenaBezDph3S = xmlKarta.CenaBezDph3SNeviazana
            karta.CenaDph3S = xmlKarta.CenaDph3SNeviazana
            karta.PlatnostCeny3 = xmlKarta.PlatnostCeny3Neviazana
            karta.Prirazka3 = xmlKarta.Prirazka3Neviazana
            karta.DruhCeny3Neviazana = xmlKarta.DruhCeny3Neviazana
            karta.CenaBezDph4 = xmlKarta.CenaBezDph4Neviazana
            karta.CenaDph4 = xmlKarta.CenaDph4Neviazana
            karta.CenaBezDph4S = xmlKarta.CenaBezDph4SNeviazana
            karta.CenaDph4S = xmlKarta.CenaDph4SNeviazana
            karta.PlatnostCeny4 = xmlKarta.PlatnostCeny4Neviazana
            karta.Prirazka4 = xmlKarta.Prirazka4Neviazana
            karta.DruhCeny4Neviazana = xmlKarta.DruhCeny4Neviazana
            karta.CenaBezDph5 = xmlKarta.CenaBezDph5Neviazana
            karta.CenaDph5 = xmlKarta.CenaDph5Neviazana
            karta.CenaBezDph5S = xmlKarta.CenaBezDph5SNeviazana
            karta.CenaDph5S = xmlKarta.CenaDph5SNeviazana
            karta.PlatnostCeny5 = xmlKarta.PlatnostCeny5Neviazana
            karta.Prirazka5 = xmlKarta.Prirazka5Neviazana
            karta.DruhCeny5Neviazana = xmlKarta.DruhCeny5Neviazana
            karta.CenaBezDph6 = xmlKarta.CenaBezDph6Neviazana
            karta.CenaDph6 = xmlKarta.CenaDph6Neviazana
            karta.CenaBezDph6S = xmlKarta.CenaBezDph6SNeviazana
            karta.CenaDph6S = xmlKarta.CenaDph6SNeviazana
            karta.PlatnostCeny6 = xmlKarta.PlatnostCeny6Neviazana
            karta.Prirazka6 = xmlKarta.Prirazka6Neviazana
            karta.DruhCeny6Neviazana = xmlKarta.DruhCeny6Neviazana
            karta.CenaBezDph7 = xmlKarta.CenaBezDph7Neviazana
            karta.CenaDph7 = xmlKarta.CenaDph7Neviazana
            karta.CenaBezDph7S = xmlKarta.CenaBezDph7SNeviazana
            karta.CenaDph7S = xmlKarta.CenaDph7SNeviazana
            karta.PlatnostCeny7 = xmlKarta.PlatnostCeny7Neviazana
            karta.Prirazka7 = xmlKarta.Prirazka7Neviazana
            karta.DruhCeny7Neviazana = xmlKarta.DruhCeny7Neviazana
            karta.CenaBezDph8 = xmlKarta.CenaBezDph8Neviazana
            karta.CenaDph8 = xmlKarta.CenaDph8Neviazana
            karta.CenaBezDph8S = xmlKarta.CenaBezDph8SNeviazana
            karta.CenaDph8S = xmlKarta.CenaDph8SNeviazana
            karta.PlatnostCeny8 = xmlKarta.PlatnostCeny8Neviazana
            karta.Prirazka8 = xmlKarta.Prirazka8Neviazana
            karta.DruhCeny8Neviazana = xmlKarta.DruhCeny8Neviazana
        End If

        ' Returns the matched card, the backup card, a new card, or Nothing.
        Return karta
    End Function

    ''' <summary>
    ''' Returns Nothing for a missing XML entry. Otherwise it looks up the entry by Kod, then by Oid
    ''' in full-Oid mode, and creates it from the XML values only when neither matched.
    ''' </summary>
    Private Function NajdiAleboVytvorColnySadzobnik(ByVal uow As UnitOfWorkEcoSun,
                                                    ByVal xmlCS As EcosunXmlStruktury.XmlColnySadzobnik) As tColnySadzobnik

        Dim ret As tColnySadzobnik = Nothing

        If xmlCS IsNot Nothing Then
            ret = (New XPQuery(Of tColnySadzobnik)(uow)).FirstOrDefault(Function(x) x.Kod = xmlCS.Kod)

            If (ret Is Nothing) AndAlso (DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid) Then
                ret = (New XPQuery(Of tColnySadzobnik)(uow)).FirstOrDefault(Function(x) x.Oid = xmlCS.Oid)
            End If

            If ret Is Nothing Then
                ' Code, name, commodity and BRILETOR are set only on a new entry; an existing
                ' match keeps its stored values.
                ret = New tColnySadzobnik(uow)

                If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                    ret.Oid = xmlCS.Oid
                End If

                ret.Kod = xmlCS.Kod
                ret.Nazov = xmlCS.Kod
                ret.Komodita = xmlCS.Komodita
                ret.BRILETOR = xmlCS.BRILETOR
            End If
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Splits resolution into a search and a create step so each can be used alone; a Nothing input
    ''' gives Nothing.
    ''' </summary>
    Private Function NajdiAleboVytvorOrganizaciu(ByVal uow As UnitOfWorkEcoSun,
                                        ByVal xmlOrg As EcosunXmlStruktury.XmlOrganizacia) As tOrganizacia

        If xmlOrg Is Nothing Then Return Nothing

        Dim org As tOrganizacia

        org = NajdiOrganizaciu(uow, xmlOrg)

        If org Is Nothing Then org = VytvorOrganizaciu(uow, xmlOrg)

        Return org
    End Function

    ''' <summary>
    ''' Identifiers are tried in a fixed order: ICO, ICDPH, DIC, name, then Oid in full-Oid mode.
    ''' Each step runs only if all earlier ones failed and its XML value is not empty, and the first
    ''' match wins. For example, with an empty ICO and ICDPH "SK1", the ICDPH query runs; if it
    ''' finds nothing, DIC is tried next.
    ''' </summary>
    Private Function NajdiOrganizaciu(ByVal uow As UnitOfWorkEcoSun,
                                      ByVal xmlOrg As EcosunXmlStruktury.XmlOrganizacia) As tOrganizacia

        If xmlOrg Is Nothing Then Return Nothing

        Dim org As tOrganizacia = Nothing

        ' org is still Nothing here; the test keeps every step of the chain in the same form.
        If org Is Nothing AndAlso xmlOrg.ICO.IsNotEmpty Then
            org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ? ", xmlOrg.ICO))
        End If

        If org Is Nothing AndAlso xmlOrg.ICDPH.IsNotEmpty Then
            org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICDPH)} = ? ", xmlOrg.ICDPH))
        End If

        If org Is Nothing AndAlso xmlOrg.DIC.IsNotEmpty Then
            org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.DIC)} = ? ", xmlOrg.DIC))
        End If

        If org Is Nothing AndAlso xmlOrg.Nazov.IsNotEmpty Then
            ' Both sides are lowercased, so "ABC s.r.o." in the XML matches a stored "abc s.r.o.".
            org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"lower({NameOf(tOrganizacia.Nazov)}) = ? ", xmlOrg.Nazov.ToLower()))
        End If


        ' Oid comes last, so in full-Oid mode any business-key match beats a stored object with
        ' the exported identity.
        If (org Is Nothing) AndAlso (DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid) Then
            org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.Oid)} = ? ", xmlOrg.Oid))
        End If

        Return org
    End Function

    ''' <summary>
    ''' Always creates a new organization without searching; callers that want reuse go through
    ''' NajdiAleboVytvorOrganizaciu.
    ''' </summary>
    Private Function VytvorOrganizaciu(ByVal uow As UnitOfWorkEcoSun,
                                       ByVal xmlOrg As EcosunXmlStruktury.XmlOrganizacia) As tOrganizacia

        If xmlOrg Is Nothing Then Return Nothing

        Dim org As tOrganizacia = Nothing

        ' organizacia neexistuje
        org = New tOrganizacia(uow)

        ' In full-Oid mode the exported identity is kept; otherwise a fresh Guid is assigned.
        If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
            org.Oid = xmlOrg.Oid
        Else
            org.Oid = Guid.NewGuid()
        End If

        ' Identifiers are copied even when empty, so they match what NajdiOrganizaciu would search
        ' by on a later import.
        org.IdOrganizacie = xmlOrg.IdOrganizacie
        org.ICO = xmlOrg.ICO
        org.DIC = xmlOrg.DIC
        org.ICDPH = xmlOrg.ICDPH
        org.Nazov = xmlOrg.Nazov

        ' telefon
        org.Telefon = VytvorKomunikacneCislo(uow,
                                             org,
                                             eTypCisla.Telefón,
                                             xmlOrg.Telefon)

        ' mobil
        org.Mobil = VytvorKomunikacneCislo(uow,
                                           org,
                                           eTypCisla.Mobil,
                                           xmlOrg.Mobil)

        ' email
        org.Mail = VytvorKomunikacneCislo(uow,
                                          org,
                                          eTypCisla.Mail,
                                          xmlOrg.Mail)

        ' fakturačná adresa
        org.FakturacnaAdresa = VytvorAdresu(org,
                                            xmlOrg.FakturacnaAdresa,
                                            uow)

        ' poštová adresa
        org.PostovaAdresa = VytvorAdresu(org,
                                         xmlOrg.PostovaAdresa,
                                         uow)

        org.PravnySubjekt = xmlOrg.PravnySubjekt

        ' The text form decides the final legal-subject value. It is compared with each enum
        ' member's name, and any other text, including an empty one, gives Nezaradený.
        Select Case xmlOrg.PravnySubjektString
            Case EnumPravnySubjekt.Právnický.ToString()
                org.PravnySubjekt = EnumPravnySubjekt.Právnický
            Case EnumPravnySubjekt.Fyzický.ToString()
                org.PravnySubjekt = EnumPravnySubjekt.Fyzický
            Case EnumPravnySubjekt.Nezaradený.ToString()
                org.PravnySubjekt = EnumPravnySubjekt.Nezaradený
            Case EnumPravnySubjekt.NezdanOsoba_Obcan.ToString()
                org.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan
            Case EnumPravnySubjekt.Organizačná_zložka.ToString()
                org.PravnySubjekt = EnumPravnySubjekt.Organizačná_zložka
            Case EnumPravnySubjekt.Odštepný_závod.ToString()
                org.PravnySubjekt = EnumPravnySubjekt.Odštepný_závod
            Case Else
                org.PravnySubjekt = EnumPravnySubjekt.Nezaradený
        End Select

        Return org
    End Function

    ''' <summary>
    ''' Searches only among this organization's own addresses, by exact street and city, then by Oid
    ''' in full-Oid mode. A new address is created only when neither matched. A Nothing XML address
    ''' gives Nothing.
    ''' </summary>
    Private Function NajdiNaOrganizaciiAleboVytvorNovuAdresu(ByVal org As tOrganizacia,
                                                             ByVal xmlAdresa As EcosunXmlStruktury.XmlAdresa,
                                                             ByVal uow As UnitOfWorkEcoSun) As tAdresa
        Dim adresa As tAdresa = Nothing

        If xmlAdresa IsNot Nothing Then
            adresa = org.Adresy.NajdiObjekt(Of tAdresa)(CriteriaOperator.Parse($"{NameOf(tAdresa.Ulica)} = ? And {NameOf(tAdresa.Mesto)} = ?",
                                                                               xmlAdresa.Ulica,
                                                                               xmlAdresa.Mesto))

            If adresa Is Nothing AndAlso (DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid) Then
                adresa = org.Adresy.NajdiObjekt(Of tAdresa)(CriteriaOperator.Parse($"{NameOf(tAdresa.Oid)} = ?",
                                                                                   xmlAdresa.Oid))
            End If

            If adresa Is Nothing Then
                adresa = VytvorAdresu(org, xmlAdresa, uow)
            End If
        End If

        Return adresa
    End Function

    ''' <summary>
    ''' Always creates a new address and adds it to the organization. A Nothing XML address gives
    ''' Nothing and leaves the organization untouched.
    ''' </summary>
    Private Function VytvorAdresu(ByVal org As tOrganizacia,
                                  ByVal xmlAdresa As EcosunXmlStruktury.XmlAdresa,
                                  ByVal uow As UnitOfWorkEcoSun) As tAdresa
        Dim adresa As tAdresa = Nothing

        If xmlAdresa IsNot Nothing Then
            adresa = New tAdresa(uow)

            ' Same identity rule as for organizations: the exported Oid in full-Oid mode,
            ' otherwise a fresh Guid.
            If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                adresa.Oid = xmlAdresa.Oid
            Else
                adresa.Oid = Guid.NewGuid()
            End If

            adresa.Ulica = xmlAdresa.Ulica
            adresa.PSC = xmlAdresa.PSC
            adresa.Mesto = xmlAdresa.Mesto

            ' The country is looked up by its code. With an empty code Stat stays unset, and a
            ' code with no matching country also leaves Stat as Nothing.
            If xmlAdresa.Stat.IsNotEmpty Then
                adresa.Stat = uow.FindObject(Of tStat)(CriteriaOperator.Parse("StatKod=?", xmlAdresa.Stat))
            End If

            ' Adding to Adresy is what ties the address to its organization. VytvorOrganizaciu
            ' relies on this when it stores the returned address as invoicing or postal address.
            org.Adresy.Add(adresa)
        End If

        Return adresa
    End Function

    ''' <summary>
    ''' The business-key lookup needs all three values: organization, catalog number of the item,
    ''' and catalog code. It matches on the item's catalog number, the catalog's Cislo, and the
    ''' organization's exact name. The lookup uses the XML catalog code, not tKat.
    ''' </summary>
    Private Function NajdiAleboVytvorOrganizaciuRelaciu(ByVal uow As UnitOfWorkEcoSun,
                                                        ByVal xmlOrgRel As EcosunXmlStruktury.XmlOrganizaciaRelacia,
                                                        ByVal tKat As tKatalog) As tOrganizaciaRelacia

        Dim ret As tOrganizaciaRelacia = Nothing

        If xmlOrgRel IsNot Nothing Then
            If (xmlOrgRel.Organizacia IsNot Nothing) AndAlso
                xmlOrgRel.KatalogoveCislo.IsNotEmpty AndAlso
                xmlOrgRel.KatalogCislo.IsNotEmpty Then
                ret = (New XPQuery(Of tOrganizaciaRelacia)(uow)).FirstOrDefault(Function(r) r.KatalogoveCislo = xmlOrgRel.KatalogoveCislo AndAlso
                                                                                            r.Katalog.Cislo = xmlOrgRel.KatalogCislo AndAlso
                                                                                            r.Organizacia.Nazov = xmlOrgRel.Organizacia.Nazov)
            End If

            ' Full-Oid mode falls back to the exported identity when the business keys are
            ' incomplete or did not match.
            If (ret Is Nothing) AndAlso (DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid) Then
                ret = (New XPQuery(Of tOrganizaciaRelacia)(uow)).FirstOrDefault(Function(r) r.Oid = xmlOrgRel.Oid)
            End If

            If ret Is Nothing Then
                ret = New tOrganizaciaRelacia(uow)

                If DruhOperacie = eEcosunXmlDruhOperacie.Import_KompletVrataneOid Then
                    ret.Oid = xmlOrgRel.Oid
                Else
                    ret.Oid = Guid.NewGuid
                End If

                ' The organization goes through the full find-or-create chain, so a relation can
                ' bring in a new organization. A Nothing XML organization leaves it Nothing.
                ret.Organizacia = NajdiAleboVytvorOrganizaciu(uow, xmlOrgRel.Organizacia)
                ret.Katalog = tKat
                ret.KatalogoveCislo = xmlOrgRel.KatalogoveCislo

                ' Only newly created relations are checked: tKat.Cislo must equal the XML catalog
                ' number. For example, tKat.Cislo "100" against XML "101" throws, and a relation
                ' found by lookup is returned without this check.
                If tKat.Cislo <> xmlOrgRel.KatalogCislo Then
                    Throw New Exception("Nezhodujú sa čísla katalógu")
                End If
            End If
        End If

        Return ret
    End Function

End Class
