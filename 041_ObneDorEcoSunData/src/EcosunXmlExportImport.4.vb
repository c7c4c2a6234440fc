' Converts data-layer entities for partners (organizations, addresses, relations, contact numbers)
' and settings (HS codes, currencies, bank accounts, VAT rates and supply types, units, card
' groups, order states, transport) into the matching EcosunXmlStruktury objects used for XML
' export. Every function takes one entity and returns a new XML object, or Nothing when the entity
' is Nothing, so callers can pass optional references straight through. Composite entities are
' built by calling the simpler functions: an organization pulls in its contact numbers and
' addresses, a relation pulls in its organization, and a transport pulls in its intrastat
' transport. The functions keep no shared state and can be called in any order.
Imports DevExpress.XtraRichEdit.Layout

Partial Public Class EcoSunXmlExportImport
    Inherits EcosunXmlBase

#Region "Naplnanie stuktur"

#Region "Null objekty (pomocne)"

#Region "Partnery"

    ''' <summary>
    ''' Builds the organization from scalar fields plus nested parts; Telefon, Mobil and Mail each
    ''' go through NaplnKomunikacneCislo and both addresses through NaplnAdresu, so any missing part
    ''' becomes a Nothing field while the organization itself is still exported.
    ''' </summary>
    Private Function NaplnOrganizaciu(organizacia As Data.tOrganizacia) As EcosunXmlStruktury.XmlOrganizacia

        If organizacia Is Nothing Then
            Return Nothing
        End If

        Dim output As New EcosunXmlStruktury.XmlOrganizacia

        output.Oid = organizacia.Oid
        output.ICO = organizacia.ICO
        output.DIC = organizacia.DIC
        output.IdOrganizacie = organizacia.IdOrganizacie
        output.PravnySubjekt = organizacia.PravnySubjekt
        ' The legal-subject value is written twice, once as itself and once as its ToString text,
        ' so the XML carries both forms side by side.
        output.PravnySubjektString = organizacia.PravnySubjekt.ToString()
        output.Nazov = organizacia.Nazov
        output.ICDPH = organizacia.ICDPH
        output.Telefon = NaplnKomunikacneCislo(organizacia.Telefon)
        output.Mobil = NaplnKomunikacneCislo(organizacia.Mobil)
        output.Mail = NaplnKomunikacneCislo(organizacia.Mail)
        output.FakturacnaAdresa = NaplnAdresu(organizacia.FakturacnaAdresa)
        output.PostovaAdresa = NaplnAdresu(organizacia.PostovaAdresa)

        Return output
    End Function

    ''' <summary>
    ''' Serves both the billing and the postal address despite the parameter name; NaplnOrganizaciu
    ''' calls it once for each.
    ''' </summary>
    Private Function NaplnAdresu(fakturacnaAdresa As Data.tAdresa) As EcosunXmlStruktury.XmlAdresa

        If fakturacnaAdresa Is Nothing Then
            Return Nothing
        End If

        Dim output As New EcosunXmlStruktury.XmlAdresa

        output.Oid = fakturacnaAdresa.Oid
        output.Ulica = fakturacnaAdresa.Ulica
        output.PSC = fakturacnaAdresa.PSC
        output.Mesto = fakturacnaAdresa.Mesto
        ' The country is flattened to its code instead of a nested structure; the ?. operator
        ' yields Nothing for an address with no country rather than throwing.
        output.Stat = fakturacnaAdresa.Stat?.StatKod

        Return output
    End Function

    ''' <summary>
    ''' Unlike the organization and address mappers, this one starts from Nothing and fills the
    ''' object only when the relation exists. The organization is nested through NaplnOrganizaciu,
    ''' while the catalog is reduced to its Cislo.
    ''' </summary>
    Private Function NaplnOrganizaciuRelaciu(tOrgRel As Data.tOrganizaciaRelacia) As EcosunXmlStruktury.XmlOrganizaciaRelacia
        Dim output As EcosunXmlStruktury.XmlOrganizaciaRelacia = Nothing

        If tOrgRel IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlOrganizaciaRelacia

            output.Oid = tOrgRel.Oid
            output.Organizacia = NaplnOrganizaciu(tOrgRel.Organizacia)
            output.KatalogoveCislo = tOrgRel.KatalogoveCislo
            output.KatalogCislo = tOrgRel.Katalog.Cislo
        End If

        Return output
    End Function

    ''' <summary>
    ''' Keeps only the Oid and the number text; the same mapper is reused for phone, mobile and
    ''' mail.
    ''' </summary>
    Private Function NaplnKomunikacneCislo(tKomCislo As Data.tKomunikacneCislo) As EcosunXmlStruktury.XmlKomunikacneCislo
        Dim output As EcosunXmlStruktury.XmlKomunikacneCislo = Nothing

        If tKomCislo IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlKomunikacneCislo

            output.Oid = tKomCislo.Oid
            output.Cislo = tKomCislo.Cislo
        End If

        Return output
    End Function

#End Region

#Region "Nastavenia"

    ''' <summary>
    ''' Each settings mapper below follows the same pattern: output stays Nothing unless the entity
    ''' exists, and then the Oid is copied with the one or two fields that identify the record.
    ''' </summary>
    Private Function NaplnHS(tHS As Data.tHS) As EcosunXmlStruktury.XmlHS
        Dim output As EcosunXmlStruktury.XmlHS = Nothing

        If tHS IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlHS

            output.Oid = tHS.Oid
            output.Cislo = tHS.Cislo
            output.Nazov = tHS.Nazov
        End If

        Return output
    End Function

    Private Function NaplnMenu(tMena As Data.tMena) As EcosunXmlStruktury.XmlMena
        Dim output As EcosunXmlStruktury.XmlMena = Nothing

        If tMena IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlMena

            output.Oid = tMena.Oid
            output.KodMeny = tMena.KodMeny
            output.Nazov = tMena.Nazov
        End If

        Return output
    End Function

    Private Function NaplnBankovyUcet(tBU As Data.tBankovyUcet) As EcosunXmlStruktury.XmlBankovyUcet
        Dim output As EcosunXmlStruktury.XmlBankovyUcet = Nothing

        If tBU IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlBankovyUcet

            output.Oid = tBU.Oid
            output.IBAN = tBU.IBAN
        End If

        Return output
    End Function

    ''' <summary>
    ''' The percentage is copied as stored, with no scaling or rounding.
    ''' </summary>
    Private Function NaplnDphSadzbu(tDph As Data.tDphSadzba) As EcosunXmlStruktury.XmlSadzbaDph
        Dim output As EcosunXmlStruktury.XmlSadzbaDph = Nothing

        If tDph IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlSadzbaDph

            output.Oid = tDph.Oid
            output.Percento = tDph.Percento
        End If

        Return output
    End Function

    Private Function NaplnDphPlnenie(tDph As Data.tDphPlnenie) As EcosunXmlStruktury.XmlDphPlnenie
        Dim output As EcosunXmlStruktury.XmlDphPlnenie = Nothing

        If tDph IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlDphPlnenie

            output.Oid = tDph.Oid
            output.Kod = tDph.Kod
        End If

        Return output
    End Function

    ''' <summary>
    ''' Unit of measure: copies Oid, Kod and Nazov.
    ''' </summary>
    Private Function NaplnMJ(t As Data.tMJ) As EcosunXmlStruktury.XmlMJ
        Dim output As EcosunXmlStruktury.XmlMJ = Nothing

        If t IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlMJ

            output.Oid = t.Oid
            output.Kod = t.Kod
            output.Nazov = t.Nazov
        End If

        Return output
    End Function

    ''' <summary>
    ''' Copies the group identifier Skupina along with its name.
    ''' </summary>
    Private Function NaplnKartaSkupinu(t As Data.tKartaSkupina) As EcosunXmlStruktury.XmlKartaSkupina
        Dim output As EcosunXmlStruktury.XmlKartaSkupina = Nothing

        If t IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlKartaSkupina

            output.Oid = t.Oid
            output.Skupina = t.Skupina
            output.Nazov = t.Nazov
        End If

        Return output
    End Function

    ''' <summary>
    ''' Order state carries only its description besides the Oid.
    ''' </summary>
    Private Function NaplnStavOD(t As Data.tStavOD) As EcosunXmlStruktury.XmlStavOD
        Dim output As EcosunXmlStruktury.XmlStavOD = Nothing

        If t IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlStavOD

            output.Oid = t.Oid
            output.Popis = t.Popis
        End If

        Return output
    End Function

    ''' <summary>
    ''' The intrastat transport is nested through NaplnDopravuIntrastat, so a transport without one
    ''' exports with DopravaIntrastat set to Nothing while its name and carrier are still filled.
    ''' </summary>
    Private Function NaplnDopravu(t As Data.tDoprava) As EcosunXmlStruktury.XmlDoprava
        Dim output As EcosunXmlStruktury.XmlDoprava = Nothing

        If t IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlDoprava

            output.Oid = t.Oid
            output.Nazov = t.Nazov
            output.Prepravca = t.Prepravca
            output.DopravaIntrastat = NaplnDopravuIntrastat(t.DopravaIntrastat)
        End If

        Return output
    End Function

    ''' <summary>
    ''' Called only from NaplnDopravu here; copies Oid, Kod and Nazov.
    ''' </summary>
    Private Function NaplnDopravuIntrastat(t As Data.tDopravaIntrastat) As EcosunXmlStruktury.XmlDopravaIntrastat
        Dim output As EcosunXmlStruktury.XmlDopravaIntrastat = Nothing

        If t IsNot Nothing Then
            output = New EcosunXmlStruktury.XmlDopravaIntrastat

            output.Oid = t.Oid
            output.Kod = t.Kod
            output.Nazov = t.Nazov
        End If

        Return output
    End Function

#End Region

#End Region

#End Region

End Class
