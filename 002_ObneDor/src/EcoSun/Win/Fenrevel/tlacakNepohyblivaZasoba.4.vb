' Builds the rows for a report of stock that did not move over a month range, together with
' helpers for the validation text, the warehouse list and the report title. The main query merges
' movement items for the range and groups the cards that have issue movements into rows. It then
' adds every other card with zero movements and fills in opening and closing quantities for each
' row. When the start and end years differ, a second unit of work for the start year supplies
' extra items and the opening states, while Uow supplies the closing states.
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakNepohyblivaZasoba
        Inherits ObneDor.EcoSun.Win.TlacakEcoSun

        ''' <summary>
        ''' Returns Nothing when the dates pass, otherwise the broken rules' messages joined
        ''' together, each padded with spaces; e.g. 2024-05 to 2023-02 breaks only the year rule,
        ''' because the month rule applies only to equal years.
        ''' </summary>
        Private Function DajZoznamPorusenychPravidiel(pocDatun As Date, konDatum As Date) As String

            ' Starting from Nothing works because VB string + treats Nothing as empty, and callers
            ' can test the result for Nothing to see that no rule was broken.
            Dim zoznamPravidiel As String = Nothing

            If pocDatun.Year > konDatum.Year Then
                zoznamPravidiel += " Počiatočný rok nesmie byť väčší ako konečný! "
            End If

            If pocDatun.Year = konDatum.Year And pocDatun.Month > konDatum.Month Then
                zoznamPravidiel += " Pri jednoročnom náhľade nesmie byť počiatočný mesiac väší ako konečný! "
            End If

            Return zoznamPravidiel
        End Function

        ''' <summary>
        ''' Joins items with ", ", and an empty list yields String.Empty. Because the accumulator's
        ''' emptiness decides whether a separator is added, leading empty items vanish: {"", "A"}
        ''' gives "A", while {"A", "", "B"} gives "A, , B".
        ''' </summary>
        Private Shared Function DajZoznamSkladov(ByVal lZoznamSkladov As List(Of String)) As String
            Dim rStr As String = String.Empty

            For Each str As String In lZoznamSkladov
                If String.IsNullOrEmpty(rStr) Then
                    rStr = str
                Else
                    rStr = rStr + ", " + str
                End If
            Next

            Return rStr
        End Function


        ''' <summary>
        ''' MonthName follows the current culture, so for 1/2023 to 3/2024 the title ends in "2023
        ''' do", then the third month's name and "2024".
        ''' </summary>
        Private Function DajPripravenyNadpis(pocDatum As Date, konDatum As Date) As String
            Return "Nepohyblivé zásoby - Od " + MonthName(pocDatum.Month) +
                " " + pocDatum.Year.ToString + " do " +
                MonthName(konDatum.Month) + " " + konDatum.Year.ToString

        End Function


        Public Function DajNepohybliveZasobyOld(pocDatum As Date, konDatum As Date, sklady As List(Of String), skupinyKariet As List(Of String),
                                          hlavnyDodavatelia As List(Of String), zahrnutVI As Boolean) As XPCollectionSunDisplay
            Dim viacrocneData As Boolean = False
            Dim uowSeparate As UnitOfWorkEcoSun = Nothing
            Dim lKartyId As List(Of Guid)
            Dim stavyZaDanyRok As List(Of TempStav)
            Dim stavyZaKonRok As List(Of TempStav)

            ' Only the year decides this; a range within one year reads from Uow alone.
            If pocDatum.Year <> konDatum.Year Then
                viacrocneData = True
            End If

            If viacrocneData Then

                ' Unit of work for the starting year, used below for the extra items and for the
                ' opening states.
                uowSeparate = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.DajUowRoka(pocDatum.Year.ToString, Uow, False, "1")

            End If

            Dim istory As New XPCollectionSunDisplay(Uow, GetType(tTlacakNepohyblivaZasoba), False)

            Dim lDokladyPocetneSum As List(Of TempPohybPolozky) = DajNZPolozky(pocDatum, konDatum, Uow)

            Dim lDokladyPocetneSumTemp As List(Of TempPohybPolozky)

            If viacrocneData Then

                ' These items are appended to the Uow items, so a multi-year range is read once
                ' from each year's data.
                lDokladyPocetneSumTemp = DajNZPolozky(pocDatum, konDatum, uowSeparate)
                Call lDokladyPocetneSum.AddRange(lDokladyPocetneSumTemp)
            End If

            ' Only items with Tpoh 200 and a positive issue sum form groups, and each group, keyed
            ' by the card and its display fields, becomes one report row.
            Dim lPocetne As List(Of tTlacakNepohyblivaZasoba) = (From pd In lDokladyPocetneSum
                                                                  Where pd.Tpoh = 200 And pd.SumVydaj > 0
                                                                  Group By pd.Oid, pd.Sklad, pd.Cislo, pd.Nazov, pd.NazovSkupiny, pd.HlavnyDodavatel Into g = Group
                                                                  Select New tTlacakNepohyblivaZasoba(Uow) With {.Oid = Oid, .CisloSkladu = Sklad, .CisloKarty = Cislo,
                                                                      .NazovKarty = Nazov, .NazovSkupiny = NazovSkupiny, .HlavnyDodavatel = HlavnyDodavatel,
                                                                      .PohybPEvMJ = g.Where(Function(x) x.Tpoh = eTpoh.pohybDoslyPrijem).Sum(Function(x) x.SumPrijem),
                                                                      .PohybPIvMJ = g.Where(Function(x) x.Tpoh = 150).Sum(Function(x) x.SumVydaj),
                                                                      .PohybVIvMJ = g.Where(Function(x) x.Tpoh = 150).Sum(Function(x) x.SumPrijem)
                                                                  }
                                                                 ).ToList

            ' Ids of the grouped rows, which are excluded from the card query below so that no
            ' card is reported twice.
            Dim finalnyFilter As List(Of Guid) = (From p In lPocetne Select p.Oid).ToList

            Dim lStavkov = (From k In Uow.Query(Of tKarta)() Where Not finalnyFilter.Contains(k.Oid)
                            Select New With {.Oid = k.Oid, .sklad = k.Sklad.Cislo, .Cislo = k.Katalog.Cislo,
                                             .Nazov = k.Katalog.Nazov, .Skupina = k.KartaSkupina.Skupina, .dodavatel = k.Katalog.HlavnyDodavatel.Organizacia.Nazov}
                           ).ToList

            ' filtre
            If skupinyKariet?.Count > 0 Then
                ' Reached only for a non-empty list, because a null list makes the ?.Count
                ' comparison Nothing, which If treats as False.
                lStavkov = (From k In lStavkov Where skupinyKariet.Contains(k.Skupina) Select k).ToList
            End If

            ' The remaining cards are reported with all four movement totals set to zero.
            Dim lNepohyblive As List(Of tTlacakNepohyblivaZasoba) = (From k In lStavkov
                                                                      Select New tTlacakNepohyblivaZasoba(Uow) With {.OidKarty = k.Oid, .CisloSkladu = k.sklad, .CisloKarty = k.Cislo,
                                                                          .NazovKarty = k.Nazov, .NazovSkupiny = k.Skupina, .HlavnyDodavatel = k.dodavatel,
                                                                          .PohybVEvMJ = 0D, .PohybVIvMJ = 0D, .PohybPEvMJ = 0D, .PohybPIvMJ = 0D}
                                                                     ).ToList

            istory.AddRange(lPocetne)
            istory.AddRange(lNepohyblive)

            ' Card ids of every row, so that the monthly states for each date are fetched in a
            ' single call.
            lKartyId = (From k As tTlacakNepohyblivaZasoba In istory Select k.OidKarty).ToList

            ' The opening state comes from the start year's unit when the years differ; the
            ' closing state always comes from Uow.
            stavyZaDanyRok = GetKartyStav(lKartyId, pocDatum.Month, If(viacrocneData, uowSeparate, Uow))
            stavyZaKonRok = GetKartyStav(lKartyId, konDatum.Month, Uow)

            ' Each quantity is the card's monthly state plus the movements that
            ' VratMesacnePohybykDatumu returns for the date. A card missing from the state list
            ' contributes the default value of the state's type.
            For Each kim As tTlacakNepohyblivaZasoba In istory
                kim.PocStavVMJ = stavyZaDanyRok.Where(Function(k) k.Oid = kim.OidKarty).Select(Function(k) k.Stav).FirstOrDefault +
                            VratMesacnePohybykDatumu(kim.OidKarty, pocDatum, If(viacrocneData, uowSeparate, Uow))

                kim.KonStavVMJ = stavyZaKonRok.Where(Function(k) k.Oid = kim.OidKarty).Select(Function(k) k.Stav).FirstOrDefault +
                            VratMesacnePohybykDatumu(kim.OidKarty, konDatum, If(viacrocneData, uowSeparate, Uow))
            Next

            Return istory
        End Function

    End Class


End Namespace
