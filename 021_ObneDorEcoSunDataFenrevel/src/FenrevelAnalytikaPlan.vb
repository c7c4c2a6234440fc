' Builds monthly plan-versus-actual tables for one grouping (company, product, cost centre or
' order), plus a separate whole-budget comparison for orders. User targets live in a caller-owned
' dictionary keyed by each target's Kluc. Priprav exposes that dictionary as an editable table,
' NacitajParametre writes the edited rows back, and Vytvor reads the same dictionary to place
' plans beside summed actual items. Priprav and Vytvor both go through MesacneSkupiny, which
' expands every group over every calendar month of the filter and tags each target with a scope
' hash from Rozsah, so targets saved under other filters or permissions are not reused. Variances
' are filled only where PokrytaZakazka confirms that the loaded periods cover the compared days.
Imports System.Security.Cryptography
Imports System.Text

''' <summary>Mesačný finančný plán Obchodnej analytiky; len celý kalendárny mesiac ako cieľ.</summary>
Public NotInheritable Class FenrevelAnalytikaPlan
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Vytvor handles both of these views: PlanZakaziek goes to Zakazky and PlanSkutocnost takes
    ''' the monthly path.
    ''' </summary>
    Public Shared Function JePohlad(p As FenrevelAnalytikaPohlad) As Boolean
        Return p = FenrevelAnalytikaPohlad.PlanSkutocnost OrElse p = FenrevelAnalytikaPohlad.PlanZakaziek
    End Function

    ''' <summary>
    ''' Returns a 64-character uppercase hex SHA-256 fingerprint of every filter dimension except
    ''' the grouped one, plus the permission signature. Targets stored under one fingerprint are
    ''' only offered again under an identical filter scope. The date range is not hashed, so the
    ''' same scope matches across periods.
    ''' </summary>
    Public Shared Function Rozsah(f As FenrevelAnalytikaFilter, skupina As FenrevelAnalytikaPlanSkupina, Optional podpisPrav As String = "") As String
        Dim s As FenrevelAnalytikaFilter = f.PreZdroj(f.Zdroj)
        ' Clearing the grouped dimension lets one fingerprint cover all members of the group. For
        ' example, with grouping by cost centre, choosing a different centre does not change the
        ' hash. For Firma nothing is cleared, so every filter counts.
        If skupina = FenrevelAnalytikaPlanSkupina.Produkt Then
            s.Produkt = String.Empty
            s.KatalogOid = Guid.Empty
            s.KatalogOids.Clear()
            s.ProduktoveKluce.Clear()
            s.MJ = String.Empty
        ElseIf skupina = FenrevelAnalytikaPlanSkupina.Stredisko Then
            s.Stredisko = String.Empty
            s.StrediskoOids.Clear()
        ElseIf skupina = FenrevelAnalytikaPlanSkupina.Zakazka Then
            s.Zakazka = String.Empty
            s.ZakazkaOids.Clear()
        End If
        ' Text fields are trimmed and upper-cased invariantly, so case or padding differences do
        ' not split a scope.
        Dim parts As New List(Of String)(New String() {s.Produkt, s.Partner, s.Sklad, s.Stredisko, s.Zakazka, s.MJ}.Select(Function(x) If(x, String.Empty).Trim.ToUpperInvariant))
        parts.Add(If(podpisPrav, String.Empty))
        parts.Add(s.KatalogOid.ToString)
        ' Each set is tagged with its own prefix and sorted ordinally, so the same members in a
        ' different order give the same hash, and equal values in different sets cannot collide.
        parts.AddRange(s.KatalogOids.Select(Function(x) "K:" & x.ToString).OrderBy(Function(x) x, StringComparer.Ordinal))
        parts.AddRange(s.ProduktoveKluce.Select(Function(x) "P:" & x).OrderBy(Function(x) x, StringComparer.Ordinal))
        parts.AddRange(s.PartnerKluce.Select(Function(x) "O:" & x).OrderBy(Function(x) x, StringComparer.Ordinal))
        parts.AddRange(s.SkladOids.Select(Function(x) "S:" & x.ToString).OrderBy(Function(x) x, StringComparer.Ordinal))
        parts.AddRange(s.StrediskoOids.Select(Function(x) "H:" & x.ToString).OrderBy(Function(x) x, StringComparer.Ordinal))
        parts.AddRange(s.ZakazkaOids.Select(Function(x) "Z:" & x.ToString).OrderBy(Function(x) x, StringComparer.Ordinal))
        parts.AddRange(s.DokladKluce.Select(Function(x) "D:" & x).OrderBy(Function(x) x, StringComparer.Ordinal))
        ' Each part is written as its length, a colon and the text, which keeps the concatenation
        ' unambiguous: "AB" followed by "C" gives "2:AB1:C", but "A" followed by "BC" gives
        ' "1:A2:BC".
        Dim d As String = String.Concat(parts.Select(Function(x) x.Length.ToString(Globalization.CultureInfo.InvariantCulture) & ":" & x))
        Using sha As SHA256 = SHA256.Create()
            ' BitConverter yields dash-separated uppercase pairs; removing the dashes leaves 64
            ' hex characters for the 32 hash bytes.
            Return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(d))).Replace("-", String.Empty)
        End Using
    End Function

    ''' <summary>
    ''' Returns the monthly target rows (months outer, groups inner), with cached plan values copied
    ''' in, together with the actual items grouped by the Kluc of the target built for each item's
    ''' document month. A group comes either from an item in the actual range or from a cached
    ''' target that still matches the filter.
    ''' </summary>
    Private Shared Function MesacneSkupiny(data As FenrevelAnalytikaData, f As FenrevelAnalytikaFilter, skupina As FenrevelAnalytikaPlanSkupina, cache As IDictionary(Of String, FenrevelAnalytikaMesacnyCiel)) As Tuple(Of List(Of FenrevelAnalytikaMesacnyCiel), ILookup(Of String, FenrevelAnalytikaPolozka))
        ' A probe target for the first month is validated with Over before any data is read, so
        ' whatever Over rejects for this month, source and group surfaces early.
        Dim vzor As New FenrevelAnalytikaMesacnyCiel With {.Obdobie = New Date(f.DatumOd.Year, f.DatumOd.Month, 1), .Zdroj = f.Zdroj, .Skupina = skupina, .Identita = "kontrola"}
        vzor.Over
        Dim rozsahPlan As String = Rozsah(f, skupina, data.PodpisPrav)
        Dim filterSkutocnost As FenrevelAnalytikaFilter = f.PreZdroj(f.Zdroj)
        ' A load date with a year after 1900 counts as set, and actuals are capped at it. For
        ' example, with the filter ending at month end and data loaded on the 15th, items are
        ' selected only through the 15th.
        If data.NacitaneKedy.Year > 1900 AndAlso filterSkutocnost.DatumDo.Date > data.NacitaneKedy.Date Then filterSkutocnost.DatumDo = data.NacitaneKedy.Date
        'Potrebujeme len polozky, ktore su v celkovom rozsahu; mesacny predpoklad plati pre skupinu vo vsetkych mesiacoch.
        Dim polozky As List(Of FenrevelAnalytikaPolozka) = If(filterSkutocnost.DatumDo.Date >= filterSkutocnost.DatumOd.Date, FenrevelAnalytikaVypocty.Vyber(data, filterSkutocnost), New List(Of FenrevelAnalytikaPolozka)())
        Dim ciele As New Dictionary(Of String, FenrevelAnalytikaMesacnyCiel)
        Dim polozkyCiel As New List(Of KeyValuePair(Of String, FenrevelAnalytikaPolozka))
        'Vždy zobraz používateľský cieľ firmy, aj keď ešte nie sú položky
        If skupina = FenrevelAnalytikaPlanSkupina.Firma Then ciele("firma") = New FenrevelAnalytikaMesacnyCiel With {.Identita = "firma", .Nazov = "Dostupný výber firmy"}
        For Each p As FenrevelAnalytikaPolozka In polozky
            ' The identity is "firma", the cost-centre Oid, the order Oid or the product key,
            ' depending on the group. Later items with the same identity overwrite the stored
            ' target, so the last item's name and Oid win.
            Dim kluc As String = If(skupina = FenrevelAnalytikaPlanSkupina.Firma, "firma", If(skupina = FenrevelAnalytikaPlanSkupina.Stredisko, p.Doklad.StrediskoOid.ToString, If(skupina = FenrevelAnalytikaPlanSkupina.Zakazka, p.ZakazkaOid.ToString, p.ProduktKluc)))
            Dim nazov As String = If(skupina = FenrevelAnalytikaPlanSkupina.Firma, "Dostupný výber firmy", If(skupina = FenrevelAnalytikaPlanSkupina.Stredisko, (If(String.IsNullOrWhiteSpace(p.Doklad.Stredisko), "Bez HS", p.Doklad.Stredisko)), If(skupina = FenrevelAnalytikaPlanSkupina.Zakazka, (If(String.IsNullOrWhiteSpace(p.Zakazka), "Bez priradenej zákazky", p.Zakazka)), p.Kod & " " & p.Produkt)))
            Dim ciel As FenrevelAnalytikaMesacnyCiel = New FenrevelAnalytikaMesacnyCiel With {.Obdobie = New Date(p.Doklad.Datum.Year, p.Doklad.Datum.Month, 1), .Zdroj = f.Zdroj, .Skupina = skupina, .Rozsah = rozsahPlan, .Identita = kluc, .Nazov = nazov, .Oid = If(skupina = FenrevelAnalytikaPlanSkupina.Stredisko, p.Doklad.StrediskoOid, If(skupina = FenrevelAnalytikaPlanSkupina.Zakazka, p.ZakazkaOid, p.KatalogOid)), .ProduktKluc = If(skupina = FenrevelAnalytikaPlanSkupina.Produkt, p.ProduktKluc, String.Empty), .MJ = If(skupina = FenrevelAnalytikaPlanSkupina.Produkt, p.MJ, String.Empty)}
            ciele(kluc) = ciel
            ' Items are filed under the month-specific Kluc; Vytvor later fetches them by each
            ' monthly row's Kluc, so an item counts only in the row whose key matches.
            polozkyCiel.Add(New KeyValuePair(Of String, FenrevelAnalytikaPolozka)(ciel.Kluc, p))
        Next
        'Uložený cieľ zostáva viditeľný aj vtedy, keď skupina nemá v rozsahu žiadne položky.
        For Each uloha As FenrevelAnalytikaMesacnyCiel In cache.Values.Where(Function(x) x.Skupina = skupina AndAlso x.Zdroj = f.Zdroj AndAlso x.Rozsah = rozsahPlan)
            ' Groups already found in the actual items take precedence over cached entries.
            If ciele.ContainsKey(uloha.Identita) Then Continue For
            Dim rovnaTematickySkup As Boolean = True
            'Cieľ produktu sa zobrazí iba pri rovnakom kóde/identite so súčasne zadaným produktovým filtrom.
            If skupina = FenrevelAnalytikaPlanSkupina.Produkt Then rovnaTematickySkup = FenrevelAnalytikaVypocty.ZodpovedaProdukt(f, uloha.Oid, uloha.ProduktKluc, uloha.MJ) AndAlso FenrevelAnalytikaTabulky.Obsahuje(uloha.Nazov, f.Produkt)
            'Cieľ strediska sa zobrazí iba pri zhode so súčasným HS filtrom.
            If skupina = FenrevelAnalytikaPlanSkupina.Stredisko Then rovnaTematickySkup = (f.StrediskoOids.Count = 0 OrElse f.StrediskoOids.Contains(uloha.Oid)) AndAlso FenrevelAnalytikaTabulky.Obsahuje(uloha.Nazov, f.Stredisko)
            'Cieľ zákazky sa zobrazí iba pri zhode so súčasným filtrom zákazky.
            If skupina = FenrevelAnalytikaPlanSkupina.Zakazka Then rovnaTematickySkup = (f.ZakazkaOids.Count = 0 OrElse f.ZakazkaOids.Contains(uloha.Oid)) AndAlso FenrevelAnalytikaTabulky.Obsahuje(uloha.Nazov, f.Zakazka)
            ' For Firma the flag stays True, so every cached company target in this scope is
            ' shown.
            If rovnaTematickySkup Then ciele(uloha.Identita) = uloha
        Next

        'Každý mesiac obdobia a každá skupina tvoria samostatný riadok plánu.
        If CLng((f.DatumDo.Year - f.DatumOd.Year) * 12 + f.DatumDo.Month - f.DatumOd.Month + 1) * ciele.Count > 50000L Then Throw New ArgumentException("Plán má viac ako 50 000 mesačných skupín. Zúžte obdobie alebo produkt / HS / zákazku.")
        Dim vysledok As New List(Of FenrevelAnalytikaMesacnyCiel)
        Dim dat As Date = New Date(f.DatumOd.Year, f.DatumOd.Month, 1)
        ' Months run to the unclamped filter end, so months after the load date still get plan
        ' rows.
        Do While dat <= f.DatumDo.Date
            For Each ctl In ciele.Values
                Dim m As New FenrevelAnalytikaMesacnyCiel With {.Obdobie = dat, .Zdroj = f.Zdroj, .Skupina = skupina, .Rozsah = rozsahPlan, .Identita = ctl.Identita, .Nazov = ctl.Nazov, .Oid = ctl.Oid, .ProduktKluc = ctl.ProduktKluc, .MJ = ctl.MJ}
                ' A stored target copies all three plan values; a field missing in the cache stays
                ' empty, and empty is not treated as zero.
                If cache.ContainsKey(m.Kluc) Then Dim u = cache(m.Kluc) : m.Trzby = u.Trzby : m.Marza = u.Marza : m.Naklady = u.Naklady
                vysledok.Add(m)
            Next
            dat = dat.AddMonths(1)
        Loop
        ' The lookup returns an empty sequence for a Kluc with no items, so rows without actuals
        ' sum to zero downstream.
        Return Tuple.Create(vysledok, polozkyCiel.ToLookup(Function(x) x.Key, Function(x) x.Value))
    End Function

    ''' <summary>
    ''' Builds the editable target grid: one row per month and group, with hidden identity columns
    ''' that NacitajParametre needs to rebuild each target.
    ''' </summary>
    Public Shared Function Priprav(data As FenrevelAnalytikaData, f As FenrevelAnalytikaFilter, skupina As FenrevelAnalytikaPlanSkupina, cache As IDictionary(Of String, FenrevelAnalytikaMesacnyCiel)) As DataTable
        Dim t As DataTable = FenrevelAnalytikaTabulky.Vytvor("Mesačné ciele", New Object() {"_Zdroj", GetType(Integer), "_Skupina", GetType(Integer), "_Identita", GetType(String), "_Rozsah", GetType(String), "_Oid", GetType(Guid), "_ProduktKluc", GetType(String), "Obdobie", GetType(Date), "Skupina", GetType(String), "MJ", GetType(String), "Plán tržieb / výnosov", GetType(Decimal), "Plán marže / výsledku", GetType(Decimal), "Plán nákladov", GetType(Decimal)}).Tabulka
        ' Rows.Add passes Kluc before the twelve listed columns, so the table from
        ' FenrevelAnalytikaTabulky.Vytvor must start with _Kluc. With that column as primary key,
        ' a duplicate Kluc makes Rows.Add throw.
        t.PrimaryKey = {t.Columns("_Kluc")}
        For Each m As FenrevelAnalytikaMesacnyCiel In MesacneSkupiny(data, f, skupina, cache).Item1
            t.Rows.Add(m.Kluc, CInt(m.Zdroj), CInt(m.Skupina), m.Identita, m.Rozsah, m.Oid, m.ProduktKluc, m.Obdobie, m.Nazov, m.MJ, FenrevelAnalytikaTabulky.Db(m.Trzby), FenrevelAnalytikaTabulky.Db(m.Marza), FenrevelAnalytikaTabulky.Db(m.Naklady))
        Next
        Return t
    End Function

    ''' <summary>
    ''' Reads an edited grid back into the cache. Every row is parsed and checked before the cache
    ''' changes, so one bad row leaves the cache as it was.
    ''' </summary>
    Public Shared Sub NacitajParametre(t As DataTable, cache As IDictionary(Of String, FenrevelAnalytikaMesacnyCiel))
        Dim zoznam As New List(Of FenrevelAnalytikaMesacnyCiel)
        For Each r As DataRow In t.Rows
            Dim m As New FenrevelAnalytikaMesacnyCiel With {.Zdroj = CType(r("_Zdroj"), FenrevelAnalytikaZdroj), .Skupina = CType(r("_Skupina"), FenrevelAnalytikaPlanSkupina), .Identita = CStr(r("_Identita")), .Rozsah = CStr(r("_Rozsah")), .Oid = If(r("_Oid") Is Nothing, Nothing, CType(r("_Oid"), Guid)), .ProduktKluc = CStr(r("_ProduktKluc")), .MJ = CStr(r("MJ")), .Obdobie = CDate(r("Obdobie")), .Nazov = CStr(r("Skupina")), .Trzby = If(r.IsNull("Plán tržieb / výnosov"), CType(Nothing, Decimal?), CDec(r("Plán tržieb / výnosov"))), .Marza = If(r.IsNull("Plán marže / výsledku"), CType(Nothing, Decimal?), CDec(r("Plán marže / výsledku"))), .Naklady = If(r.IsNull("Plán nákladov"), CType(Nothing, Decimal?), CDec(r("Plán nákladov")))}
            ' Validation runs on the rebuilt target, so values Over rejects stop the whole import.
            m.Over()
            ' The key is recomputed from the row's own fields and must equal the stored _Kluc;
            ' editing hidden or identifying columns therefore fails instead of silently moving a
            ' target.
            If m.Kluc <> CStr(r("_Kluc")) Then Throw New ArgumentException("Identita cieľa sa zmenila.")
            zoznam.Add(m)
        Next
        For Each m As FenrevelAnalytikaMesacnyCiel In zoznam
            ' A row with any plan value replaces the cached target. A row with all three values
            ' empty removes it, so clearing cells deletes the target rather than storing zeros.
            If m.Trzby IsNot Nothing OrElse m.Marza IsNot Nothing OrElse m.Naklady IsNot Nothing Then cache(m.Kluc) = m Else cache.Remove(m.Kluc)
        Next
    End Sub

    ''' <summary>
    ''' Actual minus plan: actual 120 against plan 100 gives 20. With no plan the cell stays DBNull.
    ''' </summary>
    Private Shared Function Odchylka(skutocnost As Decimal, plan As Decimal?) As Object
        Return If(plan.HasValue, CObj(skutocnost - plan.Value), DBNull.Value)
    End Function

    ''' <summary>
    ''' The variance is divided by the absolute plan, so the sign follows the variance. For example,
    ''' actual 120 against plan 100 gives 20, and actual -30 against plan -50 gives (20 / 50) × 100
    ''' = 40. A zero or missing plan gives DBNull.
    ''' </summary>
    Private Shared Function OdchylkaPercent(skutocnost As Decimal, plan As Decimal?) As Object
        Return If(plan.HasValue AndAlso plan.Value <> 0D, CObj((skutocnost - plan.Value) / Math.Abs(plan.Value) * 100D), DBNull.Value)
    End Function

    Public Shared Function Vytvor(data As FenrevelAnalytikaData, f As FenrevelAnalytikaFilter, p As FenrevelAnalytikaPohlad, Optional skupina As FenrevelAnalytikaPlanSkupina = FenrevelAnalytikaPlanSkupina.Firma, Optional cache As IDictionary(Of String, FenrevelAnalytikaMesacnyCiel) = Nothing) As FenrevelAnalytikaVysledok
        If p = FenrevelAnalytikaPohlad.PlanZakaziek Then Return Zakazky(data, f)
        ' Without a caller dictionary the report still works, but shows only groups from actual
        ' items and no plan values.
        If cache Is Nothing Then cache = New Dictionary(Of String, FenrevelAnalytikaMesacnyCiel)
        Dim skupiny As Tuple(Of List(Of FenrevelAnalytikaMesacnyCiel), ILookup(Of String, FenrevelAnalytikaPolozka)) = MesacneSkupiny(data, f, skupina, cache)
        Dim v As FenrevelAnalytikaVysledok = FenrevelAnalytikaTabulky.Vytvor("Mesačný plán a dostupná skutočnosť", New Object() {"_Seria", GetType(String), "Obdobie", GetType(Date), "Skupina", GetType(String), "MJ", GetType(String), "Základ", GetType(String), "Plán tržieb / výnosov", GetType(Decimal), "Skutočné tržby / výnosy", GetType(Decimal), "Odchýlka tržieb / výnosov", GetType(Decimal), "Odchýlka tržieb / výnosov %", GetType(Decimal), "Plán marže / výsledku", GetType(Decimal), "Skutočná marža / výsledok", GetType(Decimal), "Odchýlka marže / výsledku", GetType(Decimal), "Odchýlka marže / výsledku %", GetType(Decimal), "Základ plánovanej marže", GetType(String), "Plán nákladov", GetType(Decimal), "Skutočné náklady", GetType(Decimal), "Odchýlka nákladov", GetType(Decimal), "Odchýlka nákladov %", GetType(Decimal), "Doklady", GetType(Integer), "Časť mesiaca", GetType(String), "Pokrytie skutočnosti", GetType(String)})
        v.Tabulka.Columns.Add("_PlanSkupina", GetType(Integer))
        v.Tabulka.Columns.Add("_IdentitaOid", GetType(Guid))
        v.Tabulka.Columns.Add("_ProduktKluc", GetType(String))
        v.Tabulka.Columns.Add("_MJ", GetType(String))
        v.GrafArgument = "Obdobie"
        For Each m As FenrevelAnalytikaMesacnyCiel In skupiny.Item1
            ' Items for this month and group only; the sums below are zero when the lookup has
            ' none.
            Dim polozkyPlanu As List(Of FenrevelAnalytikaPolozka) = skupiny.Item2(m.Kluc).ToList()
            Dim skutTrzby As Decimal = polozkyPlanu.Sum(Function(pp) pp.Hodnota)
            Dim skutNaklady As Decimal = polozkyPlanu.Sum(Function(pp) pp.Naklady)
            Dim skutMarza As Decimal = polozkyPlanu.Sum(Function(pp) pp.Marza)
            ' The last day with reliable data is the earlier of the load date (when set) and the
            ' filter end.
            Dim aktualneUplne As Date = If(data.NacitaneKedy.Year > 1900 AndAlso data.NacitaneKedy.Date < f.DatumDo.Date, data.NacitaneKedy.Date, f.DatumDo.Date)
            Dim dostzac As Date = If(f.DatumOd.Date <= m.Obdobie, m.Obdobie, f.DatumOd.Date)
            ' The compared window runs from the later of the filter start and the month start to
            ' the earlier of the month end and that last reliable day.
            Dim dodo As Date = If(aktualneUplne >= m.Obdobie.AddMonths(1).AddDays(-1D), m.Obdobie.AddMonths(1).AddDays(-1D), aktualneUplne)
            Dim postaciPokryte As Boolean = dodo >= dostzac
            ' PokrytaZakazka is reused with a temporary plan opened on the window start, checking
            ' that the loaded periods cover the window without gaps. Example: filter from the 10th
            ' of month one, data loaded on the 15th of month two. Month two covers the 1st through
            ' the 15th; month three has an empty window and shows no actuals.
            Dim pokrytaZakazka As Boolean = postaciPokryte AndAlso FenrevelAnalytikaPlan.PokrytaZakazka(New FenrevelAnalytikaPlanZakazky With {.DatumOtvorenia = dostzac}, data.Pokrytie, dodo)
            ' A month is complete only when the filter starts on or before its first day and
            ' reliable data reaches its last day; otherwise the full-month target is compared with
            ' partial actuals.
            Dim cast As String = If(f.DatumOd.Date <= m.Obdobie AndAlso aktualneUplne >= m.Obdobie.AddMonths(1).AddDays(-1D), "Celý vybraný mesiac", "Neúplný mesiac; cieľ je za celý mesiac")
            ' Actuals appear whenever the window is non-empty, but variances need verified
            ' coverage. The margin base reports whether a separate margin target exists, whether
            ' it is derived through EfektivnaMarza, or neither. Documents are counted by distinct
            ' document key.
            FenrevelAnalytikaTabulky.Pridaj(v, m.Kluc, polozkyPlanu, New Object() {m.Identita, m.Obdobie, m.Nazov, m.MJ, If(f.Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo, "PU – účtovné výnosy, náklady a výsledok", If(f.Zdroj = FenrevelAnalytikaZdroj.Shop, "SHOP – tržby a obchodná marža", "FENREVEL – tržby, náklad predaja a obchodná marža")), FenrevelAnalytikaTabulky.Db(m.Trzby), If(postaciPokryte, CObj(skutTrzby), DBNull.Value), If(pokrytaZakazka, Odchylka(skutTrzby, m.Trzby), DBNull.Value), If(pokrytaZakazka, OdchylkaPercent(skutTrzby, m.Trzby), DBNull.Value), FenrevelAnalytikaTabulky.Db(m.EfektivnaMarza), If(postaciPokryte, CObj(skutMarza), DBNull.Value), If(pokrytaZakazka, Odchylka(skutMarza, m.EfektivnaMarza), DBNull.Value), If(pokrytaZakazka, OdchylkaPercent(skutMarza, m.EfektivnaMarza), DBNull.Value), If(m.Marza IsNot Nothing, "Samostatný cieľ", If(m.EfektivnaMarza IsNot Nothing, "Cieľ tržieb / výnosov – cieľ nákladov", "Bez cieľa")), FenrevelAnalytikaTabulky.Db(m.Naklady), If(postaciPokryte, CObj(skutNaklady), DBNull.Value), If(pokrytaZakazka, Odchylka(skutNaklady, m.Naklady), DBNull.Value), If(pokrytaZakazka, OdchylkaPercent(skutNaklady, m.Naklady), DBNull.Value), polozkyPlanu.Select(Function(pp) pp.Doklad.Kluc).Distinct().Count(), cast, If(pokrytaZakazka, "Dostupné roky pokrývajú vybranú časť", If(postaciPokryte, "Chýba časť rokov / nie je overené pokrytie; sumy iba dostupná časť", "Obdobie ešte nezačalo; skutočnosť neurčená"))})
            ' The last row is the one Pridaj just appended; the hidden columns were added after
            ' the table was built, so they are filled here.
            Dim r As DataRow = v.Tabulka.Rows(v.Tabulka.Rows.Count - 1)
            r("_PlanSkupina") = CInt(m.Skupina)
            r("_IdentitaOid") = m.Oid
            r("_ProduktKluc") = If(m.ProduktKluc, String.Empty)
            r("_MJ") = If(m.MJ, String.Empty)
        Next
        ' Rows are added month by month, and the default view orders them by period and group
        ' name.
        v.Tabulka.DefaultView.Sort = "Obdobie ASC, Skupina ASC"
        v.Poznamka = "Mesačné ciele sú používateľské predpoklady upravené v tabuľke cieľov; nemenia schému ani obchodný / účtovný plán v databáze. Prázdny cieľ nie je nula. Ciele sa oddeľujú podľa zdroja, skupiny, ostatných dátových filtrov a rozsahu oprávnení; cieľ firmy bez filtra sa nepreberá do vybraného zákazníka alebo skladu. Marža / výsledok má samostatný cieľ alebo sa odvodí z oboch vyplnených cieľov tržieb a nákladov. Odchýlka = skutočnosť − cieľ; kladná nákladová odchýlka je prekročenie. Percento delí odchýlku absolútnou hodnotou cieľa; pri nulovom cieli zostáva prázdne. Pri chýbajúcom časovom pokrytí sa odchýlka nevyhodnotí; dostupná časť zostáva označená. Cieľ je vždy celý kalendárny mesiac; skutočnosť je len zvolená časť a dostupné doklady / roky / oprávnenia. FENREVEL / SHOP marža a náklad predaja nie sú čistým ziskom; PU je samostatný účtovný základ a nedopĺňa sa druhýkrát k FENREVEL skladovému nákladu. Produktová korekcia hlavičky zostáva nepriradená, nerozdeľuje sa svojvoľne."
        Return v
    End Function

    ''' <summary>Kontrola, či dostupné obdobia súvisle pokrývajú čas od otvorenia zákazky do zadaného dňa.</summary>
    Public Shared Function PokrytaZakazka(zakazka As FenrevelAnalytikaPlanZakazky, pokrytie As IEnumerable(Of FenrevelAnalytikaPokrytie), kuDnu As Date) As Boolean
        ' Returns False when the opening date is unknown or lies after the target day.
        If Not zakazka.DatumOtvorenia.HasValue OrElse zakazka.DatumOtvorenia.Value > kuDnu Then Return False
        Dim dostupny As Date = zakazka.DatumOtvorenia.Value.Date
        ' Walks periods by start while tracking the first uncovered day. Example: opened on day 5
        ' with periods covering days 1–10 and 11–31, checked to day 20. The first period moves the
        ' next needed day to 11, the second moves it to 32, past day 20, so the result is True. If
        ' the second period began on day 12, day 11 would be a gap and the result False.
        For Each x In pokrytie.OrderBy(Function(y) y.Od)
            ' Periods that end before the uncovered day add nothing, including overlaps that are
            ' already covered.
            If x.DoDna.Date < dostupny Then Continue For
            If x.Od.Date > dostupny Then Return False
            dostupny = x.DoDna.Date.AddDays(1D)
            ' Running out of periods before passing the target day falls through to False.
            If dostupny > kuDnu.Date Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Compares each order's whole budget with actual PU totals from opening up to the filter end,
    ''' without splitting the budget into months.
    ''' </summary>
    Private Shared Function Zakazky(data As FenrevelAnalytikaData, f As FenrevelAnalytikaFilter) As FenrevelAnalytikaVysledok
        ' The order summary must be loaded from the PU source and dated at the filter end;
        ' otherwise totals and coverage would describe a different day.
        If f.Zdroj <> FenrevelAnalytikaZdroj.Uctovnictvo OrElse Not data.PlanyZakaziekNacitane OrElse data.PlanyZakaziekDatum <> f.DatumDo.Date Then Throw New ArgumentException("Pre celkové plány zákaziek načítajte zdroj PU a zákazkový súhrn k dátumu.")
        'Samostatný plán zákazky nie je priradenie položky k produktu, skladu, partnerovi alebo vybranému účtovnému dokladu.
        If Not (String.IsNullOrWhiteSpace(f.Produkt & f.Sklad & f.Partner) AndAlso f.KatalogOid = Guid.Empty AndAlso f.KatalogOids.Count <= 0 AndAlso f.ProduktoveKluce.Count <= 0 AndAlso f.PartnerKluce.Count <= 0 AndAlso f.SkladOids.Count <= 0) OrElse f.DokladKluce.Count > 0 Then Throw New ArgumentException("Celkový plán zákazky sa nesmie porovnávať iba s produktom, skladom, partnerom alebo vybraným dokladom. Použite HS / zákazku.")
        ' Actual revenue, cost and item counts come from the loaded order totals; the PU items
        ' looked up by order are attached to rows only as details.
        Dim vykony As ILookup(Of Guid, FenrevelAnalytikaSucetZakazky) = data.SuctyZakaziek.ToLookup(Function(x) x.ZakazkaOid)
        Dim polozky As ILookup(Of Guid, FenrevelAnalytikaPolozka) = data.Polozky.Where(Function(x) x.Doklad.Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo).ToLookup(Function(x) x.ZakazkaOid)
        Dim v As FenrevelAnalytikaVysledok = FenrevelAnalytikaTabulky.Vytvor("Celkový plán zákaziek a priamo priradené PU", New Object() {"Skupina", GetType(String), "Popis", GetType(String), "HS", GetType(String), "Otvorenie", GetType(Date), "Uzavretá", GetType(Boolean), "Celkový plán výnosov", GetType(Decimal), "Celkový plán nákladov", GetType(Decimal), "Celkový plán výsledku", GetType(Decimal), "Dostupné výnosy PU", GetType(Decimal), "Dostupné náklady PU", GetType(Decimal), "Výsledok priamo priradeného PU", GetType(Decimal), "Odchýlka výnosov", GetType(Decimal), "Odchýlka nákladov", GetType(Decimal), "Odchýlka výsledku", GetType(Decimal), "Odchýlka výsledku %", GetType(Decimal), "Položky PU", GetType(Integer), "Pokrytie", GetType(String)})
        v.Tabulka.Columns.Add("_PlanSkupina", GetType(Integer))
        v.Tabulka.Columns.Add("_IdentitaOid", GetType(Guid))
        v.Tabulka.Columns.Add("_ProduktKluc", GetType(String))
        v.Tabulka.Columns.Add("_MJ", GetType(String))
        ' Plans are narrowed by the order and cost-centre Oid lists (an empty list means no
        ' restriction) and by text matches on number plus name and on centre name.
        For Each m As FenrevelAnalytikaPlanZakazky In data.PlanyZakaziek.Where(Function(x) (f.ZakazkaOids.Count = 0 OrElse f.ZakazkaOids.Contains(x.Oid)) AndAlso FenrevelAnalytikaTabulky.Obsahuje(x.Cislo & " " & x.Nazov, f.Zakazka) AndAlso (f.StrediskoOids.Count = 0 OrElse f.StrediskoOids.Contains(x.StrediskoOid)) AndAlso FenrevelAnalytikaTabulky.Obsahuje(x.Stredisko, f.Stredisko))
            Dim pV As Decimal = vykony(m.Oid).Sum(Function(x) x.Vynosy)
            Dim nV As Decimal = vykony(m.Oid).Sum(Function(x) x.Naklady)
            Dim vH As Decimal = pV - nV
            Dim pokrytie As Boolean = PokrytaZakazka(m, data.PokrytieZakaziek, f.DatumDo)
            ' Both plan figures at zero count as an unfilled plan, so no variance is computed.
            Dim maPlan As Boolean = m.VynosyPlan <> 0D OrElse m.NakladyPlan <> 0D
            Dim sP As Decimal = m.VynosyPlan - m.NakladyPlan
            ' Variances need both coverage from opening and a filled plan. Example: plan 1,000
            ' revenue and 800 cost gives 200; actual 900 and 750 gives 150, a variance of -50 and
            ' -25 %.
            FenrevelAnalytikaTabulky.Pridaj(v, m.Oid.ToString, polozky(m.Oid), New Object() {m.Cislo, m.Nazov, m.Stredisko, If(m.DatumOtvorenia.HasValue, CObj(m.DatumOtvorenia.Value), DBNull.Value), m.Uzavrete, m.VynosyPlan, m.NakladyPlan, sP, pV, nV, vH, If(pokrytie AndAlso maPlan, CObj(pV - m.VynosyPlan), DBNull.Value), If(pokrytie AndAlso maPlan, CObj(nV - m.NakladyPlan), DBNull.Value), If(pokrytie AndAlso maPlan, CObj(vH - sP), DBNull.Value), If(pokrytie AndAlso maPlan, OdchylkaPercent(vH, sP), DBNull.Value), vykony(m.Oid).Sum(Function(x) x.Polozky), If(pokrytie, "Dostupné roky od otvorenia", "Neznáme otvorenie / chýba časť rokov") & If(maPlan, "", "; predvolená nula plánu nerozlišuje nevyplnený plán")})
            ' Only the group and Oid hidden columns are set; the product key and unit stay empty
            ' for orders.
            Dim r As DataRow = v.Tabulka.Rows(v.Tabulka.Rows.Count - 1)
            r("_PlanSkupina") = CInt(FenrevelAnalytikaPlanSkupina.Zakazka)
            r("_IdentitaOid") = m.Oid
        Next
        v.Poznamka = "Plán tPripad je celkový rozpočet zákazky, neprepočítava sa na mesačný cieľ. Skutočnosť je súhrn dnes dostupných priamo označených účtovných položiek v bežných obdobiach 1–12 od prvého dostupného roka do dátumu do, aj pred dátumom od hlavného filtra. Výnosy / náklady neobsahujú nepriradenú réžiu ani nezaúčtované náklady, nejde o úplnú podnikateľskú ziskovosť zákazky. Odchýlka je vyhodnotená iba pri pokrytí od evidovaného otvorenia do dátumu; pri predvolených nulách oboch plánov sa nevymýšľa potvrdený nulový plán. Podrobnosti zobrazujú iba položky načítaného hlavného rozsahu."
        Return v
    End Function
End Class
