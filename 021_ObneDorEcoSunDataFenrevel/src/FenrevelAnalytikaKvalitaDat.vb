''' <summary>
''' Builds a "data range and quality" result table for one filter, where each row holds a check key,
''' name, status, count, base, share and explanation, plus the items behind it. Vytvor selects items
''' only when the filter's source was loaded. It then adds rows in a fixed order: calendar coverage,
''' item and document counts, per-source item checks, follow-up links, stock intervals, financial
''' balances, supplier complaints and load warnings. Every row goes through Pridaj, which stores a
''' missing count as DBNull so an undetermined value never appears as zero. Popis builds the summary
''' text used both as the coverage row's explanation and as the result's note.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaKvalitaDat

    ''' <summary>
    ''' The class has only shared members, so the private constructor prevents instances.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' A null count or base is written as DBNull in its column. The share column is filled only
    ''' when both are present; it is computed by Percento and passed through Db. A null item list
    ''' becomes an empty sequence, so the row always gets a detail list, even an empty one.
    ''' </summary>
    Private Shared Sub Pridaj(ByVal v As FenrevelAnalytikaVysledok, ByVal kluc As String, ByVal nazov As String, ByVal pocet As System.Nullable(Of Integer), ByVal zaklad As System.Nullable(Of Integer), ByVal stav As String, ByVal vysvetlenie As String, Optional ByVal polozky As System.Collections.Generic.IEnumerable(Of FenrevelAnalytikaPolozka) = Nothing)
        FenrevelAnalytikaTabulky.Pridaj(v, kluc, If(polozky, System.Linq.Enumerable.Empty(Of FenrevelAnalytikaPolozka)()), nazov, stav, If(pocet.HasValue, CObj(pocet.Value), CObj(System.DBNull.Value)), If(zaklad.HasValue, CObj(zaklad.Value), CObj(System.DBNull.Value)), If(pocet.HasValue AndAlso zaklad.HasValue, FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(pocet.GetValueOrDefault(), zaklad.GetValueOrDefault())), CObj(System.DBNull.Value)), vysvetlenie)
    End Sub

    ''' <summary>
    ''' The count is the list size, and the base is the number of checked items. Status is "Na
    ''' posúdenie" when at least one item matched and "Bez nálezu v dostupných dátach" otherwise,
    ''' and the matched items become the row's detail.
    ''' </summary>
    Private Shared Sub Nalez(ByVal v As FenrevelAnalytikaVysledok, ByVal kluc As String, ByVal nazov As String, ByVal polozky As System.Collections.Generic.List(Of FenrevelAnalytikaPolozka), ByVal zaklad As Integer, ByVal vysvetlenie As String)
        Pridaj(v, kluc, nazov, polozky.Count, zaklad, If(polozky.Count > 0, "Na posúdenie", "Bez nálezu v dostupných dátach"), vysvetlenie, polozky)
    End Sub

    Public Shared Function Popis(ByVal data As FenrevelAnalytikaData, ByVal f As FenrevelAnalytikaFilter) As String
        ' A year of 1900 or earlier, including an unset DateTime, is treated as an unrecorded load
        ' time.
        Dim snimka As String =
            If(data.NacitaneKedy.Year > 1900,
               data.NacitaneKedy.ToString("dd.MM.yyyy HH:mm:ss"),
               "čas načítania nezaznamenaný")
        ' The range is inclusive of both ends. For example, 1 March to 31 March gives 30 days of
        ' difference plus one, so 31 calendar days. Coverage is stated only when Pokrytie has
        ' entries.
        Dim pokrytie As String =
            If(data.Pokrytie.Count > 0,
               FenrevelAnalytikaPorovnania.PokryteDni(data, f.DatumOd, f.DatumDo).ToString() & " / " &
               ((f.DatumDo.Date - f.DatumOd.Date).Days + 1).ToString() & " kalendárnych dní",
               "časové pokrytie nie je doložené")
        ' Loaded sources are sorted by their integer value, so the text does not depend on load
        ' order.
        Return "Snímka: " & snimka &
               ". Dostupné roky: " & If(data.DostupneRoky.Count > 0, String.Join(", ", data.DostupneRoky), "nezaznamenané") &
               "; načítané roky: " & If(data.Roky.Count > 0, String.Join(", ", data.Roky), "nezaznamenané") &
               ". Pokrytie výberu: " & pokrytie &
               ". Zdroj: " & f.Zdroj.ToString() &
               "; načítané zdroje: " & String.Join(", ", data.NacitaneZdroje.OrderBy(Function(x) CInt(x))) &
               ". Sumy obsahujú iba povolené doklady a záznamy; dostupný rok nepotvrdzuje úplné firemné údaje. Historické údaje sú dnes dostupnou evidenciou, nie nemenným archívom."
    End Function

    Public Shared Function Vytvor(ByVal data As FenrevelAnalytikaData, ByVal f As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        ' Runs before any filter field is read below.
        f.Over()
        ' The column order here must match the argument order Pridaj passes to
        ' FenrevelAnalytikaTabulky.Pridaj: group, status, count, base, share, explanation.
        Dim v As FenrevelAnalytikaVysledok = FenrevelAnalytikaTabulky.Vytvor("Rozsah a kvalita dát",
                    "Skupina", GetType(String), "Stav", GetType(String), "Počet", GetType(Integer),
                    "Základ", GetType(Integer), "Podiel %", GetType(Decimal), "Vysvetlenie", GetType(String))
        Dim zdrojNacitany As Boolean = data.NacitaneZdroje.Contains(f.Zdroj)
        ' When the source was not loaded, the empty list makes every item-based check below count
        ' nothing instead of failing.
        Dim polozky As List(Of FenrevelAnalytikaPolozka) =
            If(zdrojNacitany,
               FenrevelAnalytikaVypocty.Vyber(data, f),
               New List(Of FenrevelAnalytikaPolozka)())
        ' Uses the same inclusive day count as Popis, so the coverage row's base matches the text.
        Dim rozsahDni As Integer = (f.DatumDo.Date - f.DatumOd.Date).Days + 1
        ' With no coverage records the count stays Nothing, which gives status "Neurčené" and a
        ' DBNull count rather than zero.
        Dim pokryteDni As Integer? = If(data.Pokrytie.Count > 0,
            CType(FenrevelAnalytikaPorovnania.PokryteDni(data, f.DatumOd, f.DatumDo), Integer?), Nothing)
        Pridaj(v, "pokrytie", "Pokryté kalendárne dni", pokryteDni, rozsahDni,
               If(pokryteDni.HasValue,
                  If(pokryteDni.Value = rozsahDni, "Časovo pokryté", "Chýba časť obdobia"),
                  "Neurčené"), Popis(data, f))
        ' The count is withheld for the Peniaze source and when the source was not loaded. The
        ' base is always Nothing, so this row never gets a share.
        Pridaj(v, "polozky", "Položky vybraného zdroja a filtra",
               If(zdrojNacitany AndAlso f.Zdroj <> FenrevelAnalytikaZdroj.Peniaze, CType(polozky.Count, Integer?), Nothing),
               Nothing,
               If(zdrojNacitany, "Informácia", "Zdroj nenačítaný"),
               "Iba dostupné povolené položky; nula nie je dôkaz, že firma nemala obrat. Finančné saldo je osobitná evidencia.",
               polozky)
        ' Counts distinct document keys, so several items of one document count once. For example,
        ' five items spread over two documents give 2.
        Pridaj(v, "doklady", "Odlišné doklady položiek",
               If(zdrojNacitany AndAlso f.Zdroj <> FenrevelAnalytikaZdroj.Peniaze,
                  CType(polozky.Select(Function(p) p.Doklad.Kluc).Distinct().Count(), Integer?), Nothing),
               Nothing, "Informácia",
               "Distinct rok + Oid dokladu; neprázdny riadok sa nepočíta ako ďalší doklad.",
               polozky)
        ' Item-level checks run only for a loaded source other than Uctovnictvo and Peniaze.
        If zdrojNacitany AndAlso f.Zdroj <> FenrevelAnalytikaZdroj.Uctovnictvo AndAlso f.Zdroj <> FenrevelAnalytikaZdroj.Peniaze Then
            ' Items whose ProduktKluc is "hlavicka" are excluded. This reduced list is both the
            ' searched set and the base for each catalogue, unit and price check in this block.
            Dim bezKatalogu As List(Of FenrevelAnalytikaPolozka) = polozky.Where(Function(p) p.ProduktKluc <> "hlavicka").ToList()
            Nalez(v, "bez-katalogu", "Položky bez katalógového Oid",
                  bezKatalogu.Where(Function(p) p.KatalogOid = Guid.Empty).ToList(), bezKatalogu.Count,
                  "Neskladová služba môže byť správne bez katalógu. Medziročné spojenie je potom iba textový produkt/MJ; nesmie predstierať stabilnú produktovú identitu.")
            Nalez(v, "bez-mj", "Položky bez MJ", bezKatalogu.Where(Function(p) String.IsNullOrWhiteSpace(p.MJ)).ToList(), bezKatalogu.Count,
                  "Bez MJ nemožno potvrdiť porovnateľnosť množstiev a jednotkových cien.")
            ' An item is counted when any of Mnozstvo, Prijem or Vydaj is nonzero and Cena is
            ' zero. For example, Mnozstvo 0, Prijem 4 and Cena 0 is counted.
            Nalez(v, "nulova-cena", "Nenulové množstvo s nulovou evidovanou cenou",
                  bezKatalogu.Where(
                      Function(p) (p.Mnozstvo <> 0D OrElse p.Prijem <> 0D OrElse p.Vydaj <> 0D) AndAlso p.Cena = 0D).ToList(),
                  bezKatalogu.Count,
                  "Nula môže znamenať bezplatné dodanie alebo chýbajúcu cenu; prehľad ju svojvoľne nedoplní.")
            ' The cost-price check applies to sources for which MaMarzu is true, and also to own
            ' production and stock movements.
            If FenrevelAnalytikaVypocty.MaMarzu(f.Zdroj) OrElse f.Zdroj = FenrevelAnalytikaZdroj.VlastnaVyroba OrElse
               f.Zdroj = FenrevelAnalytikaZdroj.SkladovePohyby Then
                Nalez(v, "nulovy-naklad", "Nenulové množstvo s nulovou nákladovou cenou",
                      bezKatalogu.Where(
                          Function(p) (p.Mnozstvo <> 0D OrElse p.Prijem <> 0D OrElse p.Vydaj <> 0D) AndAlso
                                      p.NakupnaCena = 0D).ToList(), bezKatalogu.Count,
                      "Evidovaná nákladová / vážená priemerná cena je nulová; neposudzuje sa ako FIFO ani sa nenahrádza aktuálnou cenníkovou cenou.")
            End If

            If f.Zdroj = FenrevelAnalytikaZdroj.Predaj OrElse f.Zdroj = FenrevelAnalytikaZdroj.Shop OrElse
               f.Zdroj = FenrevelAnalytikaZdroj.CenovePonuky OrElse f.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate Then
                ' Unlike the price checks above, only Mnozstvo decides whether the item counts;
                ' Prijem and Vydaj are ignored.
                Nalez(v, "bez-povodnej-ceny", "Neznáma pôvodná cena pred zľavou",
                      bezKatalogu.Where(Function(p) p.Mnozstvo <> 0D AndAlso Not p.CenaPredZlavouDostupna).ToList(),
                      bezKatalogu.Count,
                      "Neznáma pôvodná cena nepotvrdzuje nulovú skutočnú zľavu; známa časť zľavy sa dá odlíšiť od realizovanej ceny.")
            End If

            Dim bezPartnera As List(Of FenrevelAnalytikaPolozka)
            If f.Zdroj = FenrevelAnalytikaZdroj.Nakup OrElse f.Zdroj = FenrevelAnalytikaZdroj.PrijmyExterne OrElse
               f.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyVystavene Then
                ' A partner counts as missing when the key is blank, equals the empty-GUID string,
                ' or starts with "bez-partnera|". This check uses the full item list, including
                ' header items, not the reduced list.
                bezPartnera = polozky.Where(Function(p) String.IsNullOrWhiteSpace(p.Doklad.PartnerKluc) OrElse
                                                       p.Doklad.PartnerKluc = Guid.Empty.ToString() OrElse
                                                       p.Doklad.PartnerKluc.StartsWith("bez-partnera|")).ToList()
                ' Count and base are both distinct documents, so the share is documents without a
                ' supplier out of all documents in the selection.
                Pridaj(v, "bez-dodavatela", "Doklady bez preukázanej identity dodávateľa",
                       bezPartnera.Select(Function(p) p.Doklad.Kluc).Distinct().Count(),
                       polozky.Select(Function(p) p.Doklad.Kluc).Distinct().Count(),
                       If(bezPartnera.Count > 0, "Na posúdenie", "Bez nálezu v dostupných dátach"),
                       "PI je vlastná výroba a nedostáva domysleného dodávateľa. PE / nákup používa evidovanú organizáciu.",
                       bezPartnera)
            End If
        End If
        ' This block is not guarded by the loaded-source check. When the source is missing, the
        ' list is empty and both count and base become Nothing, while the status text stays the
        ' same.
        If f.Zdroj = FenrevelAnalytikaZdroj.CenovePonuky OrElse f.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate OrElse
           f.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyVystavene Then
            Dim bezNadvaznosti As List(Of FenrevelAnalytikaPolozka) _
                = polozky.Where(Function(p) p.Doklad.NadvazujuceDoklady.Count = 0).ToList()
            Pridaj(v, "bez-nadvaznosti", "Začínajúce doklady bez dostupnej nadväznosti",
                   If(zdrojNacitany, CType(bezNadvaznosti.Select(Function(p) p.Doklad.Kluc).Distinct().Count(), Integer?), Nothing),
                   If(zdrojNacitany, CType(polozky.Select(Function(p) p.Doklad.Kluc).Distinct().Count(), Integer?), Nothing),
                   "Väzba nepreukázaná",
                   "Chýbajúca dostupná väzba nie je dôkaz prehratej ponuky. Nadväzujúca agenda alebo ručne vytvorený doklad môže byť mimo dostupného rozsahu / práv; kohortový prehľad načíta väzby do dneška.",
                   bezNadvaznosti)
        End If
        If data.EfektivnostZasobNacitane Then
            ' Collects "product|warehouse OID" keys of stock records that pass the product,
            ' warehouse-ID and text filters. The average-stock intervals below are matched against
            ' this set, so only records passing all four filters contribute.
            Dim prienikCiest As System.Collections.Generic.HashSet(Of String) =
                New HashSet(Of String)(
                    data.Zasoby.Where(Function(z) FenrevelAnalytikaVypocty.ZodpovedaProdukt(
                                                       f, z.KatalogOid, z.ProduktKluc, z.MJ) AndAlso
                                                   (f.SkladOids.Count = 0 OrElse f.SkladOids.Contains(z.SkladOid)) AndAlso
                                                   FenrevelAnalytikaTabulky.Obsahuje(z.Kod & " " & z.Produkt, f.Produkt) AndAlso
                                                   FenrevelAnalytikaTabulky.Obsahuje(z.Sklad, f.Sklad)) _
                    .Select(Function(z) z.ProduktKluc & "|" & z.SkladOid.ToString()))
            ' Stock intervals are not allocated to partner, centre, order or document. When any of
            ' those filters is set, both count and base are left undetermined.
            Dim zasobyVOblasti As Boolean =
                String.IsNullOrWhiteSpace(f.Partner & f.Stredisko & f.Zakazka) AndAlso
                f.PartnerKluce.Count = 0 AndAlso
                f.StrediskoOids.Count = 0 AndAlso
                f.ZakazkaOids.Count = 0 AndAlso
                f.DokladKluce.Count = 0
            ' Keeps intervals that overlap the filter range. For example, an interval from 20 Feb
            ' to 5 Mar overlaps a March filter because 5 Mar is on or after 1 Mar and 20 Feb is on
            ' or before 31 Mar.
            Dim zasoby As List(Of FenrevelAnalytikaPriemernaZasoba) =
                data.PriemerneZasoby.Where(Function(z) prienikCiest.Contains(z.ProduktKluc & "|" & z.SkladOid.ToString()) AndAlso
                                                       z.DoDna >= f.DatumOd AndAlso z.Od <= f.DatumDo).ToList()
            ' Count and base are interval counts, so the share is intervals without a price, not
            ' products or days.
            Pridaj(v, "zasoba-cena", "Intervaly zásob bez dostupnej ceny",
                   If(zasobyVOblasti, CType(zasoby.Where(Function(z) Not z.CenaDostupna).Count(), Integer?), Nothing),
                   If(zasobyVOblasti, CType(zasoby.Count, Integer?), Nothing), "Intervaly, nie dni",
                   "Pri chýbajúcej cene alebo zápornom stave zostáva obrátka / výnosnosť neurčená. Ide o načítané intervaly kariet, nie počet produktov.")
            Pridaj(v, "zasoba-zapor", "Intervaly zásob so zápornými dňami",
                   If(zasobyVOblasti, CType(zasoby.Where(Function(z) z.ZaporneDni > 0).Count(), Integer?), Nothing),
                   If(zasobyVOblasti, CType(zasoby.Count, Integer?), Nothing), "Intervaly, nie dni",
                   "Záporné dni sa neprekryjú iba koncovým kladným stavom. Produktové/skladové ID sa rešpektujú; nevytvára sa alokácia zásoby podľa odberateľa.")
        End If
        If data.FinancieNacitane Then
            ' Balances cannot be split by product, warehouse, unit or document. Any such filter
            ' leaves the three balance rows undetermined and skips their details.
            Dim saldoVObmedzeniProdukt As Boolean =
                String.IsNullOrWhiteSpace(f.Produkt & f.Sklad & f.MJ) AndAlso
                f.KatalogOid = Guid.Empty AndAlso
                f.KatalogOids.Count = 0 AndAlso
                f.ProduktoveKluce.Count = 0 AndAlso
                f.SkladOids.Count = 0 AndAlso
                f.DokladKluce.Count = 0
            ' Only the upper date bound is applied, so unpaid items dated before DatumOd remain
            ' included.
            Dim norritec As List(Of FenrevelAnalytikaSaldo) = data.Norritec.Where(
                Function(s) s.Datum.Date <= f.DatumDo.Date AndAlso
                            (f.PartnerKluce.Count = 0 OrElse f.PartnerKluce.Contains(s.PartnerKluc)) AndAlso
                            (f.StrediskoOids.Count = 0 OrElse f.StrediskoOids.Contains(s.StrediskoOid)) AndAlso
                            (f.ZakazkaOids.Count = 0 OrElse f.ZakazkaOids.Contains(s.ZakazkaOid)) AndAlso
                            FenrevelAnalytikaTabulky.Obsahuje(s.Partner, f.Partner) AndAlso
                            FenrevelAnalytikaTabulky.Obsahuje(s.Stredisko, f.Stredisko) AndAlso
                            FenrevelAnalytikaTabulky.Obsahuje(s.Zakazka, f.Zakazka)).ToList()
            Dim neurcene As List(Of FenrevelAnalytikaSaldo) = norritec.Where(Function(s) Not s.Zostatok.HasValue).ToList()
            ' GetValueOrDefault makes a missing balance zero here, so items with no balance fall
            ' only under neurcene, not this check.
            Dim bezSplatnosti As List(Of FenrevelAnalytikaSaldo) = norritec.Where(
                Function(s) s.Zostatok.GetValueOrDefault() <> 0D AndAlso Not s.Splatnost.HasValue).ToList()
            Dim historiaPolozky As List(Of FenrevelAnalytikaSaldo) = norritec.Where(
                Function(s) Not String.IsNullOrWhiteSpace(s.Dovod)).ToList()
            ' The upper bound 2 gives three findings, each a row key, row name and matching
            ' balance list, which the loop turns into rows.
            Dim nalezy(2) As Tuple(Of String, String, List(Of FenrevelAnalytikaSaldo))
            nalezy(0) = Tuple.Create("saldo-neurcene", "Norritec s neurčeným zostatkom", neurcene)
            nalezy(1) = Tuple.Create("saldo-bez-splatnosti", "Nenulové norritec bez splatnosti", bezSplatnosti)
            nalezy(2) = Tuple.Create("saldo-historia", "Norritec s upozornením na históriu", historiaPolozky)
            For Each nalez As Tuple(Of String, String, List(Of FenrevelAnalytikaSaldo)) In nalezy
                Pridaj(v, nalez.Item1, nalez.Item2,
                       If(saldoVObmedzeniProdukt, CType(nalez.Item3.Count, Integer?), Nothing),
                       If(saldoVObmedzeniProdukt, CType(norritec.Count, Integer?), Nothing),
                       If(saldoVObmedzeniProdukt, "Na posúdenie", "Produkt / sklad / doklad sa nealokuje"),
                       "Finančný stav je k " & data.FinancieDatum.ToString("dd.MM.yyyy") &
                       "; staršie nevyplatené doklady nevylučuje dátum od. Chýbajúci historický zostatok sa nepovažuje za nulu; dnešná hlavička zostáva označená.")
                If saldoVObmedzeniProdukt Then
                    ' Detail OIDs are stored under the row key only when counts are shown. The
                    ' indexer replaces any list already stored for that key.
                    v.SaldoDetaily(nalez.Item1) = nalez.Item3.Select(Function(s) s.Oid).ToList()
                End If
            Next
            ' The liquidity row ignores the product restriction and counts every account in
            ' FinancneUcty; accounts without a Stav are undetermined.
            Pridaj(v, "likvidita", "Dostupné finančné účty s neurčeným stavom",
                   data.FinancneUcty.Where(Function(x) Not x.Stav.HasValue).Count(), data.FinancneUcty.Count,
                   "Iba povolené účty", data.LikviditaPopis)
        Else
            Pridaj(v, "saldo-nenacitane", "Finančný stav", Nothing, Nothing, "Nenačítané",
                   "Saldo / úhrady / bankové a hotovostné stavy sa v tomto načítaní nepožadovali. Vyberte zdroj Peniaze alebo finančný prehľad; neznáme údaje sa nenahrádzajú nulou.")
        End If
        If data.VykonnostDodavatelovNacitana Then
            ' Complaints are filtered only by date and supplier, so any product, warehouse,
            ' centre, order, unit or document filter withholds the count.
            Dim reklFilterProdukt As Boolean =
                String.IsNullOrWhiteSpace(f.Produkt & f.Sklad & f.Stredisko & f.Zakazka & f.MJ) AndAlso
                    f.KatalogOid = Guid.Empty AndAlso
                    f.KatalogOids.Count = 0 AndAlso
                    f.ProduktoveKluce.Count = 0 AndAlso
                    f.SkladOids.Count = 0 AndAlso
                    f.StrediskoOids.Count = 0 AndAlso
                    f.ZakazkaOids.Count = 0 AndAlso
                    f.DokladKluce.Count = 0
            ' Both date bounds compare dates only, so complaints opened at any time on DatumDo are
            ' included.
            Dim reklamacie As List(Of FenrevelAnalytikaDodavatelskaReklamacia) =
                data.DodavatelskeReklamacie.Where(Function(x) x.Otvorenie.Date >= f.DatumOd.Date AndAlso
                                                             x.Otvorenie.Date <= f.DatumDo.Date AndAlso
                                                             (f.PartnerKluce.Count = 0 OrElse
                                                              f.PartnerKluce.Contains(x.PartnerKluc)) AndAlso
                                                             FenrevelAnalytikaTabulky.Obsahuje(x.Partner, f.Partner)).ToList()
            Pridaj(v, "reklamacie", "Dostupné dodávateľské reklamácie",
                   If(data.DodavatelskeReklamacieDostupne AndAlso reklFilterProdukt, CType(reklamacie.Count, Integer?), Nothing),
                   Nothing,
                   If(data.DodavatelskeReklamacieDostupne,
                      If(reklFilterProdukt, "Načítaná osobitná evidencia", "Nepriraditeľný filter"),
                      "Typ / právo nie je dostupné"),
                   data.ReklamaciePopis & " Fyzická vratka nie je automaticky reklamácia. Počet rešpektuje dátum otvorenia a dodávateľa; nealokuje sa na produkt / sklad / HS / zákazku.")
        End If
        ' Each warning gets its own row, and the index suffix keeps the row keys distinct even
        ' when warning texts repeat.
        For upozornenie As Integer = 0 To data.Upozornenia.Count - 1
            Pridaj(v, "upozornenie-" & upozornenie.ToString(), "Upozornenie načítania",
                   Nothing, Nothing, "Na posúdenie", data.Upozornenia(upozornenie))
        Next
        ' Marks both count columns with the unit "Počet" in their extended properties.
        v.Tabulka.Columns("Počet").ExtendedProperties("Jednotka") = "Počet"
        v.Tabulka.Columns("Základ").ExtendedProperties("Jednotka") = "Počet"
        ' The note repeats the Popis summary and adds caveats that apply to every row, such as
        ' overlapping counts that must not be summed.
        v.Poznamka = Popis(data, f) & Environment.NewLine &
                     "Počty kontrol sa môžu prekrývať; nesčítavajte ich ako počet chybných dokladov. Nulová cena nemusí byť chyba. Neurčený počet nie je nula. Detail otvorí iba dostupné položky / saldo podľa rovnakých oprávnení. Dostupná nadväznosť je preukázaná väzba, nie dôkaz o stave ručne vytvorených dokladov."
        Return v
    End Function
End Class
