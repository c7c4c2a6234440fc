' Builds the analytical result tables for the FENREVEL data model from data that is already
' loaded. Vytvor takes a view and either passes it to a specialised analytics class or selects
' items with Vyber and fills a result itself. Each local builder declares columns through Stlpce,
' which always puts a hidden _Kluc column first. It then adds rows through Pridaj, which stores
' the row's source items in Detaily under that same key, so every row can be drilled into.
' ZlucPreneseneDoklady changes the shared data by removing superseded year copies of carried-over
' documents, so only views built after it count each such document once. Most builders add to the
' result note; a few replace it.
Imports System.Globalization

''' <summary>Pomocné prepočty analytického dátového modelu FENREVEL.</summary>
Public NotInheritable Class FenrevelAnalytikaVypocty

    ''' <summary>
    ''' The private constructor keeps the class from being instantiated, because all of its members
    ''' are shared.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns Nothing when the base is zero or negative, and Hodnota then turns that into an empty
    ''' cell. Example: a part of 15 on a base of 60 gives 25.
    ''' </summary>
    Public Shared Function Percento(cast As Decimal, zaklad As Decimal) As Decimal?
        If zaklad <= 0D Then Return Nothing
        Return cast / zaklad * 100D
    End Function

    ''' <summary>
    ''' The discount is the price before discount times the quantity, minus the actual value.
    ''' Example: 10 × 3 − 27 = 3.
    ''' </summary>
    Public Shared Function VypocitajZlavu(cenaPredZlavou As Decimal, mnozstvo As Decimal,
                                          hodnota As Decimal) As Decimal
        ' Without this check, a zero list price would report the whole value as a negative
        ' discount (−hodnota).
        If cenaPredZlavou = 0D Then Return 0D
        Return cenaPredZlavou * mnozstvo - hodnota
    End Function

    ''' <summary>
    ''' Zlúči rovnakú transakčnú úroveň prenesenú z OBJ/CP/CD. Najvyšší
    ''' prepisuje zastaraný nadradený doklad a samostatné nadväznosti sa počítajú raz.
    ''' </summary>
    Public Shared Sub ZlucPreneseneDoklady(data As FenrevelAnalytikaData)
        ' Only these four transactional sources are merged; items from any other source are left
        ' untouched.
        Dim transakcne = {FenrevelAnalytikaZdroj.ObjednavkyPrijate, FenrevelAnalytikaZdroj.ObjednavkyVystavene,
                          FenrevelAnalytikaZdroj.CenovePonuky, FenrevelAnalytikaZdroj.CenoveDopyty}
        ' Collects the superseded copies, meaning every copy except the newest in each group, so
        ' they can be removed together after the loop.
        Dim aktualne = New HashSet(Of FenrevelAnalytikaDoklad)
        ' Groups are keyed by source plus document Oid, and documents with an empty Oid are
        ' skipped because they cannot be matched. Only groups that span more than one distinct Rok
        ' are merged, so duplicates within a single year are kept.
        For Each skupina In data.Doklady _
            .Where(Function(d) transakcne.Contains(d.Zdroj) AndAlso d.Oid <> Guid.Empty) _
            .GroupBy(Function(d) d.Zdroj.ToString + "|" + d.Oid.ToString) _
            .Where(Function(g) g.Select(Function(d) d.Rok).Distinct.Count > 1)
            ' "Newest" means the highest position in data.Roky, not the largest year value, so the
            ' result depends on the order of that list. A Rok missing from the list gets index −1
            ' and ranks last. On a tie, the first copy in the original order wins.
            Dim najnovsi = skupina.OrderByDescending(Function(d) data.Roky.IndexOf(d.Rok)).First
            ' The newest copy takes the non-blank invoice texts of every copy, with duplicate
            ' strings removed and joined with "; ". The following-document links are combined the
            ' same way on the next statement.
            najnovsi.Faktury = String.Join("; ",
                skupina.Select(Function(d) d.Faktury).Where(Function(s) Not String.IsNullOrWhiteSpace(s)).Distinct)
            najnovsi.NasledujuciDoklad = String.Join("; ",
                skupina.Select(Function(d) d.NasledujuciDoklad).Where(Function(s) Not String.IsNullOrWhiteSpace(s)).Distinct)
            ' The linked documents of the older copies are appended to the newest copy's list, so
            ' the links reach across all loaded years.
            najnovsi.NadvazujuceDoklady.AddRange(
                skupina.Where(Function(d) d IsNot najnovsi).SelectMany(Function(d) d.NadvazujuceDoklady))
            ' Every copy other than the chosen one is marked for removal.
            For Each zastaraly In skupina.Where(Function(d) d IsNot najnovsi)
                aktualne.Add(zastaraly)
            Next
        Next
        ' If nothing was merged, the data is left as it is and no warning is added.
        If aktualne.Count = 0 Then Return
        ' Items are removed before documents, using the document objects collected above, so no
        ' remaining item points to a removed document.
        data.Polozky.RemoveAll(Function(p) aktualne.Contains(p.Doklad))
        data.Doklady.RemoveAll(Function(d) aktualne.Contains(d))
        ' The warning is added once per call. Vytvor later appends every warning to the note of
        ' each result built through its shared tail.
        data.Upozornenia.Add("Prenesené objednávky a ponuky sa počítajú raz, podľa najnovšej verzie v načítaných rokoch. Väzby dokladov spájajú všetky načítané roky. Nejde o historický stav pri vytvorení.")
    End Sub

    ''' <summary>
    ''' Delegates to FenrevelAnalytikaObdobia, so period starts are computed in one place for
    ''' grouping keys and gap filling.
    ''' </summary>
    Public Shared Function ZaciatokObdobia(datum As Date, clenenie As FenrevelAnalytikaClenenie) As Date
        Return FenrevelAnalytikaObdobia.Zaciatok(datum, clenenie)
    End Function

    ''' <summary>
    ''' Returns the items that pass every criterion of the filter. filter.Over is called before any
    ''' criterion is read.
    ''' </summary>
    Public Shared Function Vyber(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter) As List(Of FenrevelAnalytikaPolozka)
        filter.Over()
        ' All conditions are combined with AND, and an empty ID set places no restriction. Dates
        ' are compared by day and include both end days. Text criteria use Obsahuje, and the
        ' product text is matched against the code and the name joined by a space.
        Return data.Polozky.Where(Function(p) p.Doklad.Zdroj = filter.Zdroj AndAlso
                                             p.Doklad.Datum.Date >= filter.DatumOd.Date AndAlso
                                             p.Doklad.Datum.Date <= filter.DatumDo.Date AndAlso
                                             ZodpovedaProdukt(filter, p.KatalogOid, p.ProduktKluc, p.MJ) AndAlso
                                             (filter.PartnerKluce.Count = 0 OrElse filter.PartnerKluce.Contains(p.Doklad.PartnerKluc)) AndAlso
                                             (filter.SkladOids.Count = 0 OrElse filter.SkladOids.Contains(p.SkladOid)) AndAlso
                                             (filter.StrediskoOids.Count = 0 OrElse
                                             filter.StrediskoOids.Contains(p.Doklad.StrediskoOid)) AndAlso
                                             (filter.DokladKluce.Count = 0 OrElse
                                             filter.DokladKluce.Contains(p.Doklad.Kluc)) AndAlso
                                             Obsahuje(p.Kod + " " + p.Produkt, filter.Produkt) AndAlso
                                             Obsahuje(p.Doklad.Partner, filter.Partner) AndAlso
                                             Obsahuje(p.Sklad, filter.Sklad) AndAlso
                                             Obsahuje(p.Doklad.Stredisko, filter.Stredisko) AndAlso
                                             (filter.ZakazkaOids.Count = 0 OrElse filter.ZakazkaOids.Contains(p.ZakazkaOid)) AndAlso
                                             Obsahuje(p.Zakazka, filter.Zakazka)).ToList
    End Function

    ''' <summary>
    ''' A single catalog Oid, when set, must match exactly. If either the catalog list or the
    ''' product-key list is set, an item passes when it appears in either one, so the two lists act
    ''' as OR. A unit, when set, must be equal.
    ''' </summary>
    Public Shared Function ZodpovedaProdukt(filter As FenrevelAnalytikaFilter, katalogOid As Guid,
                                            produktKluc As String, mj As String) As Boolean
        If filter.KatalogOid <> Guid.Empty AndAlso katalogOid <> filter.KatalogOid Then Return False
        If (filter.KatalogOids.Count > 0 OrElse filter.ProduktoveKluce.Count > 0) AndAlso
            Not filter.KatalogOids.Contains(katalogOid) AndAlso Not filter.ProduktoveKluce.Contains(produktKluc) Then Return False
        Return String.IsNullOrWhiteSpace(filter.MJ) OrElse filter.MJ = mj
    End Function

    ''' <summary>
    ''' Returns the item from the latest document, so a group shows the current product or partner
    ''' name after a rename. First throws on an empty sequence, so callers pass only non-empty
    ''' groups.
    ''' </summary>
    Private Shared Function AktualnyProdukt(polozky As IEnumerable(Of FenrevelAnalytikaPolozka)) As FenrevelAnalytikaPolozka
        Return polozky.OrderByDescending(Function(p) p.Doklad.Datum).First
    End Function

    ''' <summary>
    ''' A blank search term always matches and a null text counts as empty. The term is trimmed and
    ''' searched case-insensitively in the current culture.
    ''' </summary>
    Private Shared Function Obsahuje(text As String, hladane As String) As Boolean
        Return String.IsNullOrWhiteSpace(hladane) OrElse
               If(text, String.Empty).IndexOf(hladane.Trim, StringComparison.CurrentCultureIgnoreCase) >= 0
    End Function

    ''' <summary>
    ''' Dispatch order matters here: the first specialised class whose JePohlad accepts the view
    ''' builds the whole result. Only the remaining views reach the local builders below.
    ''' </summary>
    Public Shared Function Vytvor(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter,
                                  pohlad As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok
        ' This return and the other early returns skip the tail of this method, so
        ' data.Upozornenia is not appended to those results here.
        If pohlad = FenrevelAnalytikaPohlad.KvalitaDat Then Return FenrevelAnalytikaKvalitaDat.Vytvor(data, filter)
        If {FenrevelAnalytikaPohlad.UctovnyVyvoj, FenrevelAnalytikaPohlad.UctovneUcty,
            FenrevelAnalytikaPohlad.UctovneStrediska, FenrevelAnalytikaPohlad.UctovneStrediskaVyvoj}.Contains(pohlad) Then
            Return FenrevelAnalytikaUctovnictvo.Vytvor(data, filter, pohlad)
        End If
        If FenrevelAnalytikaVykonnostDodavatelov.JePohlad(pohlad) Then Return FenrevelAnalytikaVykonnostDodavatelov.Vytvor(data, filter, pohlad)
        If FenrevelAnalytikaPriciny.JePohlad(pohlad) Then Return FenrevelAnalytikaPriciny.Vytvor(data, filter, pohlad)
        If FenrevelAnalytikaPlan.JePohlad(pohlad) Then Return FenrevelAnalytikaPlan.Vytvor(data, filter, pohlad, FenrevelAnalytikaPlanSkupina.Firma, Nothing)
        If FenrevelAnalytikaObchod.JePohlad(pohlad) Then Return FenrevelAnalytikaObchod.Vytvor(data, filter, pohlad)
        If FenrevelAnalytikaPeniaze.JePohlad(pohlad) Then Return FenrevelAnalytikaPeniaze.Vytvor(data, filter, pohlad, Nothing)
        If FenrevelAnalytikaEfektivnostZasob.JePohlad(pohlad) Then Return FenrevelAnalytikaEfektivnostZasob.Vytvor(data, filter, pohlad)
        If FenrevelAnalytikaPartneri.JePohlad(pohlad) Then Return FenrevelAnalytikaPartneri.Vytvor(data, filter, pohlad)
        If pohlad = FenrevelAnalytikaPohlad.VybavenieObjednavokKDatu Then Return FenrevelAnalytikaHistorickeObjednavky.Vytvor(data, filter)
        If pohlad = FenrevelAnalytikaPohlad.SezonneSignaly Then Return FenrevelAnalytikaSignaly.Vytvor(data, filter)
        If FenrevelAnalytikaZiskovost.JePohlad(pohlad) Then Return FenrevelAnalytikaZiskovost.Vytvor(data, filter, pohlad)
        If FenrevelAnalytikaDodavatelia.JePohlad(pohlad) Then Return FenrevelAnalytikaDodavatelia.Vytvor(data, filter, pohlad)
        ' For comparison views, coverage is checked with the original filter. Items are then
        ' selected over the range returned by NacitavanyRozsah instead of the plain filter range.
        If FenrevelAnalytikaPorovnania.JePohlad(pohlad) Then FenrevelAnalytikaPorovnania.OverPokrytie(data, filter)
        Dim polozky = Vyber(data, If(FenrevelAnalytikaPorovnania.JePohlad(pohlad),
                                    FenrevelAnalytikaPorovnania.NacitavanyRozsah(filter), filter))
        ' The result is named after the view and its note starts with the source definition. Most
        ' builders add to that note, but PorovnanieDokladov, Historia and Zasoby replace it.
        Dim vysledok = New FenrevelAnalytikaVysledok With {.Nazov = pohlad.ToString, .Poznamka = Definicia(filter.Zdroj)}
        Select Case pohlad
            Case FenrevelAnalytikaPohlad.TrendProduktov, FenrevelAnalytikaPohlad.TrendPartnerov
                Trend(vysledok, polozky, filter, pohlad = FenrevelAnalytikaPohlad.TrendProduktov)
            Case FenrevelAnalytikaPohlad.SezonneRebricky
                ' The seasonal ranking builds its own result, so the result and items prepared
                ' above are discarded and the warnings are not appended.
                Return FenrevelAnalytikaPorovnania.SezonneRebricky(data, filter)
            Case FenrevelAnalytikaPohlad.Ceny
                Ceny(vysledok, polozky, filter)
            Case FenrevelAnalytikaPohlad.RozsahMarze
                RozsahMarze(vysledok, polozky)
            Case FenrevelAnalytikaPohlad.NevybaveneObjednavky
                Nevybavene(vysledok, polozky, filter.DatumDo)
            Case FenrevelAnalytikaPohlad.TokPonuky, FenrevelAnalytikaPohlad.TokObjednavky
                TokPonuky(vysledok, polozky, pohlad = FenrevelAnalytikaPohlad.TokPonuky)
            Case FenrevelAnalytikaPohlad.SpravaniePartnerov
                SpravaniePartnerov(vysledok, polozky, filter)
            Case FenrevelAnalytikaPohlad.PorovnanieDokladov
                ' PorovnanieDokladov, Historia and Zasoby receive the whole data set instead of
                ' polozky because they make their own selection.
                PorovnanieDokladov(vysledok, data, filter)
            Case FenrevelAnalytikaPohlad.HistoriaCien
                Historia(vysledok, data, filter)
            Case FenrevelAnalytikaPohlad.Zasoby
                Zasoby(vysledok, data, filter)
            Case FenrevelAnalytikaPohlad.NeobvyklePohyby
                Neobvykle(vysledok, polozky)
            Case Else
                Agreguj(vysledok, polozky, filter, pohlad)
        End Select
        ' Each data warning is added on its own line after the note.
        If data.Upozornenia.Count > 0 Then
            vysledok.Poznamka += Environment.NewLine + String.Join(Environment.NewLine, data.Upozornenia)
        End If
        Return vysledok
    End Function

    ''' <summary>
    ''' Margin is shown only for sales, shop, received orders and quotes. For any other source,
    ''' Agreguj blanks the margin columns.
    ''' </summary>
    Public Shared Function MaMarzu(zdroj As FenrevelAnalytikaZdroj) As Boolean
        Return {FenrevelAnalytikaZdroj.Predaj, FenrevelAnalytikaZdroj.Shop,
                FenrevelAnalytikaZdroj.ObjednavkyPrijate, FenrevelAnalytikaZdroj.CenovePonuky}.Contains(zdroj)
    End Function

    ''' <summary>
    ''' Returns short labels for display. A source not listed here falls back to its enum name.
    ''' </summary>
    Public Shared Function NazovZdroja(zdroj As FenrevelAnalytikaZdroj) As String
        Select Case zdroj
            Case FenrevelAnalytikaZdroj.Predaj : Return "FV"
            Case FenrevelAnalytikaZdroj.ObjednavkyPrijate : Return "OBJ prijaté"
            Case FenrevelAnalytikaZdroj.CenovePonuky : Return "CP"
            Case FenrevelAnalytikaZdroj.Shop : Return "SHOP"
            Case FenrevelAnalytikaZdroj.Nakup : Return "FD"
            Case FenrevelAnalytikaZdroj.PrijmyExterne : Return "Externé príjmy"
            Case FenrevelAnalytikaZdroj.VlastnaVyroba : Return "Vlastná výroba"
            Case FenrevelAnalytikaZdroj.Uctovnictvo : Return "PU"
            Case FenrevelAnalytikaZdroj.ObjednavkyVystavene : Return "OBJ vystavené"
            Case FenrevelAnalytikaZdroj.CenoveDopyty : Return "CD"
            Case Else : Return zdroj.ToString
        End Select
    End Function

    ''' <summary>
    ''' Calls Vytvor again with the Vyvoj view for each of the three stages, narrowed to one source
    ''' through PreZdroj. Each nested result's period rows are copied into one table, with the
    ''' nested details reused for drill-down.
    ''' </summary>
    Private Shared Sub PorovnanieDokladov(v As FenrevelAnalytikaVysledok, data As FenrevelAnalytikaData,
                                          filter As FenrevelAnalytikaFilter)
        Stlpce(v, "_Seria", GetType(String), "Skupina", GetType(String), "Obdobie", GetType(Date),
               "Hodnota", GetType(Decimal), "Náklady", GetType(Decimal), "Marža", GetType(Decimal),
               "Doklady", GetType(Integer))
        ' Transakčné úrovne sa vedome nesčítavajú: každá je samostatná etapa obchodu.
        For Each zdroj In {FenrevelAnalytikaZdroj.Predaj, FenrevelAnalytikaZdroj.ObjednavkyPrijate,
                           FenrevelAnalytikaZdroj.CenovePonuky}
            Dim vyvoj = Vytvor(data, filter.PreZdroj(zdroj), FenrevelAnalytikaPohlad.Vyvoj)
            For Each riadok As DataRow In vyvoj.Tabulka.Rows
                ' The nested key is prefixed with the source name, so period rows from different
                ' stages do not collide in Detaily. An example key is "Predaj|" followed by the
                ' period start.
                Dim kluc = zdroj.ToString + "|" + CStr(riadok("_Kluc"))
                ' For sales, the count comes from the invoice/receipt column, so a standalone
                ' delivery note does not add to it. The other stages use the document count.
                Pridaj(v, kluc, vyvoj.Detaily(CStr(riadok("_Kluc"))), zdroj.ToString, NazovZdroja(zdroj),
                       riadok("Obdobie"), riadok("Hodnota"), riadok("Náklady"), riadok("Marža"),
                       If(zdroj = FenrevelAnalytikaZdroj.Predaj, riadok("Faktúry / účtenky"), riadok("Doklady")))
            Next
        Next

        ' The period column is the chart's x-axis, and each _Seria value forms one line.
        v.GrafArgument = "Obdobie"
        ' The view is sorted by period and then by stage, so the three stages sit next to each
        ' other for each period.
        v.Tabulka.DefaultView.Sort = "Obdobie ASC, Skupina ASC"
        ' The note is replaced, not extended, so the source definition and the data warnings from
        ' Vytvor's tail are not carried into this result.
        v.Poznamka = "FV, prijaté OBJ a CP sú samostatné etapy obchodu. Hodnoty ani počty sa medzi etapami " +
                     "nesčítavajú. FV hodnota je realizovaná tržba a marža rešpektuje FA/DL; OBJ a CP sú " +
                     "evidované plánované hodnoty/predpoklad marže. Počet FV nezahŕňa samostatný DL; detail " +
                     "sumy môže obsahovať jeho náklad. Prenesené objednávky/ponuky sa počítajú raz."
    End Sub

    ''' <summary>
    ''' Takes one document per key, sorts by date and divides the span in days by the number of
    ''' gaps. Example: documents on days 1, 11 and 31 give 30 / 2 = 15. Fewer than two documents
    ''' give Nothing.
    ''' </summary>
    Private Shared Function IntervalDokladov(polozky As List(Of FenrevelAnalytikaPolozka)) As Decimal?
        Dim doklady = polozky.Select(Function(p) p.Doklad).GroupBy(Function(d) d.Kluc) _
                             .Select(Function(g) g.First).OrderBy(Function(d) d.Datum).ToList
        If doklady.Count < 2 Then Return Nothing
        Return CDec((doklady.Last.Datum.Date - doklady.First.Datum.Date).TotalDays) / (doklady.Count - 1)
    End Function

    ''' <summary>
    ''' Returns each product key's share of the total value, leaving out items keyed "hlavicka".
    ''' Example: A 60 and B 40 give 0.6 and 0.4. A total of zero or less returns an empty
    ''' dictionary, which switches off the assortment-change measure.
    ''' </summary>
    Private Shared Function PodielyProduktov(polozky As List(Of FenrevelAnalytikaPolozka)) As Dictionary(Of String, Decimal)
        Dim produkty = polozky.Where(Function(p) p.ProduktKluc <> "hlavicka").ToList
        Dim hodnota = produkty.Sum(Function(p) p.Hodnota)
        If hodnota <= 0D Then Return New Dictionary(Of String, Decimal)
        Return produkty.GroupBy(Function(p) p.ProduktKluc) _
                       .ToDictionary(Function(g) g.Key, Function(g) g.Sum(Function(p) p.Hodnota) / hodnota)
    End Function

    ''' <summary>
    ''' Compares each partner's documents across the previous and current periods from
    ''' FenrevelAnalytikaPorovnania.Obdobia. It reports counts, values, per-day frequency, average
    ''' interval, assortment shift and rule-based signals.
    ''' </summary>
    Private Shared Sub SpravaniePartnerov(v As FenrevelAnalytikaVysledok, polozky As List(Of FenrevelAnalytikaPolozka),
                                          filter As FenrevelAnalytikaFilter)
        Stlpce(v, "Skupina", GetType(String), "Predchádzajúce doklady", GetType(Integer),
               "Aktuálne doklady", GetType(Integer), "Zmena dokladov %", GetType(Decimal),
               "Predchádzajúca hodnota", GetType(Decimal), "Aktuálna hodnota", GetType(Decimal),
               "Predchádzajúci interval dní", GetType(Decimal), "Aktuálny interval dní", GetType(Decimal),
               "Zmena sortimentu %", GetType(Decimal), "Posledný doklad", GetType(Date),
               "Dní bez aktivity", GetType(Integer), "Signál", GetType(String),
               "Predchádzajúce dni", GetType(Integer), "Aktuálne dni", GetType(Integer),
               "Predchádzajúce doklady / deň", GetType(Decimal), "Aktuálne doklady / deň", GetType(Decimal),
               "Zmena frekvencie %", GetType(Decimal))
        Dim obdobia = FenrevelAnalytikaPorovnania.Obdobia(filter)
        ' If the periods are not comparable, only the columns are created and the note explains
        ' why.
        If Not obdobia.Porovnavatelne Then
            v.Poznamka += " Porovnanie potrebuje aspoň dva dni alebo vlastné porovnávacie obdobie."
            Return
        End If
        ' Pri predaji sa počítajú iba nestornované FA; doklady so zápornou sumou (vratky)
        ' sa do frekvencie nákupu nepočítajú.
        Dim kladnePolozky = polozky.Where(Function(p) (filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj OrElse p.Doklad.FA) AndAlso
                                         p.Doklad.Stav <> "Storno" AndAlso
                                         p.Doklad.Stav <> "Neplatná").GroupBy(Function(p) p.Doklad.Kluc).
                                    Where(Function(g) g.Sum(Function(p) p.Hodnota) > 0D).
                                    SelectMany(Function(g) g.Where(Function(p) p.Hodnota > 0D)).ToList
        ' Partners are grouped from items of documents whose item sum is positive, and only the
        ' positive items of those documents are kept. A partly returned invoice therefore still
        ' counts through its positive lines.
        For Each skupina In kladnePolozky.GroupBy(Function(p) p.Doklad.PartnerKluc)
            ' Both period filters compare whole days and include both ends.
            Dim pred = skupina.Where(Function(p) p.Doklad.Datum.Date >= obdobia.PredOd AndAlso
                                            p.Doklad.Datum.Date <= obdobia.PredDo).ToList
            Dim aktualne = skupina.Where(Function(p) p.Doklad.Datum.Date >= obdobia.TerazOd AndAlso
                                                p.Doklad.Datum.Date <= obdobia.TerazDo).ToList
            ' The union of both periods feeds the last date, the name and the drill-down. A
            ' partner with items only outside both periods is skipped.
            Dim doklady = pred.Concat(aktualne).Distinct.ToList
            If doklady.Count = 0 Then Continue For

            ' Pocet counts distinct document keys, so several items on one invoice count once.
            Dim pocetPred = Pocet(pred), pocetTeraz = Pocet(aktualne)
            ' Per-day rates make periods of different length comparable. Example: 6 documents over
            ' 30 days give 0.2 per day, and 3 over 20 days give 0.15.
            Dim dokladyDenPred = pocetPred / CDec(obdobia.PredDni)
            Dim dokladyDenTeraz = pocetTeraz / CDec(obdobia.TerazDni)
            Dim intervalPred = IntervalDokladov(pred)
            Dim intervalTeraz = IntervalDokladov(aktualne)
            Dim podielyPred = PodielyProduktov(pred)
            Dim podielyTeraz = PodielyProduktov(aktualne)
            Dim zmenaSortimentu As Decimal? = Nothing
            ' Half the sum of absolute share differences, scaled to percent: 0 means the same mix
            ' and 100 means no product in common. Example: A 0.6 and B 0.4 before, A 0.2 and C 0.8
            ' now: (0.4 + 0.4 + 0.8) × 50 = 80.
            If podielyPred.Count > 0 AndAlso podielyTeraz.Count > 0 Then _
                zmenaSortimentu = 50D * podielyPred.Keys.Union(podielyTeraz.Keys).
                    Sum(Function(k) Math.Abs(If(podielyPred.ContainsKey(k), podielyPred(k), 0D) -
                                              If(podielyTeraz.ContainsKey(k), podielyTeraz(k), 0D)))
            Dim signaly As New List(Of String)
            ' Needs at least three previous documents and a current rate not above 75 % of the
            ' previous one. In the example above, 0.15 is exactly 75 % of 0.2, so the signal
            ' fires.
            If pocetPred >= 3 AndAlso Not dokladyDenTeraz > 0.75D * dokladyDenPred Then _
                signaly.Add("Pravidelný partner má menej dokladov za deň")
            If pocetPred > 0 AndAlso pocetTeraz = 0 Then signaly.Add("Bez aktivity v aktuálnom období")
            If pocetPred = 0 AndAlso pocetTeraz > 0 Then signaly.Add("Nová aktivita")
            ' Needs both intervals and a previous interval above zero; an interval is zero when
            ' all documents fall on the same day. Example: an interval of 10 growing to 12.5 or
            ' more fires the signal.
            If intervalPred.HasValue AndAlso intervalPred.Value > 0D AndAlso
                intervalTeraz.HasValue AndAlso intervalTeraz.Value >= 1.25D * intervalPred.Value Then _
                signaly.Add("Dlhší interval medzi dokladmi")
            If zmenaSortimentu.HasValue AndAlso zmenaSortimentu.Value >= 25D Then _
                signaly.Add("Zmenená skladba produktov")
            ' The last document date is taken over both periods, and days without activity are
            ' counted from the end of the current period, with a floor of zero.
            Dim posledny = doklady.Max(Function(p) p.Doklad.Datum)
            ' The displayed name comes from the latest document. Count change is empty when there
            ' were no previous documents, and frequency change is empty when the previous rate was
            ' zero.
            Pridaj(v, skupina.Key, doklady, AktualnyProdukt(doklady).Doklad.Partner,
                   pocetPred, pocetTeraz, Hodnota(Percento(pocetTeraz - pocetPred, pocetPred)),
                   pred.Sum(Function(p) p.Hodnota), aktualne.Sum(Function(p) p.Hodnota),
                   Hodnota(intervalPred), Hodnota(intervalTeraz), Hodnota(zmenaSortimentu), posledny,
                   CInt(Math.Max(0, (obdobia.TerazDo - posledny.Date).TotalDays)),
                   If(signaly.Count = 0, "Bez výraznej zmeny", String.Join("; ", signaly)),
                   obdobia.PredDni, obdobia.TerazDni, dokladyDenPred, dokladyDenTeraz,
                   Hodnota(Percento(dokladyDenTeraz - dokladyDenPred, dokladyDenPred)))
        Next
        ' Ascending frequency change puts the strongest drops at the top.
        v.Tabulka.DefaultView.Sort = "[Zmena frekvencie %] ASC"
        v.Poznamka += " Pravidelný partner: aspoň3predchádzajúce doklady a pokles dokladov/deň aspoň25 %. " +
                      "Dlhší interval: nárast priemerného odstupu aspoň25 %; zmenený sortiment: zmena podielov " +
                      "aspoň25 %. Bez aktivity: aspoň1predchádzajúci a0aktuálnych dokladov. Počty dokladov " +
                      "oboch období sú priamo v riadku. Frekvencia používa kladné nestornované doklady " +
                      "(pri predaji iba FA), nie položky; vratky nie sú nový nákup. " + obdobia.Popis +
                      " Interval je priemerný odstup dokladov; zmena sortimentu je polovica súčtu rozdielov " +
                      "produktových podielov. Signály sú vysvetliteľné pravidlá; rovnaké obdobie minulého roka " +
                      "zohľadňuje bežnú sezónnosť, nie mimoriadne kampane alebo výpadky zásob."
    End Sub

    ''' <summary>
    ''' Returns the explanatory text placed at the start of most result notes. The Else branch
    ''' covers received orders, quotes and any source not listed.
    ''' </summary>
    Public Shared Function Definicia(zdroj As FenrevelAnalytikaZdroj) As String
        Select Case zdroj
            Case FenrevelAnalytikaZdroj.Predaj
                Return "Hodnota = fakturované tržby bez DPH. Marža podľa ekonomického prehľadu: faktúry prinášajú " +
                       "tržby a dodacie listy náklady. FA a DL môžu patriť do odlišných období. Nie je to čistý zisk. " +
                       "Množstvo a ceny sú z faktúr; samostatný DL má nulové fakturované množstvo. Sumy sú z položiek, " +
                       "v základnej mene."
            Case FenrevelAnalytikaZdroj.Nakup
                Return "Hodnota = nákup bez DPH z došlých faktúr, v základnej mene. Samostatné príjemky sa " +
                       "nezapočítavajú do fakturovaného nákupu. Marža nákupu sa nepočíta."
            Case FenrevelAnalytikaZdroj.PrijmyExterne
                Return "Fyzické externé príjmy PE / DL v základnej MJ. Hodnota je cena príjmových položiek bez " +
                       "DPH vrátane ON1/ON2; samostatná FA sa tu nezapočíta. Marža sa nevykazuje a fakturovaný " +
                       "nákup sa k príjmom nesčítava."
            Case FenrevelAnalytikaZdroj.VlastnaVyroba
                Return "Vlastná výroba PI / DL v základnej MJ, hodnota ocenená mesačným váženým priemerom. " +
                       "Nie je to nákup od externého dodávateľa ani predajná tržba; marža sa nevykazuje."
            Case FenrevelAnalytikaZdroj.Shop
                Return "Iba uhradené, nedemo účtenky SHOP; platby za FENREVEL doklady sú vylúčené. Tento zdroj sa " +
                        "nesčítava s FENREVEL predajom (uzávierky SHOP môžu byť už v FENREVEL). Hodnota a marža bez DPH po zľavách."
            Case FenrevelAnalytikaZdroj.SkladovePohyby
                Return "Fyzické pohyby FENREVEL z dodacích listov, vrátane interných presunov. Hodnota je ocenenie " +
                       "pohybu priemernou cenou, nie tržba. Množstvá sa sčítavajú iba v rovnakej MJ."
            Case FenrevelAnalytikaZdroj.ObjednavkyVystavene, FenrevelAnalytikaZdroj.CenoveDopyty
                Return "Hodnota = objednávaný/dopytovaný nákup bez DPH v základnej mene. Náklady zodpovedajú " +
                       "tejto hodnote; nákupná marža sa nepočíta. Počet dokladov je odlišný od počtu položiek."
            Case Else
                Return "Hodnota = suma položiek bez DPH v základnej mene; marža je predpoklad podľa nákladovej " +
                       "ceny na položke, nie realizovaný zisk. Počet dokladov je odlišný od počtu položiek."
        End Select
    End Function

    ''' <summary>
    ''' Always adds the hidden _Kluc column first and then reads name/type pairs, so the arguments
    ''' must come in pairs. Values passed to Pridaj must follow this same column order.
    ''' </summary>
    Private Shared Sub Stlpce(v As FenrevelAnalytikaVysledok, ParamArray stlpce() As Object)
        v.Tabulka.Columns.Add("_Kluc", GetType(String))
        For i = 0 To stlpce.Length - 1 Step 2 : v.Tabulka.Columns.Add(CStr(stlpce(i)), CType(stlpce(i + 1), Type)) : Next
    End Sub

    ''' <summary>
    ''' Converts a nullable decimal into a DataTable cell value, using DBNull for no value.
    ''' </summary>
    Private Shared Function Hodnota(v As Decimal?) As Object
        If v.HasValue Then Return v.Value
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Sums quantities only when all items with a non-zero quantity share one unit. Example: 5 pcs
    ''' and 2 kg give DBNull because mixed units cannot be added.
    ''' </summary>
    Private Shared Function JednotneMnozstvo(polozky As IEnumerable(Of FenrevelAnalytikaPolozka)) As Object
        Dim mj = polozky.Where(Function(p) p.Mnozstvo <> 0D).Select(Function(p) p.MJ).Distinct.ToList
        If mj.Count > 1 Then Return DBNull.Value
        Return polozky.Sum(Function(p) p.Mnozstvo)
    End Function

    ''' <summary>
    ''' Puts the key before the values to match the column order from Stlpce, and stores the source
    ''' items under the same key for drill-down. An existing Detaily entry with that key is
    ''' replaced.
    ''' </summary>
    Private Shared Sub Pridaj(v As FenrevelAnalytikaVysledok, kluc As String, polozky As List(Of FenrevelAnalytikaPolozka),
                              ParamArray hodnoty() As Object)
        v.Tabulka.Rows.Add((New Object() {kluc}).Concat(hodnoty).ToArray)
        v.Detaily(kluc) = polozky
    End Sub

    ''' <summary>
    ''' Counts documents, not items, using distinct document keys.
    ''' </summary>
    Private Shared Function Pocet(polozky As IEnumerable(Of FenrevelAnalytikaPolozka)) As Integer
        Return polozky.Select(Function(p) p.Doklad.Kluc).Distinct.Count
    End Function

    ''' <summary>
    ''' Builds one row per group key from KlucSkupiny, with totals, margin ratios, document counts
    ''' by type, item count and quantity.
    ''' </summary>
    Private Shared Sub Agreguj(v As FenrevelAnalytikaVysledok, polozky As List(Of FenrevelAnalytikaPolozka),
                               filter As FenrevelAnalytikaFilter, pohlad As FenrevelAnalytikaPohlad)
        Stlpce(v, "_Seria", GetType(String), "Skupina", GetType(String), "Obdobie", GetType(Date), "Hodnota", GetType(Decimal), "Náklady", GetType(Decimal),
               "Marža", GetType(Decimal), "Marža % tržieb", GetType(Decimal), "Prirážka % nákladov", GetType(Decimal), "Zľavy", GetType(Decimal),
               "Doklady", GetType(Integer), "Faktúry / účtenky", GetType(Integer), "Dodacie listy", GetType(Integer), "Položky", GetType(Integer),
               "Množstvo", GetType(Decimal), "MJ", GetType(String))
        ' The group key decides what a row stands for, such as a product, a partner, a centre, a
        ' warehouse, a document or a period.
        For Each g In polozky.GroupBy(Function(p) KlucSkupiny(p, filter, pohlad))
            Dim p = g.ToList
            ' The period is taken from the first item. It is meaningful only in period views,
            ' where the key includes the period start so every item in the group shares it; other
            ' views put DBNull in the column.
            Dim obd = ZaciatokObdobia(p(0).Doklad.Datum, filter.Clenenie)
            ' Margin % of revenue is margin / value, and markup % is margin / costs. Example:
            ' value 200, costs 150 and margin 50 give 25 % and 33.33 %. For StrediskaVyvoj the
            ' _Seria value is the centre key, so each centre forms its own chart series.
            Dim n = NazovSkupiny(AktualnyProdukt(p), filter, pohlad), hod = p.Sum(Function(x) x.Hodnota),
                marz = p.Sum(Function(x) x.Marza), nak = p.Sum(Function(x) x.Naklady),
                mj = p.Where(Function(x) x.Mnozstvo <> 0D).Select(Function(x) x.MJ).Distinct.ToList
            ' Pri prechode medzi organizačnými strediskami udržiavame stabilný kľúč.
            Pridaj(v, g.Key, p, If(pohlad = FenrevelAnalytikaPohlad.StrediskaVyvoj, StrediskoKluc(p(0)), String.Empty), n,
                           If(pohlad = FenrevelAnalytikaPohlad.Vyvoj OrElse pohlad = FenrevelAnalytikaPohlad.StrediskaVyvoj,
                              CObj(obd), DBNull.Value), hod, nak,
                           If(MaMarzu(filter.Zdroj), CObj(marz), DBNull.Value),
                           Hodnota(If(MaMarzu(filter.Zdroj), Percento(marz, hod), Nothing)),
                           Hodnota(If(MaMarzu(filter.Zdroj), Percento(marz, nak), Nothing)),
                           p.Sum(Function(x) x.Zlava), Pocet(p),
                           Pocet(p.Where(Function(x) x.Doklad.FA)),
                           Pocet(p.Where(Function(x) x.Doklad.DL)), p.Count, JednotneMnozstvo(p),
                           If(mj.Count = 1, mj(0), "rôzne MJ"))
        Next
        ' Period views get gap rows, so the time axis has no holes, and are sorted by time.
        If pohlad = FenrevelAnalytikaPohlad.Vyvoj OrElse pohlad = FenrevelAnalytikaPohlad.StrediskaVyvoj Then
            DoplnPrazdneObdobia(v, filter, pohlad)
            v.GrafArgument = "Obdobie"
            v.Tabulka.DefaultView.Sort = "Obdobie ASC"
        Else
            ' Other views sort by value, except the discount view, which sorts by discounts.
            v.Tabulka.DefaultView.Sort = If(pohlad = FenrevelAnalytikaPohlad.Zlavy, "Zľavy DESC", "Hodnota DESC")
        End If
        ' This runs after gap filling because gap rows set Marža to 0. This pass clears the margin
        ' columns for every row when the source has no margin.
        If Not MaMarzu(filter.Zdroj) Then
            For Each riadok As DataRow In v.Tabulka.Rows
                For Each stlpec In {"Marža", "Marža % tržieb", "Prirážka % nákladov"}
                    riadok(stlpec) = DBNull.Value
                Next
            Next
        End If
        ' Month-only keys add up the same month across all selected years.
        If pohlad = FenrevelAnalytikaPohlad.Sezonnost Then
            v.Poznamka += " Sezónnosť spája rovnaký kalendárny mesiac všetkých vybraných rokov; ide o súčty, " +
                          "pri neúplných rokoch porovnávajte opatrne."
        End If
    End Sub

    ''' <summary>
    ''' Adds zero rows for every period from the start of DatumOd's period to the start of DatumDo's
    ''' period that has no row yet.
    ''' </summary>
    Private Shared Sub DoplnPrazdneObdobia(v As FenrevelAnalytikaVysledok, filter As FenrevelAnalytikaFilter,
                                           pohlad As FenrevelAnalytikaPohlad)
        Dim od = ZaciatokObdobia(filter.DatumOd, filter.Clenenie), dokdy = ZaciatokObdobia(filter.DatumDo, filter.Clenenie)
        ' Sumárny pohľad nemá stredisko v kľúči; rozdelenie by inak deformovalo grafy.
        Dim strediska = If(pohlad <> FenrevelAnalytikaPohlad.Vyvoj, v.Tabulka.Rows.Cast(Of DataRow).
            Select(Function(r) CStr(r("_Seria"))).Distinct.ToList, New List(Of String) From {String.Empty})
        ' Vyvoj uses one empty series, while StrediskaVyvoj uses each centre that already has a
        ' row, so a centre with no data at all gets no gap rows. Series labels come from the first
        ' row of each series.
        Dim nazvySerii As Dictionary(Of String, String) = v.Tabulka.Rows.Cast(Of DataRow).
            GroupBy(Function(row) CStr(row("_Seria"))).ToDictionary(Function(g) g.Key,
            Function(g) CStr(g.First()("Skupina")))
        ' The existing keys come from Detaily. They must be built like the keys from KlucSkupiny,
        ' or gap rows would duplicate real periods.
        Dim existujuce As New HashSet(Of String)(v.Detaily.Keys), pocet = 0
        ' The loop runs once per period and walks every series inside it.
        Do While od <= dokdy
            For Each stred In strediska
                ' Vyvoj keys are just the period start as yyyy-MM-dd. StrediskaVyvoj keys add the
                ' centre key and "|" in front.
                Dim kluc = If(pohlad = FenrevelAnalytikaPohlad.Vyvoj, String.Empty, stred + "|") _
                           + od.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
                If existujuce.Contains(kluc) Then Continue For
                Dim r = v.Tabulka.NewRow : r("_Kluc") = kluc : r("_Seria") = stred
                ' Vyvoj rows are labelled with the period text, and centre rows reuse the centre's
                ' existing label.
                r("Skupina") = If(pohlad = FenrevelAnalytikaPohlad.Vyvoj,
                                  FenrevelAnalytikaObdobia.Popis(od, filter.Clenenie), nazvySerii(stred))
                r("Obdobie") = od
                ' Counts and totals are set to zero. The percent columns stay DBNull because a
                ' ratio of empty totals has no value.
                For Each stlpec In {"Hodnota", "Náklady", "Marža", "Zľavy", "Doklady", "Faktúry / účtenky",
                                    "Dodacie listy", "Položky", "Množstvo"} : r(stlpec) = 0 : Next
                ' An empty detail list lets a gap row be opened like any other row.
                r("MJ") = String.Empty : v.Tabulka.Rows.Add(r)
                v.Detaily(kluc) = New List(Of FenrevelAnalytikaPolozka)
            Next
            ' pocet counts periods, not rows, so the cap of 6000 does not depend on the number of
            ' centres.
            pocet += 1
            If pocet >= 6000 Then
                v.Poznamka += " Prázdne obdobia sa doplnili iba pre prvých 6 000 intervalov; zvoľte širšie časové členenie."
                Exit Do
            End If
            ' Dalsie moves to the start of the next period for the chosen granularity.
            od = FenrevelAnalytikaObdobia.Dalsie(od, filter.Clenenie)
        Loop
    End Sub

    ''' <summary>
    ''' Uses the centre Oid when there is one, so renaming a centre does not split its rows;
    ''' otherwise it falls back to the name.
    ''' </summary>
    Private Shared Function StrediskoKluc(p As FenrevelAnalytikaPolozka) As String
        Return If(p.Doklad.StrediskoOid = Guid.Empty, p.Doklad.Stredisko, p.Doklad.StrediskoOid.ToString)
    End Function

    ''' <summary>
    ''' Period keys use invariant yyyy-MM-dd so they sort and match DoplnPrazdneObdobia. The
    ''' Sezonnost key is product plus two-digit month, which merges that month across years.
    ''' Warehouses group by name only.
    ''' </summary>
    Private Shared Function KlucSkupiny(p As FenrevelAnalytikaPolozka, filter As FenrevelAnalytikaFilter,
                                        pohlad As FenrevelAnalytikaPohlad) As String
        Select Case pohlad
            Case FenrevelAnalytikaPohlad.Produkty, FenrevelAnalytikaPohlad.Zlavy : Return p.ProduktKluc
            Case FenrevelAnalytikaPohlad.Partneri : Return p.Doklad.PartnerKluc
            Case FenrevelAnalytikaPohlad.Strediska : Return StrediskoKluc(p)
            Case FenrevelAnalytikaPohlad.StrediskaVyvoj : Return StrediskoKluc(p) + "|" +
                                                           ZaciatokObdobia(p.Doklad.Datum, filter.Clenenie).
                                                           ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
            Case FenrevelAnalytikaPohlad.Sklady : Return p.Sklad
            Case FenrevelAnalytikaPohlad.Doklady : Return p.Doklad.Kluc
            Case FenrevelAnalytikaPohlad.Sezonnost : Return p.ProduktKluc + "|" + p.Doklad.Datum.Month.ToString("00")
            Case Else : Return ZaciatokObdobia(p.Doklad.Datum, filter.Clenenie).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        End Select
    End Function

    ''' <summary>
    ''' Each case matches the grouping in KlucSkupiny and gives the row's display label. Agreguj
    ''' calls it on the latest item, so current names are shown.
    ''' </summary>
    Private Shared Function NazovSkupiny(p As FenrevelAnalytikaPolozka, filter As FenrevelAnalytikaFilter,
                                         pohlad As FenrevelAnalytikaPohlad) As String
        Select Case pohlad
            Case FenrevelAnalytikaPohlad.Produkty, FenrevelAnalytikaPohlad.Zlavy : Return p.Kod + " " + p.Produkt
            Case FenrevelAnalytikaPohlad.Partneri : Return p.Doklad.Partner
            Case FenrevelAnalytikaPohlad.Strediska, FenrevelAnalytikaPohlad.StrediskaVyvoj : Return p.Doklad.Stredisko
            Case FenrevelAnalytikaPohlad.Sklady : Return p.Sklad
            Case FenrevelAnalytikaPohlad.Doklady : Return p.Doklad.Rok + " / " + p.Doklad.Cislo + " / " + p.Doklad.Partner
            Case FenrevelAnalytikaPohlad.Sezonnost : Return p.Doklad.Datum.Month.ToString("00") + " / " + p.Kod + " " + p.Produkt
            Case Else : Return FenrevelAnalytikaObdobia.Popis(p.Doklad.Datum, filter.Clenenie)
        End Select
    End Function

    ''' <summary>
    ''' Compares value per product or per partner between the previous and current periods. Signals
    ''' are based on per-day value.
    ''' </summary>
    Private Shared Sub Trend(v As FenrevelAnalytikaVysledok, polozky As List(Of FenrevelAnalytikaPolozka),
                              filter As FenrevelAnalytikaFilter, produkty As Boolean)
        Stlpce(v, "Skupina", GetType(String), "Predchádzajúca hodnota", GetType(Decimal),
               "Aktuálna hodnota", GetType(Decimal), "Zmena", GetType(Decimal),
               "Zmena %", GetType(Decimal), "Predchádzajúce doklady", GetType(Integer),
               "Aktuálne doklady", GetType(Integer), "Posledný predaj", GetType(Date),
               "Signál", GetType(String), "Predchádzajúce dni", GetType(Integer),
               "Aktuálne dni", GetType(Integer), "Predchádzajúca hodnota / deň", GetType(Decimal),
               "Aktuálna hodnota / deň", GetType(Decimal), "Zmena za deň %", GetType(Decimal))
        Dim obdobia = FenrevelAnalytikaPorovnania.Obdobia(filter)
        If Not obdobia.Porovnavatelne Then
            v.Poznamka += " Porovnanie potrebuje aspoň dva dni alebo vlastné porovnávacie obdobie."
            Return
        End If
        ' The flag chooses whether groups are product keys or partner keys.
        For Each g In polozky.GroupBy(Function(p) If(produkty, p.ProduktKluc, p.Doklad.PartnerKluc))
            Dim pred = g.Where(Function(p) p.Doklad.Datum.Date >= obdobia.PredOd AndAlso
                                            p.Doklad.Datum.Date <= obdobia.PredDo).ToList
            Dim aktualne = g.Where(Function(p) p.Doklad.Datum.Date >= obdobia.TerazOd AndAlso
                                                p.Doklad.Datum.Date <= obdobia.TerazDo).ToList
            ' The union of both periods feeds the name, the last date and the drill-down. Groups
            ' with nothing in either period are skipped.
            Dim doklady = pred.Concat(aktualne).Distinct.ToList
            If doklady.Count = 0 Then Continue For
            Dim hodnotaPred = pred.Sum(Function(p) p.Hodnota)
            Dim hodnotaTeraz = aktualne.Sum(Function(p) p.Hodnota)
            Dim dennaPred = hodnotaPred / CDec(obdobia.PredDni)
            Dim dennaTeraz = hodnotaTeraz / CDec(obdobia.TerazDni)
            ' Example: 3000 over 30 days is 100 per day, and 1600 over 20 days is 80 per day. That
            ' is −20 %, so the row gets "Bez výraznej zmeny". A previous daily value of zero gives
            ' Nothing.
            Dim zmena As Decimal? = Percento(dennaTeraz - dennaPred, dennaPred)
            Dim signal As String
            ' Signals are checked in priority order: stopped, new, then a per-day drop or rise of
            ' at least 25 %. Only the first match is used.
            If hodnotaPred > 0D AndAlso hodnotaTeraz = 0D Then
                signal = "Prestalo sa predávať / nakupovať"
            ElseIf hodnotaPred = 0D AndAlso hodnotaTeraz > 0D Then
                signal = "Nová aktivita"
            ElseIf zmena.HasValue AndAlso zmena.Value <= -25D Then
                signal = "Pokles aspoň 25 % za deň"
            ElseIf zmena.HasValue AndAlso zmena.Value >= 25D Then
                signal = "Rast aspoň 25 % za deň"
            Else
                signal = "Bez výraznej zmeny"
            End If
            Dim poz = AktualnyProdukt(doklady)
            ' Zmena and Zmena % compare raw period totals, while the last column holds the per-day
            ' change. With uneven period lengths these two can disagree.
            Pridaj(v, g.Key, doklady, If(produkty, poz.Kod + " " + poz.Produkt, poz.Doklad.Partner),
                   hodnotaPred, hodnotaTeraz, hodnotaTeraz - hodnotaPred,
                   Hodnota(Percento(hodnotaTeraz - hodnotaPred, hodnotaPred)),
                   Pocet(pred), Pocet(aktualne), doklady.Max(Function(p) p.Doklad.Datum),
                   signal, obdobia.PredDni, obdobia.TerazDni, dennaPred, dennaTeraz, Hodnota(zmena))
        Next
        ' Sorting by the absolute change in ascending order lists the biggest value losses first.
        v.Tabulka.DefaultView.Sort = "Zmena ASC"
        v.Poznamka += " " + obdobia.Popis + " Porovnanie s rovnakým obdobím minulého roka pomáha oddeliť " +
                      "bežnú sezónnosť; signál je pravidlo, nie dôkaz straty zákazníka."
    End Sub

    ''' <summary>
    ''' Builds a price series per product and partner pair, with one row per period, a weighted
    ''' average price and the change against the previous period that has data.
    ''' </summary>
    Private Shared Sub Ceny(v As FenrevelAnalytikaVysledok, polozky As List(Of FenrevelAnalytikaPolozka),
                             filter As FenrevelAnalytikaFilter)
        Stlpce(v, "_Seria", GetType(String), "Skupina", GetType(String), "Obdobie", GetType(Date),
               "MJ", GetType(String), "Priemerná cena", GetType(Decimal), "Min. cena", GetType(Decimal), "Max. cena", GetType(Decimal),
               "Predchádzajúca cena", GetType(Decimal), "Zmena %", GetType(Decimal), "Množstvo", GetType(Decimal),
               "Doklady", GetType(Integer))
        ' Only positive quantities are kept, so returns are excluded and the division below never
        ' meets a zero quantity.
        For Each g In polozky.Where(Function(p) p.Mnozstvo > 0D).GroupBy(Function(p) p.ProduktKluc + "|" + p.Doklad.PartnerKluc)
            ' The previous price is reset for each product and partner pair. The label comes from
            ' the latest item.
            Dim p = AktualnyProdukt(g), predchadzajuca As Decimal? = Nothing
            ' Periods are processed in time order, so predchadzajuca always holds the price of the
            ' nearest earlier period with sales.
            For Each obdobie In g.GroupBy(Function(x) ZaciatokObdobia(x.Doklad.Datum, filter.Clenenie)).
                                  OrderBy(Function(x) x.Key)
                Dim obj = obdobie.ToList
                ' Example: 10 units for 50 and 30 units for 210 give 260 / 40 = 6.5.
                Dim cena = obj.Sum(Function(x) x.Hodnota) / obj.Sum(Function(x) x.Mnozstvo)
                ' The row key adds the period start as yyyyMMdd to the pair key. Min and max are
                ' the unweighted item prices, and the unit is taken from the first item. The first
                ' period has no previous price and no change.
                Pridaj(v, g.Key + "|" + obdobie.Key.ToString("yyyyMMdd"), obj, g.Key, p.Kod + " " + p.Produkt + " / " +
                       p.Doklad.Partner, obdobie.Key, obj(0).MJ, cena, obj.Min(Function(x) x.Cena),
                       obj.Max(Function(x) x.Cena), Hodnota(predchadzajuca), Hodnota(If(predchadzajuca Is Nothing,
                       Nothing, Percento(cena - predchadzajuca.Value, predchadzajuca.Value))),
                       obj.Sum(Function(x) x.Mnozstvo), Pocet(obj))
                predchadzajuca = cena
            Next
        Next
        v.GrafArgument = "Obdobie" : v.Tabulka.DefaultView.Sort = "Skupina ASC, Obdobie ASC"
        v.Poznamka += " Priemerná cena je vážená kladným množstvom v základnej MJ. Vratky sú z cenového " +
                      "porovnania vylúčené. Zmena sa porovnáva s posledným obdobím s nákupom/predajom rovnakého " +
                      "produktu u rovnakého partnera."
    End Sub

    ''' <summary>
    ''' Shows, for each product, the total margin along with the spread and the count of per-item
    ''' margins.
    ''' </summary>
    Private Shared Sub RozsahMarze(v As FenrevelAnalytikaVysledok, polozky As List(Of FenrevelAnalytikaPolozka))
        Stlpce(v, "Skupina", GetType(String), "Hodnota", GetType(Decimal), "Marža", GetType(Decimal),
               "Marža % tržieb", GetType(Decimal), "Min. marža %", GetType(Decimal),
               "Max. marža %", GetType(Decimal), "Stratové položky", GetType(Integer),
               "Doklady", GetType(Integer))
        For Each g In polozky.GroupBy(Function(p) p.ProduktKluc)
            Dim p = g.ToList
            ' Per-item margin % is (value − cost price × quantity) / value × 100, using only items
            ' with a positive quantity and value. Example: value 100 with 10 units at 8 gives 20
            ' %.
            Dim maze = p.Where(Function(x) x.Mnozstvo > 0D AndAlso x.Hodnota > 0D).
                Select(Function(x) (x.Hodnota - x.NakupnaCena * x.Mnozstvo) / x.Hodnota * 100D).ToList
            ' The total margin % uses summed Marza over summed value, which can differ from the
            ' per-item formula above. Loss items are counted from the negative per-item values.
            Pridaj(v, g.Key, p, AktualnyProdukt(p).Kod + " " + AktualnyProdukt(p).Produkt,
                   p.Sum(Function(x) x.Hodnota), p.Sum(Function(x) x.Marza),
                   Hodnota(Percento(p.Sum(Function(x) x.Marza), p.Sum(Function(x) x.Hodnota))),
                   If(maze.Count = 0, DBNull.Value, CType(maze.Min, Object)),
                   If(maze.Count = 0, DBNull.Value, CType(maze.Max, Object)),
                   maze.Where(Function(x) x < 0D).Count, Pocet(p))
        Next
        v.Poznamka += " Min/max a stratové položky sú orientačnou maržou fakturovanej položky voči jej " +
                      "priemernej nákladovej cene. Agregovaná marža používa pravidlo FA/DL. Percentá sa " +
                      "nepriemerujú; výsledná marža % je z podielu súčtov."
    End Sub

    ''' <summary>
    ''' Lists open order lines per document and unit, with deadline, state and days overdue as of
    ''' kuDnu.
    ''' </summary>
    Private Shared Sub Nevybavene(v As FenrevelAnalytikaVysledok, polozky As List(Of FenrevelAnalytikaPolozka),
                                  kuDnu As Date)
        Stlpce(v, "Skupina", GetType(String), "Termín", GetType(Date), "Stav", GetType(String),
               "Nevybavená hodnota", GetType(Decimal), "Nevybavené množstvo", GetType(Decimal),
               "MJ", GetType(String), "Dní po termíne", GetType(Integer))
        ' Only items with a positive open quantity on documents that are neither cancelled nor
        ' invalid are kept. A document with two units gives two rows.
        For Each g In polozky.Where(Function(p) p.Nevybavene > 0D AndAlso
                                       p.Doklad.Stav <> "Storno" AndAlso
                                       p.Doklad.Stav <> "Neplatná").
                                  GroupBy(Function(p) p.Doklad.Kluc + "|" + p.MJ)
            ' The document fields come from the first item, which is the same for every item in
            ' the group.
            Dim p = g.ToList, d = p(0).Doklad
            ' Days overdue are counted from the deadline to kuDnu, which is the filter's end date,
            ' with a floor of zero. Without a deadline the cell is DBNull and the days are 0.
            Pridaj(v, g.Key, p, d.Rok + " / " + d.Cislo + " / " + d.Partner,
                   If(d.Termin.HasValue, CObj(d.Termin.Value), DBNull.Value), d.Stav,
                   p.Sum(Function(x) x.NevybavenaHodnota), p.Sum(Function(x) x.Nevybavene),
                   p(0).MJ, If(d.Termin.HasValue,
                   CInt(Math.Max(0, (kuDnu.Date - d.Termin.Value.Date).TotalDays)), 0))
        Next
        ' The most overdue rows come first.
        v.Tabulka.DefaultView.Sort = "[Dní po termíne] DESC"
        v.Poznamka += " Nevybavené množstvo rešpektuje PotrebneDodat_mj. Stav vybavenia je aktuálny stav " +
                      "dokladu, nie historický snímok k dátumu do. Dátumový filter určuje dátum vytvorenia objednávky."
    End Sub

    ''' <summary>
    ''' Shows one row per document with its total value and links. For quotes the link column shows
    ''' the following document, and for orders it shows the order's own number.
    ''' </summary>
    Private Shared Sub TokPonuky(v As FenrevelAnalytikaVysledok, polozky As List(Of FenrevelAnalytikaPolozka),
                                 ponuky As Boolean)
        Stlpce(v, "Skupina", GetType(String), "Dátum", GetType(Date),
               "Hodnota", GetType(Decimal), "Stav", GetType(String),
               "Vytvorená objednávka", GetType(String), "Faktúry / dodacie listy", GetType(String))
        ' Document fields come from the first item of each document.
        For Each g In polozky.GroupBy(Function(p) p.Doklad.Kluc)
            Dim p = g.ToList, d = p(0).Doklad
            Pridaj(v, g.Key, p, d.Rok + " / " + d.Cislo + " / " + d.Partner, d.Datum,
                   p.Sum(Function(x) x.Hodnota), d.Stav,
                   If(ponuky, d.NasledujuciDoklad, d.Cislo),
                   d.Faktury)
        Next
        v.Poznamka += " Zobrazujú sa iba evidované väzby ponuky na objednávku a objednávky na FA/DL, ku ktorým " +
                      "má používateľ prístup. Prázdna väzba nedokazuje neúspech ponuky. Väzby rešpektujú aktuálny " +
                      "stav a môžu smerovať mimo vybraného dátumového rozsahu."
    End Sub

    ''' <summary>
    ''' Reads price-history records instead of items, so only the date, catalog and product-text
    ''' criteria apply. Every row has an empty detail list.
    ''' </summary>
    Private Shared Sub Historia(v As FenrevelAnalytikaVysledok, data As FenrevelAnalytikaData,
                                filter As FenrevelAnalytikaFilter)
        Stlpce(v, "_Seria", GetType(String), "Skupina", GetType(String), "Dátum", GetType(Date), "Typ ceny", GetType(String),
               "Pôvodná cena", GetType(Decimal), "Nová cena", GetType(Decimal), "Zmena %", GetType(Decimal))
        ' Records are ordered by date so each chart series is plotted in time order.
        For Each c In data.Ceny.Where(Function(p) p.Datum.Date >= filter.DatumOd.Date AndAlso
                                             p.Datum.Date <= filter.DatumDo.Date AndAlso
                                             (filter.KatalogOid = Guid.Empty OrElse p.KatalogOid = filter.KatalogOid) AndAlso
                                             (filter.KatalogOids.Count = 0 OrElse filter.KatalogOids.Contains(p.KatalogOid)) AndAlso
                                             Obsahuje(p.Kod + " " + p.Produkt, filter.Produkt)).OrderBy(Function(p) p.Datum)
            ' The series key is the catalog Oid, or the code when the Oid is empty, plus the price
            ' type, so each price type of a product is a separate line. The change is empty when
            ' the original price is zero or less.
            Pridaj(v, c.Oid.ToString, New List(Of FenrevelAnalytikaPolozka),
                   If(c.KatalogOid = Guid.Empty, c.Kod, c.KatalogOid.ToString) + "|" + c.Typ, c.Kod + " " + c.Produkt, c.Datum, c.Typ,
                   c.Povodna, c.Nova, Hodnota(Percento(c.Nova - c.Povodna, c.Povodna)))
        Next
        ' The date column is the chart's x-axis.
        v.GrafArgument = "Dátum"
        ' The note is replaced, so neither the source definition nor any data warnings appear
        ' here.
        v.Poznamka = "Zaznamenané zmeny cenníkových cien bez DPH z histórie cien. Nie sú to priemerné " +
                     "realizované ceny na faktúrach. História nepoužíva filter partnera, skladu a strediska."
    End Sub

    ''' <summary>
    ''' The stock card ID is the match key when it is known, so renaming a product or warehouse does
    ''' not break the pairing; otherwise product plus warehouse is used. A null unit becomes empty.
    ''' Tuple compares its components, so it works as a lookup key.
    ''' </summary>
    Friend Shared Function KlucKarty(oid As Guid, produkt As String, sklad As String, mj As String) _
        As Tuple(Of String, String)
        Return Tuple.Create(If(oid <> Guid.Empty, "karta|" + oid.ToString,
            "produkt|" + produkt + "|sklad|" + sklad), If(mj, String.Empty))
    End Function

    ''' <summary>
    ''' For each stock row it shows quantity, value, the net quantity issued in the range, the last
    ''' sale, days of coverage and a signal.
    ''' </summary>
    Private Shared Sub Zasoby(v As FenrevelAnalytikaVysledok, data As FenrevelAnalytikaData,
                              filter As FenrevelAnalytikaFilter)
        Stlpce(v, "Skupina", GetType(String), "Sklad", GetType(String), "Dátum stavu", GetType(Date),
               "Stav", GetType(Decimal), "MJ", GetType(String), "Hodnota zásob", GetType(Decimal),
               "Obdobie ceny", GetType(Integer), "Priemerná cena k dňu", GetType(Decimal),
               "Hodnota v priemere k dňu", GetType(Decimal), "Predané množstvo", GetType(Decimal),
               "Posledný predaj", GetType(Date), "Pokrytie dní", GetType(Decimal), "Signál", GetType(String))
        ' The day count includes both ends, so a range from the 1st to the 30th is 30 days.
        Dim dni = (filter.DatumDo.Date - filter.DatumOd.Date).Days + 1
        ' The product and warehouse text criteria are cleared on bezZasoby, so movements are
        ' matched by stock card rather than by text.
        Dim bezZasoby = filter.PreZdroj(filter.Zdroj)
        bezZasoby.Produkt = String.Empty : bezZasoby.Sklad = String.Empty
        ' Vratky predaja stoja na dodacom liste; faktúru netreba počítať dvakrát.
        Dim vydajePodlaKarty = Vyber(data, bezZasoby).Where(Function(p) p.Doklad.DL).
                               ToLookup(Function(p) KlucKarty(p.KartaOid, p.ProduktKluc, p.Sklad, p.MJ))
        ' Only delivery-note items are indexed by card key. Stock rows are filtered by product
        ' criteria, warehouse Oids and text.
        For Each z In data.Zasoby.Where(Function(p) ZodpovedaProdukt(filter, p.KatalogOid, p.ProduktKluc, p.MJ) AndAlso
                                             (filter.SkladOids.Count = 0 OrElse filter.SkladOids.Contains(p.SkladOid)) AndAlso
                                             Obsahuje(p.Kod + " " + p.Produkt, filter.Produkt) AndAlso
                                             Obsahuje(p.Sklad, filter.Sklad))
            ' A lookup on a missing key returns an empty sequence, so a card with no movements
            ' gets zero issues.
            Dim vydaje = vydajePodlaKarty(KlucKarty(z.KartaOid, z.ProduktKluc, z.Sklad, z.MJ)).ToList
            ' dennyVydaj holds the net quantity issued (issues minus receipts) over the whole
            ' range, not per day.
            Dim dennyVydaj = vydaje.Sum(Function(p) p.Vydaj - p.Prijem)
            ' The last sale is taken only from items with a positive net issue, so a return alone
            ' does not move it.
            Dim predanoList = vydaje.Where(Function(p) p.Vydaj - p.Prijem > 0D).ToList
            ' Coverage is max(0, stock) / net issue × days. Example: stock 50 and an issue of 25
            ' over 30 days give 60 days. Stock 400 and an issue of 20 give 600, which is over 180,
            ' so the row is marked slow.
            Pridaj(v, z.Rok + "|" + z.KartaOid.ToString, vydaje, z.Kod + " " + z.Produkt, z.Sklad, z.Datum, z.Stav,
                   z.MJ, z.Stav * z.Cena, z.ObdobieCeny,
                   If(z.CenaDenna.HasValue, CType(z.CenaDenna.Value, Object), DBNull.Value),
                   If(z.CenaDenna.HasValue, CType(z.Stav * z.CenaDenna.Value, Object), DBNull.Value),
                   dennyVydaj,
                   If(predanoList.Count = 0, CObj(DBNull.Value), CObj(predanoList.Max(Function(p) p.Doklad.Datum))),
                   If(dennyVydaj > 0D, CObj(Math.Max(0D, z.Stav) / dennyVydaj * dni), CObj(DBNull.Value)),
                   If(z.Stav < 0D, "Záporná zásoba",
                     If(z.Stav > 0D AndAlso dennyVydaj <= 0D, "Bez výdaja v rozsahu",
                     If(z.Stav > 0D AndAlso dennyVydaj > 0D AndAlso z.Stav / dennyVydaj * dni > 180D, "Pomalý predaj / vysoká zásoba", "Aktívna zásoba"))))
        Next
        ' The note is replaced and describes how quantity, value, average price and coverage are
        ' built.
        v.Poznamka = "Množstvo je počiatočný stav hospodárskeho roka plus fyzické príjmy mínus výdaje na DL do zvoleného " +
                     "dňa vrátane. Rekonštruuje stav podľa dnes evidovaných dokladov a ich obchodného dátumu, nie " +
                     "audit toho, čo bolo vtedy zapísané; neskôr zmenené alebo spätne zapísané doklady môžu zmeniť " +
                     "historický výsledok. Hodnota zásob používa mesačnú priemernú cenu príslušného obdobia " +
                     "hospodárskeho roka, obdobie je v gride. Vedľa je orientačný vážený priemer k zvolenému dňu: " +
                     "stav/cena na začiatku hospodárskeho obdobia plus PE a preceňujúce PI príjmy s ON do konca dňa. " +
                     "Pri nekladnom počiatočnom stave priemer vychádza z kladného súhrnného príjmu, pri nulovom " +
                     "menovateli zostáva predošlá cena. Používa dnešné evidované údaje, nie archív vtedy zaúčtovaných " +
                     "cien; nemení kanonickú FENREVEL maržu. Predané množstvo je fyzický výdaj mínus vratky z predajných " +
                     "DL; samostatná FA ho nezapočíta druhý raz. Odbyt sa páruje podľa ID skladovej karty a rovnakej " +
                     "základnej MJ aj po premenovaní produktu/skladu. Pokrytie je orientačné podľa tohto výdaja, bez sezónnosti. " +
                     "Pri filtrovaní partnera/strediska ukazuje predaj výberu voči celej zásobe."
    End Sub

    ''' <summary>
    ''' Flags single items by fixed rules: a return, negative margin, zero price, or a quantity far
    ''' above the product's median.
    ''' </summary>
    Private Shared Sub Neobvykle(v As FenrevelAnalytikaVysledok, polozky As List(Of FenrevelAnalytikaPolozka))
        Stlpce(v, "Skupina", GetType(String), "Dátum", GetType(Date), "Doklad", GetType(String),
               "Sklad", GetType(String), "Množstvo", GetType(Decimal), "MJ", GetType(String),
               "Hodnota", GetType(Decimal), "Signál", GetType(String))
        For Each g In polozky.GroupBy(Function(p) p.ProduktKluc)
            ' Pri fyzických pohyboch skladu sa porovnáva absolútne množstvo príjmu aj výdaja.
            Dim paritnaMnozstva = g.Select(Function(p) If(p.Doklad.Zdroj = FenrevelAnalytikaZdroj.SkladovePohyby,
                                                            Math.Abs(p.Mnozstvo), p.Mnozstvo)).Where(Function(q) q > 0D).OrderBy(Function(x) x).ToList
            ' The median is the element at Count \ 2 of the sorted positive quantities, which is
            ' the upper middle for an even count. Example: [1, 2, 3, 4] gives 3. Groups are formed
            ' by product key.
            Dim median = If(paritnaMnozstva.Count = 0, 0D, paritnaMnozstva(paritnaMnozstva.Count \ 2))
            For Each p In g
                ' For stock movements a negative receipt or issue counts as a return; for other
                ' sources a negative quantity does.
                Dim vratka = If(p.Doklad.Zdroj = FenrevelAnalytikaZdroj.SkladovePohyby, p.Prijem < 0D OrElse p.Vydaj < 0D,
                                p.Mnozstvo < 0D)
                Dim mnozstvo = If(p.Doklad.Zdroj = FenrevelAnalytikaZdroj.SkladovePohyby, Math.Abs(p.Mnozstvo), p.Mnozstvo)
                ' Rules are checked in order and only the first match is reported. The outlier
                ' rule needs at least five positive quantities. Example: with a median of 3, a
                ' quantity of 16 is flagged and 15 is not.
                Dim signal = If(vratka, "Vratka / záporný pohyb",
                               If(p.Hodnota > 0D AndAlso p.Marza < 0D, "Záporná marža",
                               If(p.Mnozstvo <> 0D AndAlso p.Cena = 0D, "Nulová cena",
                               If(paritnaMnozstva.Count >= 5 AndAlso mnozstvo > median * 5D, "Množstvo nad 5× medián", String.Empty))))
                ' Items that match no rule produce no row.
                If signal.Length = 0 Then Continue For
                ' The key combines the document key and the item Oid, and the drill-down holds
                ' just this item.
                Pridaj(v, p.Doklad.Kluc + "|" + p.Oid.ToString, New List(Of FenrevelAnalytikaPolozka) From {p},
                       p.Kod + " " + p.Produkt, p.Doklad.Datum, p.Doklad.Cislo, p.Sklad,
                       p.Mnozstvo, p.MJ, p.Hodnota, signal)
            Next
        Next
        v.Poznamka += " Signály sú vopred definované pravidlá, nie dôkaz chyby. Medián sa počíta zvlášť pre produkt a MJ; " +
                      "potrebuje aspoň päť kladných množstiev. Pri fyzických pohyboch sa veľkosť príjmu aj výdaja porovnáva " +
                      "absolútnym množstvom."
    End Sub

    ''' <summary>Explicitná detailná tabuľka podmnožiny transformovaných položiek.</summary>
    Public Shared Function Detail(polozky As IEnumerable(Of FenrevelAnalytikaPolozka)) As DataTable
        ' Builds one plain row per item. The values in Rows.Add must follow the column order: nine
        ' text columns, the date, eight decimals, then the hidden keys.
        Dim tabulka As New DataTable("Položky")
        For Each stlpec In {"Rok", "Zdroj", "Doklad", "Partner", "Kód", "Produkt", "MJ", "Sklad", "Stredisko"}
            tabulka.Columns.Add(stlpec, GetType(String))
        Next
        tabulka.Columns.Add("Dátum", GetType(Date))
        For Each stlpec In {"Množstvo", "Hodnota", "Náklady", "Marža", "Cena", "Nákladová cena",
                            "Zľava", "Nevybavené"}
            tabulka.Columns.Add(stlpec, GetType(Decimal))
        Next
        ' Skryté kľúče umožňujú jednoznačný doménový výber aj pri rovnakom čísle v rokoch.
        tabulka.Columns.Add("_DokladOid", GetType(Guid)) : tabulka.Columns.Add("_Rok", GetType(String))
        ' The document type and source are kept as text so rows can be traced back to their
        ' document.
        tabulka.Columns.Add("_TypDokladu", GetType(String))
        tabulka.Columns.Add("_PolozkaOid", GetType(Guid))
        tabulka.Columns.Add("_Zdroj", GetType(String))
        ' Each item's document year and source appear both in visible columns and in hidden ones.
        For Each p In polozky
            tabulka.Rows.Add(p.Doklad.Rok, p.Doklad.Zdroj.ToString, p.Doklad.Cislo, p.Doklad.Partner,
                             p.Kod, p.Produkt, p.MJ, p.Sklad, p.Doklad.Stredisko,
                             p.Doklad.Datum, p.Mnozstvo, p.Hodnota, p.Naklady, p.Marza,
                             p.Cena, p.NakupnaCena, p.Zlava, p.Nevybavene,
                             p.Doklad.Oid, p.Doklad.Rok, p.Doklad.TypDokladu, p.Oid, p.Doklad.Zdroj.ToString)
        Next
        Return tabulka
    End Function

End Class
