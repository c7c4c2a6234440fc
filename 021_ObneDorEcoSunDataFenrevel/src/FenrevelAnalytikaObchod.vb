''' <summary>
''' Builds sales-flow analytics tables. Vytvor is the entry point and requires data.ObchodNacitany.
''' The delivered-but-uninvoiced view goes to Dodane, which runs Fakturovane on each filtered DL
''' item to find its proven invoiced quantity as of f.DatumDo. The other views need an offer or
''' received-order source and call Priebeh, which builds one row per starting document tracing
''' order, delivery and invoice up to data.ObchodKuDnu. Vytvor returns that table as is, or groups
''' its rows by period into cohort counts. The private constructor and Shared members mean the class
''' is never instantiated.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaObchod

    Private Sub New()
    End Sub

    ''' <summary>
    ''' True only for the three views that Vytvor can build; any other view value gives False.
    ''' </summary>
    Public Shared Function JePohlad(ByVal p As FenrevelAnalytikaPohlad) As Boolean

        Return {FenrevelAnalytikaPohlad.ObchodnyLievik, FenrevelAnalytikaPohlad.PriebehObchodu, FenrevelAnalytikaPohlad.DodaneNevyfakturovane}.Contains(p)

    End Function

    ''' <summary>
    ''' A document counts as invoiced by the cut-off only if it is an FA with an issue date whose
    ''' date part is on or before kuDnu's date part, so times of day are ignored. A Nothing
    ''' document, a non-FA or a missing issue date all give False.
    ''' </summary>
    Public Shared Function FakturaKDatumu(ByVal d As FenrevelAnalytikaDoklad, ByVal kuDnu As Date) As Boolean

        Return d IsNot Nothing AndAlso d.FA AndAlso d.DatumVystavenia.HasValue AndAlso d.DatumVystavenia.Value.Date <= kuDnu.Date

    End Function

    ''' <summary>
    ''' Turns a missing date into DBNull.Value so it can be stored in a DataTable cell; a present
    ''' date is returned boxed.
    ''' </summary>
    Private Shared Function DatumDb(ByVal d As Date?) As Object

        Return If(d Is Nothing, CObj(DBNull.Value), d.Value)

    End Function

    ''' <summary>
    ''' Dates in year 1900 or earlier are treated as unset and dropped before taking the minimum. If
    ''' none remain, the result is an empty Date?, never a placeholder date.
    ''' </summary>
    Private Shared Function PrvyDatum(ByVal datumy As IEnumerable(Of Date)) As Date?

        Dim platne = datumy.Where(Function(x) x.Year > 1900).ToList()

        Return If(platne.Count <= 0, New Date?(), New Date?(platne.Min()))

    End Function

    ''' <summary>
    ''' Counts whole days between date parts only. For example, day 1 at 23:00 to day 3 at 01:00
    ''' gives 2. A missing end, or an end earlier than the start, gives DBNull rather than a
    ''' negative number.
    ''' </summary>
    Private Shared Function Dni(ByVal od As Date?, ByVal doDna As Date?) As Object

        Return If(od Is Nothing OrElse doDna Is Nothing OrElse doDna.Value.Date < od.Value.Date,
                  CObj(DBNull.Value), CObj(CInt((doDna.Value.Date - od.Value.Date).TotalDays)))

    End Function

    Public Shared Function Vytvor(ByVal data As FenrevelAnalytikaData, ByVal f As FenrevelAnalytikaFilter,
                                 ByVal p As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok

        ' This check runs before any view is dispatched, so every view needs the linked data
        ' loaded.
        If Not data.ObchodNacitany Then
            Throw New ArgumentException("Pre obchodný tok načítajte spoločné ponuky, objednávky a FA / DL aj s dátovanými väzbami.")
        End If

        ' This view is dispatched before the source check because it requires the FENREVEL sale
        ' source instead.
        If p = FenrevelAnalytikaPohlad.DodaneNevyfakturovane Then
            Return Dodane(data, f)
        End If

        ' Only reached for the two flow views, which start from offers or received orders.
        If f.Zdroj <> FenrevelAnalytikaZdroj.CenovePonuky AndAlso f.Zdroj <> FenrevelAnalytikaZdroj.ObjednavkyPrijate Then
            Throw New ArgumentException("Obchodný tok používa cenové ponuky alebo prijaté objednávky.")
        End If

        ' The progression table is returned directly for PriebehObchodu and is also the only input
        ' for the cohort table below.
        Dim obchod = Priebeh(data, f)

        If p = FenrevelAnalytikaPohlad.PriebehObchodu Then
            Return obchod
        End If

        Dim vysl = FenrevelAnalytikaTabulky.Vytvor("Úspešnosť obchodných kohort",
                                              "Obdobie", GetType(Date), "Ponuky / objednávky", GetType(Integer),
                                              "S objednávkou", GetType(Integer), "S dodaním", GetType(Integer),
                                              "S fakturáciou", GetType(Integer), "Konverzia do fakturácie %", GetType(Decimal),
                                              "Bez dostupnej nadväznosti", GetType(Integer), "Hodnota kohorty", GetType(Decimal),
                                              "Doklady s nejasnou fakturáciou", GetType(Integer))
        vysl.GrafArgument = "Obdobie"

        ' Each progression row is bucketed by the period start of its "Dátum začiatku" under
        ' f.Clenenie, and buckets are emitted in ascending date order.
        For Each g In obchod.Tabulka.Rows.Cast(Of DataRow)().
                            GroupBy(Function(row) FenrevelAnalytikaVypocty.ZaciatokObdobia(CDate(row("Dátum začiatku")), f.Clenenie)).
                            OrderBy(Function(x) x.Key)

            ' Counts starting documents that have at least one invoice, not invoices. Rows with
            ' Faktúry 0, 3, 1, 0 give zacal 2 out of 4, even though 4 invoices exist.
            Dim zacal = g.Count(Function(row) CInt(row("Faktúry")) > 0)

            ' The period start formatted yyyyMMdd is the row key. The row's details join the
            ' detail sets of its progression rows, looked up by their _Kluc. "Bez dostupnej
            ' nadväznosti" counts rows whose follow-up count is zero.
            FenrevelAnalytikaTabulky.Pridaj(vysl, g.Key.ToString("yyyyMMdd"), g.SelectMany(Function(row) obchod.Detaily(CStr(row("_Kluc")))),
                                       g.Key, g.Count(), g.Count(Function(row) Not row.IsNull("Prvá objednávka")),
                                       g.Count(Function(row) CInt(row("Dodacie listy")) > 0), zacal,
                                       FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(CDec(zacal), CDec(g.Count()))),
                                       g.Count(Function(row) CInt(row("Nadväzujúce doklady")) = 0),
                                       g.Sum(Function(row) CDec(row("Hodnota začiatku"))),
                                       g.Count(Function(row) CInt(row("FA bez dátumu vystavenia")) > 0))
        Next

        ' Adds to the progression note, so the cohort table also carries its caveats.
        vysl.Poznamka = obchod.Poznamka & " Konverzia počíta podiel začínajúcich dokladov s preukázanou nadväzujúcou FA, nie podiel počtu faktúr. Hodnoty etáp sa nesčítavajú ako ďalšie tržby."

        Return vysl

    End Function

    ''' <summary>
    ''' Builds one row per document that owns filtered items. Value is summed only from those items,
    ''' while stage, dates and counts come from the document's linked follow-up documents.
    ''' </summary>
    Private Shared Function Priebeh(ByVal data As FenrevelAnalytikaData, ByVal f As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok

        Dim vysl = FenrevelAnalytikaTabulky.Vytvor("Priebeh obchodných dokladov",
                                              "Skupina", GetType(String), "Partner", GetType(String),
                                              "Dátum začiatku", GetType(Date), "Prvá objednávka", GetType(Date), "Prvé dodanie", GetType(Date),
                                              "Prvá fakturácia", GetType(Date), "Začiatok → objednávka dní", GetType(Integer),
                                              "Objednávka → dodanie dní", GetType(Integer), "Dodanie → fakturácia dní", GetType(Integer),
                                              "Vek bez nadväznosti dní", GetType(Integer), "Nadväzujúce doklady", GetType(Integer),
                                              "Dodacie listy", GetType(Integer), "Faktúry", GetType(Integer), "Hodnota začiatku", GetType(Decimal),
                                              "Objednané množstvo", GetType(Decimal), "Dodané podľa väzieb DL", GetType(Decimal),
                                              "Zostáva podľa DL", GetType(Decimal), "Vybavenie podľa DL %", GetType(Decimal),
                                              "MJ", GetType(String), "FA bez dátumu vystavenia", GetType(Integer),
                                              "Stav dokladu", GetType(String), "Aktuálna etapa podľa väzieb", GetType(String),
                                              "Dni od poslednej etapy", GetType(Integer), "Poznámka", GetType(String))

        ' The filtered items are grouped by document below. A document appears only if at least
        ' one of its items passes the filter.
        Dim vstupneKluce = FenrevelAnalytikaVypocty.Vyber(data, f)
        ' Delivered DL items of FENREVEL sales up to the cut-off, keyed by the order item they are
        ' linked to.
        Dim dodaneDL = data.Polozky.Where(Function(x) x.Doklad.Zdroj = FenrevelAnalytikaZdroj.Predaj AndAlso x.Doklad.DL AndAlso
                                                      x.Doklad.Datum <= data.ObchodKuDnu).
                                    ToLookup(Function(x) x.PolozkaOPFOid)
        ' Indexes every loaded item by its document key, so the items of each follow-up document
        ' can be attached as row details.
        Dim evidenciaFakturacie = data.Polozky.ToLookup(Function(x) x.Doklad.Kluc)
        ' Received-order items that also pass the product, warehouse and contract filters, indexed
        ' by order Oid. When the source is offers, ordered and delivered quantities therefore
        ' reflect only filtered products.
        Dim objednavkovePodklad = data.Polozky.Where(Function(x) x.Doklad.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate AndAlso
                                                                 FenrevelAnalytikaVypocty.ZodpovedaProdukt(f, x.KatalogOid, x.ProduktKluc, x.MJ) AndAlso
                                                                 FenrevelAnalytikaTabulky.Obsahuje(x.Kod & " " & x.Produkt, f.Produkt) AndAlso
                                                                 FenrevelAnalytikaTabulky.Obsahuje(x.Sklad, f.Sklad) AndAlso
                                                                 (f.SkladOids.Count = 0 OrElse f.SkladOids.Contains(x.SkladOid)) AndAlso
                                                                 FenrevelAnalytikaTabulky.Obsahuje(x.Zakazka, f.Zakazka) AndAlso
                                                                 (f.ZakazkaOids.Count = 0 OrElse f.ZakazkaOids.Contains(x.ZakazkaOid))).
                                               ToLookup(Function(x) x.Doklad.Oid)

        For Each g In vstupneKluce.GroupBy(Function(x) x.Doklad)
            Dim d = g.Key
            ' A follow-up document reached through more than one link is kept once, by Kluc, so it
            ' is not counted twice.
            Dim navazujuce = d.NadvazujuceDoklady.GroupBy(Function(x) x.Kluc).Select(Function(x) x.First()).ToList()
            ' Orders and DLs are cut off by their document date, and invoices by issue date
            ' through FakturaKDatumu.
            Dim objednavky = navazujuce.Where(Function(x) x.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate AndAlso
                                                          x.Datum <= data.ObchodKuDnu).ToList()
            Dim dlDoklady = navazujuce.Where(Function(x) x.DL AndAlso x.Datum <= data.ObchodKuDnu).ToList()
            Dim fakturyDoklady = navazujuce.Where(Function(x) FenrevelAnalytikaObchod.FakturaKDatumu(x, data.ObchodKuDnu)).ToList()

            ' When the source is received orders, the starting document is itself the order, so
            ' its own date is the first order. For offers, the earliest linked order up to the
            ' cut-off is used.
            Dim prvaObjednavka As Date? = If(f.Zdroj <> FenrevelAnalytikaZdroj.ObjednavkyPrijate,
                                             PrvyDatum(objednavky.Select(Function(x) x.Datum)), New Date?(d.Datum.Date))
            Dim prveDodanie As Date? = PrvyDatum(dlDoklady.Select(Function(x) x.Datum))
            Dim prvaFakturacia As Date? = PrvyDatum(fakturyDoklady.Select(Function(x) x.DatumVystavenia.Value))
            ' Quantity items follow the same split. Offers use the filtered items of their linked
            ' orders, deduplicated; orders use their own filtered items.
            Dim objednavkovePolozky = If(f.Zdroj <> FenrevelAnalytikaZdroj.ObjednavkyPrijate,
                                         objednavky.SelectMany(Function(x) objednavkovePodklad(x.Oid)).Distinct().ToList(),
                                         g.ToList())
            Dim mjObjednavok = objednavkovePolozky.Select(Function(x) x.MJ).Distinct().ToList()
            ' Quantities are only comparable under one unit. Items in two units, or no items at
            ' all, leave every quantity column DBNull and MJ empty.
            Dim spolocnaMJ = objednavkovePolozky.Count > 0 AndAlso mjObjednavok.Count = 1
            ' Negative order quantities count as zero toward the ordered total.
            Dim mnozstvo = objednavkovePolozky.Sum(Function(x) Math.Max(0D, x.Mnozstvo))
            ' Takes the delivered DL items linked to each order item, keeping only those with the
            ' same product key and unit. Distinct stops a DL item reached twice from being summed
            ' twice.
            Dim dodaneDetaily = objednavkovePolozky.SelectMany(Function(x) dodaneDL(x.Oid).Where(Function(a) a.ProduktKluc = x.ProduktKluc AndAlso a.MJ = x.MJ)).
                                                    Distinct().ToList()
            ' Net delivery is issue minus receipt, so a return on a linked DL lowers the delivered
            ' quantity.
            Dim dodanaUDL = dodaneDetaily.Sum(Function(x) x.Vydaj - x.Prijem)
            ' This count uses each follow-up's document date, including for invoices. It can
            ' therefore differ from the invoice count, which uses issue date.
            Dim pocetNavazujucich = navazujuce.AsEnumerable.Count(Function(x) x.Datum <= data.ObchodKuDnu)
            ' Counts linked FAs with no issue date, with no cut-off applied, because their timing
            ' cannot be judged.
            Dim pocetFA = navazujuce.AsEnumerable.Count(Function(x) x.FA AndAlso Not x.DatumVystavenia.HasValue)
            Dim poznamka = If(pocetNavazujucich = 0, "Bez dostupnej väzby; nejde automaticky o prehratý obchod.",
                              "Preukázané dostupné väzby; stav nadväznosti nie je historický audit.")

            If Not spolocnaMJ Then
                poznamka &= " Množstvo nie je spoločná jednotka alebo chýbajú objednávkové položky."
            End If

            ' A DL is linked to the document header but no delivered item matched an order item by
            ' product and unit.
            If dodaneDetaily.Count = 0 AndAlso dlDoklady.Count > 0 Then
                poznamka &= " Väzba DL na hlavičku nepreukazuje dodanie konkrétnej položky."
            End If

            ' Stages are checked in priority order, and partial delivery wins even over invoicing.
            ' For example, ordered 10, delivered 4 with an invoice present gives "Čiastočné
            ' dodanie podľa DL". Partial delivery needs a common unit and a delivery strictly
            ' between 0 and the ordered amount.
            Dim aktualnaEtapa = If(spolocnaMJ AndAlso dodanaUDL > 0D AndAlso dodanaUDL < mnozstvo,
                                   "Čiastočné dodanie podľa DL",
                                   If(fakturyDoklady.Count > 0, "Fakturované podľa dostupných väzieb",
                                      If(dlDoklady.Count > 0, "Dodané; bez dostupnej fakturácie",
                                         If(prvaObjednavka IsNot Nothing, "Objednávka; bez dostupného dodania",
                                            "Ponuka; bez dostupnej nadväznosti"))))
            ' Takes the latest of the start, order, DL and invoice dates that are not after the
            ' cut-off. If the start itself is after the cut-off, the fallback start date makes Dni
            ' below return DBNull.
            Dim poslednaUdalost = (New Date() {d.Datum.Date}).Concat(objednavky.Select(Function(x) x.Datum.Date)).
                                      Concat(dlDoklady.Select(Function(x) x.Datum.Date)).
                                      Concat(fakturyDoklady.Select(Function(x) x.DatumVystavenia.Value.Date)).
                                      Where(Function(x) x <= data.ObchodKuDnu).DefaultIfEmpty(d.Datum.Date).Max()

            ' Ageing without follow-ups is filled only when no follow-up exists, and is clamped at
            ' zero. "Zostáva podľa DL" is clamped at zero, so over-delivery shows 0. The values
            ' after the detail sequence follow the column order declared above.
            FenrevelAnalytikaTabulky.Pridaj(vysl, d.Kluc,
                                       g.Concat(objednavkovePolozky).Concat(dodaneDetaily).Concat(
                                           navazujuce.SelectMany(Function(x) evidenciaFakturacie(x.Kluc))),
                                       d.Cislo, d.Partner, d.Datum, DatumDb(prvaObjednavka), DatumDb(prveDodanie),
                                       DatumDb(prvaFakturacia), Dni(d.Datum, prvaObjednavka), Dni(prvaObjednavka, prveDodanie),
                                       Dni(prveDodanie, prvaFakturacia),
                                       If(pocetNavazujucich = 0, CObj(Math.Max(0, CInt((data.ObchodKuDnu - d.Datum.Date).TotalDays))), CObj(DBNull.Value)),
                                       pocetNavazujucich, dlDoklady.Count, fakturyDoklady.Count, g.Sum(Function(x) x.Hodnota),
                                       If(spolocnaMJ, CObj(mnozstvo), CObj(DBNull.Value)),
                                       If(spolocnaMJ, CObj(dodanaUDL), CObj(DBNull.Value)),
                                       If(spolocnaMJ, CObj(Math.Max(0D, mnozstvo - dodanaUDL)), CObj(DBNull.Value)),
                                       If(spolocnaMJ,
                                          CObj(FenrevelAnalytikaTabulky.Db(FenrevelAnalytikaVypocty.Percento(dodanaUDL, mnozstvo))),
                                          CObj(DBNull.Value)),
                                       If(spolocnaMJ, mjObjednavok(0), String.Empty), pocetFA, d.Stav, aktualnaEtapa,
                                       Dni(poslednaUdalost, data.ObchodKuDnu), poznamka)
        Next

        ' The note embeds the actual cut-off date, formatted dd.MM.yyyy.
        vysl.Poznamka = "Kohorta začína ponukou / objednávkou vo vybranom období, nadväznosti sa sledujú do " &
            data.ObchodKuDnu.ToString("dd.MM.yyyy") & ". FA používa dátum vystavenia, DL dátum skladového pohybu. " &
            "Pri neznámom dátume alebo zápornom poradí sú lehoty prázdne. Priama FA z CP aj FA cez OBJ sa deduplikujú podľa roka a Oid. " &
            "Dodané množstvo vychádza z PolozkaOPF a produktu/MJ na DL; ručné korekcie objednávok sa nepovažujú za datované dodanie. " &
            "Neprítomná / neprístupná väzba nie je dôkaz straty ponuky. Etapa a konverzia patria hlavičke začínajúceho dokladu aj pri " &
            "produktovom filtri; nejde o potvrdenie fakturácie každého ponúknutého produktu. Bez DL nemožno týmto percentom " &
            "hodnotiť vybavenie služieb."

        Return vysl

    End Function

    ''' <summary>
    ''' Returns the quantity proven invoiced by kuDnu together with a reason text. Nothing means
    ''' undetermined and 0 means no proven invoicing. Checks run in this order: the DL is itself an
    ''' FA, then a document-level collective FA, then an item-level link.
    ''' </summary>
    Public Shared Function Fakturovane(ByVal p As FenrevelAnalytikaPolozka, ByVal kuDnu As Date,
                                       ByVal zdielanaPolozka As Boolean) As Tuple(Of Decimal?, String)
        ' The net DL quantity, issue minus receipt, which may be negative for returns.
        Dim objednane = p.Vydaj - p.Prijem

        ' A combined FA/DL document invoices its full quantity once. Otherwise it is undetermined
        ' without an issue date, or 0 when issued after kuDnu.
        If p.Doklad.FA Then
            If FakturaKDatumu(p.Doklad, kuDnu) Then
                Return Tuple.Create(Of Decimal?, String)(objednane, "Kombinovaná FA / DL")
            End If
            Return If(p.Doklad.DatumVystavenia Is Nothing,
                      Tuple.Create(Of Decimal?, String)(Nothing, "FA bez dátumu vystavenia"),
                      Tuple.Create(Of Decimal?, String)(0D, "FA vystavená až po dátume stavu"))
        End If

        ' A document-level collective FA covers the whole DL quantity. A missing link target, or a
        ' linked document that is not an FA, is reported as undetermined rather than as 0.
        If p.Doklad.ZbernaFaOid <> Nothing Then
            If p.Doklad.ZbernaFa Is Nothing Then
                Return Tuple.Create(Of Decimal?, String)(Nothing, "Zberná FA nie je dostupná")
            ElseIf Not p.Doklad.ZbernaFa.FA Then
                Return Tuple.Create(Of Decimal?, String)(Nothing, "Prepojený zberný doklad nie je FA")
            ElseIf FakturaKDatumu(p.Doklad.ZbernaFa, kuDnu) Then
                Return Tuple.Create(Of Decimal?, String)(objednane, "Zberná FA celého DL – väzba dokladu")
            ElseIf p.Doklad.ZbernaFa.DatumVystavenia Is Nothing Then
                Return Tuple.Create(Of Decimal?, String)(Nothing, "Zberná FA bez dátumu vystavenia")
            End If
            Return Tuple.Create(Of Decimal?, String)(0D, "Zberná FA vznikla až po dátume stavu")
        End If

        ' With no item link, 0 is returned, so the item stays listed as uninvoiced for manual
        ' checking.
        If p.ZbernaPolozkaOid = Nothing Then
            Return Tuple.Create(Of Decimal?, String)(0D, "Bez evidovanej väzby na FA; overiť prípadnú ručnú fakturáciu")
        End If
        If p.Fakturacia Is Nothing Then
            Return Tuple.Create(Of Decimal?, String)(Nothing, "Prepojená položka / FA nie je dostupná")
        End If
        ' A linked FA issued after kuDnu gives 0. A link to something not proven as an FA gives
        ' Nothing.
        If Not FakturaKDatumu(p.Fakturacia.Doklad, kuDnu) Then
            Return If(p.Fakturacia.Doklad.FA AndAlso p.Fakturacia.Doklad.DatumVystavenia IsNot Nothing,
                      Tuple.Create(Of Decimal?, String)(0D, "FA vznikla až po dátume stavu"),
                      Tuple.Create(Of Decimal?, String)(Nothing, "Prepojený doklad nie je preukázaná FA k dátumu"))
        End If

        ' A quantity cannot be assigned in these cases: the invoice item is summary, it is shared
        ' by several DL items, its product or unit differs, or the DL line is a return.
        If p.Fakturacia.Sumarna OrElse zdielanaPolozka OrElse
           p.Fakturacia.ProduktKluc <> p.ProduktKluc OrElse p.Fakturacia.MJ <> p.MJ OrElse objednane < 0D Then
            Return Tuple.Create(Of Decimal?, String)(Nothing, "Súhrnná / spoločná položka alebo vratka – množstvo nemožno prideliť k DL")
        End If

        ' The invoiced quantity is capped by the delivered amount and floored at zero. Delivered
        ' 10 with invoice item 12 gives 10; an invoice item of -3 gives 0.
        Return Tuple.Create(Of Decimal?, String)(Math.Min(objednane, Math.Max(0D, p.Fakturacia.Mnozstvo)), "Konkrétna prepojená položka FA")

    End Function

    ''' <summary>
    ''' Lists filtered FENREVEL sale DL items that are not shown to be fully invoiced as of
    ''' f.DatumDo. This differs from the progression cut-off, data.ObchodKuDnu.
    ''' </summary>
    Private Shared Function Dodane(ByVal data As FenrevelAnalytikaData, ByVal f As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        If f.Zdroj <> FenrevelAnalytikaZdroj.Predaj Then
            Throw New ArgumentException("Dodané a nefakturované položky vyžadujú predaj FENREVEL.")
        End If

        Dim vysl = FenrevelAnalytikaTabulky.Vytvor("Dodané položky a preukázaná fakturácia",
                                              "Skupina", GetType(String), "Doklad DL", GetType(String), "Partner", GetType(String),
                                              "Dodané dňa", GetType(Date), "MJ", GetType(String), "Dodané množstvo", GetType(Decimal),
                                              "Fakturované podľa väzby", GetType(Decimal), "Bez preukázanej fakturácie", GetType(Decimal),
                                              "Hodnota bez FA – podľa ceny DL", GetType(Decimal), "Dni od dodania", GetType(Integer),
                                              "Väzba fakturácie", GetType(String))
        ' Only DL documents are taken from the filtered items; other sale documents are ignored
        ' here.
        Dim dodanePolozky = FenrevelAnalytikaVypocty.Vyber(data, f).Where(Function(p) p.Doklad.DL).ToList()

        ' Collects year|invoice-item keys referenced by more than one DL item. It scans every
        ' FENREVEL sale DL item, not only the filtered ones, so sharing is still detected when the
        ' other DL item falls outside the filter.
        Dim zbernaFa = New HashSet(Of String)(data.Polozky.Where(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.Predaj AndAlso
                                                                            p.Doklad.DL AndAlso p.ZbernaPolozkaOid <> Nothing).
                                                           GroupBy(Function(p) p.Doklad.Rok & "|" & p.ZbernaPolozkaOid.ToString()).
                                                           Where(Function(g) g.Count() > 1).[Select](Function(g) g.Key))

        For Each p In dodanePolozky
            ' The shared flag is looked up with the same year|Oid key format that built zbernaFa.
            Dim ff = Fakturovane(p, f.DatumDo, zbernaFa.Contains(p.Doklad.Rok & "|" & p.ZbernaPolozkaOid.ToString()))
            Dim dodane_ = p.Vydaj - p.Prijem
            ' Stays undetermined when Fakturovane returns Nothing or the DL line is a return.
            ' Otherwise it is delivered minus invoiced, floored at zero: 10 delivered and 4
            ' invoiced gives 6.
            Dim bezFa = If(ff.Item1 Is Nothing OrElse dodane_ < 0D, CType(Nothing, Decimal?), Math.Max(0D, dodane_ - ff.Item1.Value))

            ' Fully invoiced items are skipped, while undetermined items stay in the list.
            If bezFa.HasValue AndAlso bezFa.Value = 0D Then Continue For

            ' Each row key combines the document key and the item Oid, so every DL item gets its
            ' own row. Value is uninvoiced quantity times DL price, filled only for positive
            ' deliveries. Days since delivery are clamped at zero.
            FenrevelAnalytikaTabulky.Pridaj(vysl, p.Doklad.Kluc & "|" & p.Oid.ToString(), {p},
                                       p.Kod & " " & p.Produkt, p.Doklad.Rok & " / " & p.Doklad.Cislo, p.Doklad.Partner,
                                       p.Doklad.Datum, p.MJ, dodane_, FenrevelAnalytikaTabulky.Db(ff.Item1), FenrevelAnalytikaTabulky.Db(bezFa),
                                       If(bezFa.HasValue AndAlso dodane_ > 0D, CObj(bezFa.Value * p.Cena), CObj(DBNull.Value)),
                                       Math.Max(0, CInt((f.DatumDo.Date - p.Doklad.Datum.Date).TotalDays)), ff.Item2)
        Next

        ' The note explains how each invoicing link type is treated, and that missing links do not
        ' prove that no manual invoice exists.
        vysl.Poznamka = "Položky DL v zvolenom období, fakturácia k dátumu do. Kombinovaná FA/DL sa počíta raz; zberná FA dokladu " &
            "podľa existujúceho generátora pokrýva celý zdrojový DL vrátane súhrnných položiek DPH. Pri položkovej väzbe sa " &
            "množstvo porovnáva iba pre konkrétny produkt/MJ. Spoločné, súhrnné, neprístupné a vratkové väzby zostávajú neurčené. " &
            "Bez väzby ide o kontrolný zoznam, nie dôkaz, že ručne vystavená FA neexistuje. Hodnota je odhad podľa ceny DL " &
            "bez DPH, nejde o zaúčtovanú tržbu."

        Return vysl

    End Function

End Class
