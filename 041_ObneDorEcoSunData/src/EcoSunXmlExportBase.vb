''' <summary>
''' Converts a collection of persisted tDokladFS records into detached plain objects.
''' DajDokladyPreExport wraps them in a DokladyFS stamped with the application year and passes each
''' record to the overridable NaplnDoklad. NaplnDoklad copies the header and totals, then hands
''' nested data to private mappers for organizations, addresses, items, catalog entries, stock
''' cards, warehouses and ColnySadzobnik entries. These mappers chain into one another, for example
''' item to catalog to ColnySadzobnik. Each nested mapper returns Nothing when its source is
''' Nothing, so a missing reference stays missing in the output. The class keeps no fields, and
''' every call builds new objects.
''' </summary>
Public Class EcoSunXmlExportBase
    ''' <summary>
    ''' Output order follows the enumeration order of the passed collection. An empty collection
    ''' yields a DokladyFS with only Rok set and nothing added to Doklady.
    ''' </summary>
    Public Function DajDokladyPreExport(oznacene1 As Fw.Data.XPCollectionSun) As DokladyFS
        Dim ok As Boolean = True
        Dim rowIndex As Integer = 0
        ' Both casts require the collection's session to be a UnitOfWorkEcoSun. Any other session
        ' type throws InvalidCastException before any document is read.
        Dim napo = CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia
        Dim dataAplikacie = CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun
        Dim vlastnaOrg As tOrganizacia = Nothing
        vlastnaOrg = napo.Global.VlastnaOrganizacia

        Dim sortovanie As DevExpress.Xpo.SortingCollection
        sortovanie = New DevExpress.Xpo.SortingCollection
        sortovanie.Add(New DevExpress.Xpo.SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))
        sortovanie.Add(New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Descending))

        Dim retval As New DokladyFS
        ' The year comes from the application data attached to the session, not from the
        ' individual documents.
        retval.Rok = dataAplikacie.Rok
        ' The typed For Each casts every element to tDokladFS, so an element of another type
        ' throws. NaplnDoklad is called virtually, so a subclass override such as the one in
        ' VeXmlExport runs here.
        For Each itm As tDokladFS In oznacene1
            Dim xitm = NaplnDoklad(itm)
            retval.Doklady.Add(xitm)
        Next
        Return retval
    End Function

    ''' <summary>
    ''' Overridable so that a subclass can call this version first and then set its own fields on
    ''' the returned DokladFS.
    ''' </summary>
    Public Overridable Function NaplnDoklad(dok As tDokladFS) As DokladFS
        Dim retval As New DokladFS
        retval.Oid = dok.Oid
        retval.Tpoh = dok.Tpoh
        retval.FA = dok.FA
        retval.DL = dok.DL
        retval.CisloFa = dok.CisloFa
        retval.Cislo = dok.Cislo
        retval.DatumV = dok.DatumV
        retval.Datum = dok.Datum
        retval.DatumDanPln = dok.DatumDanPln
        retval.DatumSplatnosti = dok.DatumSplatnosti
        ' Lookups that hold a reference are flattened to a code or number. The ?. operator turns a
        ' missing Typ, HS, Mena or BankovyUcet into Nothing instead of throwing.
        retval.TypDokladu = dok.Typ?.Kod
        retval.Popis = dok.Popis
        retval.Organizacia = NaplnOrganizaciu(dok.Organizacia)
        retval.VlastnaOrganizacia = NaplnOrganizaciu(dok.VlastnaOrganizacia)
        retval.FakturacnaAdresa = NaplnAdresu(dok.FakturacnaAdresa)
        retval.AdresaDorucenia = NaplnAdresu(dok.AdresaDorucenia)
        retval.FormaUhrady = dok.FormaUhrady
        retval.HS = dok.HS?.Cislo
        retval.Mena = dok.Mena?.KodMeny
        retval.Kurz = dok.Kurz
        retval.BankovyUcet = dok.BankovyUcet?.IBAN
        ' Requires dok.VlastnaOrganizacia to be set. Only HlavnyUcet is guarded with ?., so a
        ' missing own organization throws NullReferenceException here, while a missing main
        ' account just yields Nothing.
        retval.BankovyUcetVlastny = dok.VlastnaOrganizacia.HlavnyUcet?.IBAN
        retval.Dobropis = dok.Dobropis
        retval.Poznamka = dok.Poznamka
        retval.TextSpodny = dok.TextSpodny
        retval.TextVrchny = dok.TextVrchny
        ' Totals are copied from the source properties. Nothing here recomputes them from the
        ' items.
        retval.Celkom = dok.Celkom
        retval.CelkomZakladna = dok.CelkomZakladna
        retval.CelkomZnizena = dok.CelkomZnizena
        retval.CelkomKorekcia = dok.CelkomKorekcia
        retval.Zaklad = dok.Zaklad
        retval.ZakladZakladna = dok.ZakladZakladna
        retval.ZakladZnizena = dok.ZakladZnizena
        retval.ZakladNulova = dok.ZakladNulova
        retval.ZakladKorekcia = dok.ZakladKorekcia
        retval.Dph = dok.Dph
        retval.DphZakladna = dok.DphZakladna
        retval.DphZnizena = dok.DphZnizena
        retval.DphKorekcia = dok.DphKorekcia
        retval.CmCelkom = dok.CmCelkom
        retval.CmCelkomZakladna = dok.CmCelkomZakladna
        retval.CmCelkomZnizena = dok.CmCelkomZnizena
        retval.CmCelkomKorekcia = dok.CmZaokruhlenie
        retval.CmZaklad = dok.CmZaklad
        retval.CmZakladZakladna = dok.CmZakladZakladna
        retval.CmZakladZnizena = dok.CmZakladZnizena
        retval.CmZakladNulova = dok.CmZakladNulova
        retval.CmDph = dok.CmDph
        retval.CmDphZakladna = dok.CmDphZakladna
        retval.CmDphZnizena = dok.CmDphZnizena
        ' A new list is assigned, and items are added in the order dok.Polozky enumerates them. A
        ' document with no items gets an empty list, not Nothing.
        retval.Polozky = New List(Of PolFS)
        For Each itm As tPolFS In dok.Polozky
            Dim xitm = NaplnPolozku(itm)
            retval.Polozky.Add(xitm)
        Next
        Return retval
    End Function

    ''' <summary>
    ''' Maps one item. Catalog, stock card and warehouse each go through their own mapper that
    ''' returns Nothing for a Nothing source, so an item without a card gets Nothing for both Karta
    ''' and Sklad.
    ''' </summary>
    Private Function NaplnPolozku(pol As tPolFS) As PolFS
        Dim retval As New PolFS
        retval.Oid = pol.Oid

        retval.Poradie = pol.iPoradieRiadku
        retval.Cislo = pol.Cislo
        retval.Nazov = pol.Nazov
        retval.MJ = pol.MJ?.Kod
        retval.Vydaj = pol.Vydaj
        retval.Vydaj_mj = pol.Vydaj_mj
        retval.Prijem = pol.Prijem
        retval.Prijem_mj = pol.Prijem_mj
        retval.CenaBezDPH = pol.CenaBezDph
        retval.CenaDPH = pol.CenaDph
        retval.Cena_mj = pol.Cena_mj
        retval.CmCenaBezDPH = pol.CmCenaBezDph
        retval.CmCenaDPH = pol.CmCenaDph
        ' Falls back to 0D when the item has no VAT rate. For example, DphSadzba being Nothing
        ' gives PercentoDPH = 0, which the output cannot tell apart from a real rate of 0.
        retval.PercentoDPH = If(pol.DphSadzba?.Percento, 0D)
        retval.DphPlnenie = pol.DphPlnenie?.Kod
        retval.Koeficient = pol.Koeficient
        retval.PomernyOdpocet = pol.PomernyOdpocet
        retval.BezKrateniaZakladu = pol.BezKrateniaZakladu
        retval.Katalog = NaplnKatalog(pol.Katalog)
        retval.Karta = NaplnKartu(pol.SkladKarta)
        ' The warehouse is reached through the stock card, so it is already Nothing whenever
        ' SkladKarta is Nothing, before NaplnSklad's own check runs.
        retval.Sklad = NaplnSklad(pol.SkladKarta?.Sklad)
        retval.TuzSamozdanenie = pol.TuzSamozdanennie
        retval.Poznamka = pol.Poznamka
        Return retval
    End Function
    Private Function NaplnSklad(sklad As tSklad) As Sklad

        ' Same guard as the other nested mappers: a missing reference yields Nothing rather than
        ' an empty object.
        If sklad Is Nothing Then Return Nothing
        Dim ret As New Sklad
        ret.Oid = sklad.Oid
        ret.Cislo = sklad.Cislo
        ret.Nazov = sklad.Nazov
        ret.Neviazany = sklad.Neviazany
        Return ret

    End Function
    ''' <summary>
    ''' Called only from NaplnKatalog, for the catalog's ColnySadzobnik reference.
    ''' </summary>
    Private Function NaplnColnySadzobnik(cs As tColnySadzobnik) As ColnySadzobnik

        If cs Is Nothing Then Return Nothing
        Dim ret As New ColnySadzobnik
        ret.Oid = cs.Oid
        ret.Kod = cs.Kod
        ret.Komodita = cs.Komodita
        ret.BRILETOR = cs.BRILETOR
        Return ret

    End Function
    ''' <summary>
    ''' Copies identity, VAT percentage (0 when there is no rate), MJ and group codes, and the
    ''' nested ColnySadzobnik. It then copies eight numbered price levels field by field, so adding
    ''' a level means adding a block here and matching properties on Katalog.
    ''' </summary>
    Private Function NaplnKatalog(katalog As tKatalog) As Katalog

        If katalog Is Nothing Then Return Nothing
        Dim ret As New Katalog
        ret.Oid = katalog.Oid
        ret.Cislo = katalog.Cislo
        ret.Nazov = katalog.Nazov
        ret.PercentoDPH = If(katalog.DphSadzba?.Percento, 0D)
        ret.MJ = katalog.MJ?.Kod
        ' Skupina is read through the card group object and is Nothing when KartaSkupina is
        ' missing.
        ret.Skupina = katalog.KartaSkupina?.Skupina
        ret.Charakter = katalog.Charakter
        ret.ColnySadzobnik = NaplnColnySadzobnik(katalog.ColnySadzobnik)

        ' Each numbered block copies the same seven properties for one level: CenaBezDph, CenaDph,
        ' their S variants, PlatnostCeny, Prirazka and DruhCeny, with names matching one to one.
        ret.CenaBezDph1 = katalog.CenaBezDph1
        ret.CenaDph1 = katalog.CenaDph1
        ret.CenaBezDph1S = katalog.CenaBezDph1S
        ret.CenaDph1S = katalog.CenaDph1S
        ret.PlatnostCeny1 = katalog.PlatnostCeny1
        ret.Prirazka1 = katalog.Prirazka1
        ret.DruhCeny1 = katalog.DruhCeny1

        ret.CenaBezDph2 = katalog.CenaBezDph2
        ret.CenaDph2 = katalog.CenaDph2
        ret.CenaBezDph2S = katalog.CenaBezDph2S
        ret.CenaDph2S = katalog.CenaDph2S
        ret.PlatnostCeny2 = katalog.PlatnostCeny2
        ret.Prirazka2 = katalog.Prirazka2
        ret.DruhCeny2 = katalog.DruhCeny2

        ret.CenaBezDph3 = katalog.CenaBezDph3
        ret.CenaDph3 = katalog.CenaDph3
        ret.CenaBezDph3S = katalog.CenaBezDph3S
        ret.CenaDph3S = katalog.CenaDph3S
        ret.PlatnostCeny3 = katalog.PlatnostCeny3
        ret.Prirazka3 = katalog.Prirazka3
        ret.DruhCeny3 = katalog.DruhCeny3

        ret.CenaBezDph4 = katalog.CenaBezDph4
        ret.CenaDph4 = katalog.CenaDph4
        ret.CenaBezDph4S = katalog.CenaBezDph4S
        ret.CenaDph4S = katalog.CenaDph4S
        ret.PlatnostCeny4 = katalog.PlatnostCeny4
        ret.Prirazka4 = katalog.Prirazka4
        ret.DruhCeny4 = katalog.DruhCeny4

        ret.CenaBezDph5 = katalog.CenaBezDph5
        ret.CenaDph5 = katalog.CenaDph5
        ret.CenaBezDph5S = katalog.CenaBezDph5S
        ret.CenaDph5S = katalog.CenaDph5S
        ret.PlatnostCeny5 = katalog.PlatnostCeny5
        ret.Prirazka5 = katalog.Prirazka5
        ret.DruhCeny5 = katalog.DruhCeny5

        ret.CenaBezDph6 = katalog.CenaBezDph6
        ret.CenaDph6 = katalog.CenaDph6
        ret.CenaBezDph6S = katalog.CenaBezDph6S
        ret.CenaDph6S = katalog.CenaDph6S
        ret.PlatnostCeny6 = katalog.PlatnostCeny6
        ret.Prirazka6 = katalog.Prirazka6
        ret.DruhCeny6 = katalog.DruhCeny6

        ret.CenaBezDph7 = katalog.CenaBezDph7
        ret.CenaDph7 = katalog.CenaDph7
        ret.CenaBezDph7S = katalog.CenaBezDph7S
        ret.CenaDph7S = katalog.CenaDph7S
        ret.PlatnostCeny7 = katalog.PlatnostCeny7
        ret.Prirazka7 = katalog.Prirazka7
        ret.DruhCeny7 = katalog.DruhCeny7

        ret.CenaBezDph8 = katalog.CenaBezDph8
        ret.CenaDph8 = katalog.CenaDph8
        ret.CenaBezDph8S = katalog.CenaBezDph8S
        ret.CenaDph8S = katalog.CenaDph8S
        ret.PlatnostCeny8 = katalog.PlatnostCeny8
        ret.Prirazka8 = katalog.Prirazka8
        ret.DruhCeny8 = katalog.DruhCeny8

        Return ret
    End Function
    ''' <summary>
    ''' Maps a stock card. Unlike Katalog in NaplnPolozku, the card keeps only the linked catalog's
    ''' Oid rather than a nested object.
    ''' </summary>
    Private Function NaplnKartu(karta As tKarta) As Karta

        If karta Is Nothing Then Return Nothing
        Dim ret As New Karta
        ret.Oid = karta.Oid
        ' karta.Katalog is dereferenced without a guard, so every card passed in must have a
        ' catalog or this line throws NullReferenceException.
        ret.Katalog = karta.Katalog.Oid
        ret.PercentoDPH = If(karta.DphSadzba?.Percento, 0D)
        ret.Skupina = karta.KartaSkupina?.Skupina
        ret.Typ = karta.Typ
        ' Card price levels land in properties of Karta that carry the Neviazana suffix. The
        ' source names lack that suffix, except DruhCenyNNeviazana, which already has it on the
        ' card.
        ret.CenaBezDph1Neviazana = karta.CenaBezDph1
        ret.CenaDph1Neviazana = karta.CenaDph1
        ret.CenaBezDph1SNeviazana = karta.CenaBezDph1S
        ret.CenaDph1SNeviazana = karta.CenaDph1S
        ret.PlatnostCeny1Neviazana = karta.PlatnostCeny1
        ret.Prirazka1Neviazana = karta.Prirazka1
        ret.DruhCeny1Neviazana = karta.DruhCeny1Neviazana

        ret.CenaBezDph2Neviazana = karta.CenaBezDph2
        ret.CenaDph2Neviazana = karta.CenaDph2
        ret.CenaBezDph2SNeviazana = karta.CenaBezDph2S
        ret.CenaDph2SNeviazana = karta.CenaDph2S
        ret.PlatnostCeny2Neviazana = karta.PlatnostCeny2
        ret.Prirazka2Neviazana = karta.Prirazka2
        ret.DruhCeny2Neviazana = karta.DruhCeny2Neviazana

        ret.CenaBezDph3Neviazana = karta.CenaBezDph3
        ret.CenaDph3Neviazana = karta.CenaDph3
        ret.CenaBezDph3SNeviazana = karta.CenaBezDph3S
        ret.CenaDph3SNeviazana = karta.CenaDph3S
        ret.PlatnostCeny3Neviazana = karta.PlatnostCeny3
        ret.Prirazka3Neviazana = karta.Prirazka3
        ret.DruhCeny3Neviazana = karta.DruhCeny3Neviazana

        ret.CenaBezDph4Neviazana = karta.CenaBezDph4
        ret.CenaDph4Neviazana = karta.CenaDph4
        ret.CenaBezDph4SNeviazana = karta.CenaBezDph4S
        ret.CenaDph4SNeviazana = karta.CenaDph4S
        ret.PlatnostCeny4Neviazana = karta.PlatnostCeny4
        ret.Prirazka4Neviazana = karta.Prirazka4
        ret.DruhCeny4Neviazana = karta.DruhCeny4Neviazana

        ret.CenaBezDph5Neviazana = karta.CenaBezDph5
        ret.CenaDph5Neviazana = karta.CenaDph5
        ret.CenaBezDph5SNeviazana = karta.CenaBezDph5S
        ret.CenaDph5SNeviazana = karta.CenaDph5S
        ret.PlatnostCeny5Neviazana = karta.PlatnostCeny5
        ret.Prirazka5Neviazana = karta.Prirazka5
        ret.DruhCeny5Neviazana = karta.DruhCeny5Neviazana

        ret.CenaBezDph6Neviazana = karta.CenaBezDph6
        ret.CenaDph6Neviazana = karta.CenaDph6
        ret.CenaBezDph6SNeviazana = karta.CenaBezDph6S
        ret.CenaDph6SNeviazana = karta.CenaDph6S
        ret.PlatnostCeny6Neviazana = karta.PlatnostCeny6
        ret.Prirazka6Neviazana = karta.Prirazka6
        ret.DruhCeny6Neviazana = karta.DruhCeny6Neviazana

        ret.CenaBezDph7Neviazana = karta.CenaBezDph7
        ret.CenaDph7Neviazana = karta.CenaDph7
        ret.CenaBezDph7SNeviazana = karta.CenaBezDph7S
        ret.CenaDph7SNeviazana = karta.CenaDph7S
        ret.PlatnostCeny7Neviazana = karta.PlatnostCeny7
        ret.Prirazka7Neviazana = karta.Prirazka7
        ret.DruhCeny7Neviazana = karta.DruhCeny7Neviazana

        ret.CenaBezDph8Neviazana = karta.CenaBezDph8
        ret.CenaDph8Neviazana = karta.CenaDph8
        ret.CenaBezDph8SNeviazana = karta.CenaBezDph8S
        ret.CenaDph8SNeviazana = karta.CenaDph8S
        ret.PlatnostCeny8Neviazana = karta.PlatnostCeny8
        ret.Prirazka8Neviazana = karta.Prirazka8
        ret.DruhCeny8Neviazana = karta.DruhCeny8Neviazana

        Return ret
    End Function

    ''' <summary>
    ''' Used for both the document's partner and its own organization. Both addresses go through
    ''' NaplnAdresu, so either one can be Nothing independently.
    ''' </summary>
    Private Function NaplnOrganizaciu(organizacia As tOrganizacia) As Organizacia
        If organizacia Is Nothing Then Return Nothing

        Dim ret As New Organizacia
        ret.Oid = organizacia.Oid
        ret.ICO = organizacia.ICO
        ret.IdOrganizacie = organizacia.IdOrganizacie
        ret.PravnySubjekt = organizacia.PravnySubjekt
        ' Stores the enum member's name as text next to the enum value itself. This dereferences
        ' PravnySubjekt directly, which stays safe only while it is a value-type enum.
        ret.PravnySubjektString = organizacia.PravnySubjekt.ToString
        ret.Nazov = organizacia.Nazov
        ret.ICDPH = organizacia.ICDPH
        ' Telefon, Mobil and Mail each flatten a contact object to its Cislo, and each becomes
        ' Nothing when that contact is missing.
        ret.Telefon = organizacia.Telefon?.Cislo
        ret.Mobil = organizacia.Mobil?.Cislo
        ret.Mail = organizacia.Mail?.Cislo
        ret.FakturacnaAdresa = NaplnAdresu(organizacia.FakturacnaAdresa)
        ret.PostovaAdresa = NaplnAdresu(organizacia.PostovaAdresa)
        Return ret
    End Function

    ''' <summary>
    ''' Despite the parameter name, this maps any address: the document's billing and delivery
    ''' addresses as well as an organization's billing and postal ones. Stat is reduced to its
    ''' StatKod string.
    ''' </summary>
    Private Function NaplnAdresu(fakturacnaAdresa As tAdresa) As Adresa
        If fakturacnaAdresa Is Nothing Then Return Nothing
        Dim ret As New Adresa
        ret.Oid = fakturacnaAdresa.Oid
        ret.Ulica = fakturacnaAdresa.Ulica
        ret.PSC = fakturacnaAdresa.PSC
        ret.Mesto = fakturacnaAdresa.Mesto
        ret.Stat = fakturacnaAdresa.Stat?.StatKod
        Return ret
    End Function

End Class
