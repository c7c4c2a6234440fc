' Builds a report collection with one row per stock card, showing movement totals and opening and
' closing stock between two dates. Movements are read from the current unit of work and, when the
' range crosses a year boundary, also from a second unit of work for the start year. Transfer
' movements grouped per card become rows. Cards not found among those rows are added with zero
' movements. Each row then gets opening and closing quantities from a monthly state plus movements
' up to the given date.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Fenrevel

Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakBRILETOR
        Inherits TlacakEcoSun

        Public Function DajNepohybliveZasobyOld(pocDatum As Date, konDatum As Date, sklady As List(Of String), skupinyKariet As List(Of String), hlavnyDodavatelia As List(Of String), zahrnutVI As Boolean) As XPCollectionSunDisplay
            Dim rok1 As Boolean = False

            ' Any year difference switches to the two-source mode, for example a start in one year
            ' and an end in the next.
            If pocDatum.Year <> konDatum.Year Then
                rok1 = True
            End If

            Dim uow1 As UnitOfWorkEcoSun = Nothing

            If rok1 Then
                ' The start year is passed as text. Later steps reuse uow1 only when rok1 is set,
                ' so it stays Nothing otherwise.
                uow1 = DatoveFunkcieEcosun.DajUowRoka(pocDatum.Year.ToString, Uow, False, "1")

            End If

            Dim list As New XPCollectionSunDisplay(Uow, GetType(tTlacakNepohyblivaZasoba), False)
            Dim pohyby As List(Of TempPohybPolozky) = DajNZPolozky(pocDatum, konDatum, Uow)

            If rok1 Then
                ' The same date range is queried in the start-year data and appended, so both
                ' years' movements are grouped together.
                Dim pohyby2 As List(Of TempPohybPolozky) = DajNZPolozky(pocDatum, konDatum, uow1)
                pohyby.AddRange(pohyby2)
            End If

            ' Only transfers with a positive issue sum are kept, grouped per card, warehouse,
            ' number, name, group and main supplier.
            Dim pohybGroup = pohyby.Where(Function(p) p.Tpoh = eTpoh.Prevodky And p.SumVydaj > 0).GroupBy(Function(p) New With {Key p.Oid, Key p.Sklad, Key p.Cislo, Key p.Nazov, Key p.NazovSkupiny, Key p.HlavnyDodavatel}, Function(a, b) New With {Key a.Oid, Key a.Sklad, Key a.Cislo, Key a.Nazov, Key a.NazovSkupiny, Key a.HlavnyDodavatel, Key .g = b})

            Dim PPohybPrijem As List(Of tTlacakNepohyblivaZasoba) = (From p In pohybGroup Select New tTlacakNepohyblivaZasoba(Uow) With {.Oid = p.Oid, .CisloSkladu = p.Sklad, .CisloKarty = p.Cislo, .NazovKarty = p.Nazov, .NazovSkupiny = p.NazovSkupiny, .HlavnyDodavatel = p.HlavnyDodavatel, .PohybPEvMJ = p.g.Where(Function(x) x.Tpoh = eTpoh.Prijemky).Sum(Function(x) x.SumPrijem), .PohybPIvMJ = p.g.Where(Function(x) x.Tpoh = eTpoh.Vydajky).Sum(Function(x) x.SumVydaj), .PohybVIvMJ = p.g.Where(Function(x) x.Tpoh = eTpoh.Vydajky).Sum(Function(x) x.SumPrijem)}).ToList

            Dim pohybVOidKarty = PPohybPrijem.Select(Function(p) p.Oid).ToList

            ' The Oid list drives the check for cards that have no grouped transfer row.
            Dim chybajucepohybyV = (From k As tKarta In Uow.Query(Of tKarta)() Where Not pohybVOidKarty.Contains(k.Oid) Select k.Oid, sklad = k.Sklad.Cislo, k.Katalog.Cislo, k.Katalog.Nazov, Skupina = k.KartaSkupina.Skupina, dodavatel = k.Katalog.HlavnyDodavatel.Organizacia.Nazov).ToList

            ' A Nothing list makes the comparison Nothing, which If treats as False, so no group
            ' filter is applied.
            If skupinyKariet?.Count > 0 Then
                chybajucepohybyV = chybajucepohybyV.Where(Function(c) skupinyKariet.Contains(c.Skupina)).Select(Function(k) k).ToList
            End If

            Dim chybajucePPohybyV As List(Of tTlacakNepohyblivaZasoba) = (From k In chybajucepohybyV Select New tTlacakNepohyblivaZasoba(Uow) With {.OidKarty = k.Oid, .CisloSkladu = k.sklad, .CisloKarty = k.Cislo, .NazovKarty = k.Nazov, .NazovSkupiny = k.Skupina, .HlavnyDodavatel = k.dodavatel, .PohybVEvMJ = 0, .PohybVIvMJ = 0, .PohybPEvMJ = 0, .PohybPIvMJ = 0}).ToList

            list.AddRange(PPohybPrijem)

            list.AddRange(chybajucePPohybyV)

            ' These IDs select the monthly states.
            Dim kartyIds = (From p As tTlacakNepohyblivaZasoba In list Select p.OidKarty).ToList

            ' The opening state uses the start month and, across years, the start-year data.
            Dim kartyStav As List(Of TempStav) = GetKartyStav(kartyIds, pocDatum.Month, If(rok1, uow1, Uow))
            Dim kartyStav2 As List(Of TempStav) = GetKartyStav(kartyIds, konDatum.Month, Uow)

            For Each ch As tTlacakNepohyblivaZasoba In list
                ' FirstOrDefault gives the default value when a card has no state row, so only the
                ' date movements count.
                ch.PocStavVMJ = kartyStav.Where(Function(k) k.Oid = ch.OidKarty).Select(Function(k) k.Stav).FirstOrDefault + VratMesacnePohybykDatumu(ch.OidKarty, pocDatum, If(rok1, uow1, Uow))

                ch.KonStavVMJ = kartyStav2.Where(Function(k) k.Oid = ch.OidKarty).Select(Function(k) k.Stav).FirstOrDefault + VratMesacnePohybykDatumu(ch.OidKarty, konDatum, If(rok1, uow1, Uow))
            Next

            Return list
        End Function

    End Class
End Namespace
