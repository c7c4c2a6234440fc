' Builds a per-product table that explains why sales revenue or trade margin changed between a
' previous period and a current period of one source. Vytvor checks the filter and selects the
' lines for both periods. It groups them by product key and turns each group into a Stav through
' Spocitaj. For products sold with positive quantity in both periods, Rozklad splits the change
' into volume, mix and price effects within each unit of measure. New and ended products,
' discounts, returns and other corrections get their own columns, and a control difference
' compares the explained sum with the actual change.
Option Strict On

''' <summary>
''' Rozklad zmien tržieb a obchodnej marže medzi dvoma obdobiami.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaPriciny
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns true only for the two views this class produces; Vytvor itself treats any view other
    ''' than PricinyMarze as revenue.
    ''' </summary>
    Public Shared Function JePohlad(p As FenrevelAnalytikaPohlad) As Boolean
        Return p = FenrevelAnalytikaPohlad.PricinyTrzieb OrElse p = FenrevelAnalytikaPohlad.PricinyMarze
    End Function

    ''' <summary>
    ''' Presne delí spoločnú zmenu troch činiteľov Shapleyho priemerom šiestich poradí:
    ''' Q = objem v MJ, s = podiel produktu v sortimente, p = jednotková hodnota.
    ''' </summary>
    Public Shared Function Rozklad(q0 As Decimal, q1 As Decimal, s0 As Decimal, s1 As Decimal, p0 As Decimal, p1 As Decimal) As Tuple(Of Decimal, Decimal, Decimal)
        ' Each weight averages the other two factors over the six orderings: both old (1/3), one
        ' old and one new (1/6 each), both new (1/3). The three results add up to q1*s1*p1 -
        ' q0*s0*p0, apart from Decimal rounding. Example: q goes 10→12, s stays 0.5, p goes 2→3.
        ' Volume is 2*1.25 = 2.5, mix is 0 and price is 1*5.5 = 5.5, so the total is 8 = 18 - 10.
        Dim objem = (q1 - q0) * ((s0 * p0 / 3D) + (s1 * p0 / 6D) + (s0 * p1 / 6D) + (s1 * p1 / 3D))
        Dim sortiment = (s1 - s0) * ((q0 * p0 / 3D) + (q1 * p0 / 6D) + (q0 * p1 / 6D) + (q1 * p1 / 3D))
        Dim cena = (p1 - p0) * ((q0 * s0 / 3D) + (q1 * s0 / 6D) + (q0 * s1 / 6D) + (q1 * s1 / 3D))
        Return Tuple.Create(objem, sortiment, cena)
    End Function

    ''' <summary>
    ''' Holds the aggregates of one product in one period; Vytvor's components are differences of
    ''' these fields between the two states.
    ''' </summary>
    Private Class Stav
        Public Property Polozky As New List(Of FenrevelAnalytikaPolozka)
        Public Property Quantity As Decimal
        Public Property Cena As Decimal
        Public Property Naklad As Decimal
        Public Property Zlavy As Decimal
        Public Property VratkyTrzby As Decimal
        Public Property VratkyMarza As Decimal
        Public Property OstatneTrzby As Decimal
        Public Property OstatneMarza As Decimal
        Public Property Trzby As Decimal
        Public Property Marza As Decimal
        Public Property NuloveNaklady As Integer
        Public Property NeznameZlavy As Integer
        ''' <summary>
        ''' Quantity*Cena equals the positive lines' value plus their known discounts, because
        ''' Spocitaj derives Cena that way.
        ''' </summary>
        Public ReadOnly Property HrubaHodnota As Decimal
            Get
                Return Quantity * Cena
            End Get
        End Property

        Public ReadOnly Property HrubaMarza As Decimal
            Get
                Return Quantity * (Cena - Naklad)
            End Get
        End Property

        ''' <summary>
        ''' The part of the recorded margin not covered by gross margin, discounts, returns and
        ''' other lines, including lines whose document has FA false; it makes the margin
        ''' explanation add up.
        ''' </summary>
        Public ReadOnly Property ZosuladenieMarze As Decimal
            Get
                Return Marza - (HrubaMarza - Zlavy + VratkyMarza + OstatneMarza)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Derives one product's state from its lines in one period; an empty sequence gives a state of
    ''' zeros.
    ''' </summary>
    Private Shared Function Spocitaj(pp As IEnumerable(Of FenrevelAnalytikaPolozka)) As Stav
        Dim s As New Stav With {.Polozky = pp.ToList()}
        ' Only lines with Doklad.FA fall into the three groups, and each such line lands in
        ' exactly one. A header key, or zero quantity with non-negative value, counts as other.
        ' Any other negative quantity or value counts as a return. The rest are positive lines.
        Dim kladne = s.Polozky.Where(Function(p) p.Doklad.FA AndAlso p.Mnozstvo > 0D AndAlso p.Hodnota >= 0D AndAlso p.ProduktKluc <> "hlavicka").ToList()
        Dim vratky = s.Polozky.Where(Function(p) p.Doklad.FA AndAlso p.ProduktKluc <> "hlavicka" AndAlso (p.Mnozstvo < 0D OrElse p.Hodnota < 0D)).ToList()
        Dim ostatne = s.Polozky.Where(Function(p) p.Doklad.FA AndAlso (p.ProduktKluc = "hlavicka" OrElse (p.Mnozstvo = 0D AndAlso p.Hodnota >= 0D))).ToList()
        s.Quantity = kladne.Sum(Function(p) p.Mnozstvo)
        s.Zlavy = kladne.Sum(Function(p) p.Zlava)
        ' Without positive quantity, Cena and Naklad stay zero, so a product with only returns has
        ' no gross value. Naklad is weighted by quantity: 2 units at 5 plus 3 units at 10 give
        ' 40/5 = 8.
        If s.Quantity > 0D Then
            s.Cena = (kladne.Sum(Function(p) p.Hodnota) + s.Zlavy) / s.Quantity
            s.Naklad = kladne.Sum(Function(p) p.NakupnaCena * p.Mnozstvo) / s.Quantity
        End If
        ' These totals include every line, also those without FA. Such lines reach the table only
        ' through the control difference (revenue) or the reconciliation (margin).
        s.Trzby = s.Polozky.Sum(Function(p) p.Hodnota)
        s.Marza = s.Polozky.Sum(Function(p) p.Marza)
        s.VratkyTrzby = vratky.Sum(Function(p) p.Hodnota)
        s.VratkyMarza = vratky.Sum(Function(p) p.Marza)
        s.OstatneTrzby = ostatne.Sum(Function(p) p.Hodnota)
        s.OstatneMarza = ostatne.Sum(Function(p) p.Marza)
        s.NuloveNaklady = kladne.Where(Function(p) p.NakupnaCena <= 0D).Count()
        s.NeznameZlavy = kladne.Where(Function(p) Not p.CenaPredZlavouDostupna).Count()
        Return s
    End Function

    Public Shared Function Vytvor(data As FenrevelAnalytikaData, f As FenrevelAnalytikaFilter, pohlad As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok
        If f.Zdroj <> FenrevelAnalytikaZdroj.Predaj AndAlso f.Zdroj <> FenrevelAnalytikaZdroj.Shop Then
            Throw New ArgumentException("Rozklad tržieb a obchodnej marže používa predaj FENREVEL alebo SHOP.")
        End If
        ' Checks run in order: source, then coverage, then comparable periods; each failure throws
        ' before any lines are selected.
        FenrevelAnalytikaPorovnania.OverPokrytie(data, f)

        Dim r = FenrevelAnalytikaPorovnania.Obdobia(f)
        If Not r.Porovnavatelne Then Throw New ArgumentException("Pre rozklad zmien zvoľte dve porovnateľné obdobia.")
        ' fp and fa are taken from f for its source and then given the previous and current bounds
        ' returned by Obdobia.
        Dim fp = f.PreZdroj(f.Zdroj)
        fp.DatumOd = r.PredOd
        fp.DatumDo = r.PredDo
        Dim fa = f.PreZdroj(f.Zdroj)
        fa.DatumOd = r.TerazOd
        fa.DatumDo = r.TerazDo

        ' Indexing a Lookup with a key it lacks yields an empty sequence, so a product present in
        ' only one period gets a zero state for the other.
        Dim p = FenrevelAnalytikaVypocty.Vyber(data, fp).ToLookup(Function(x) x.ProduktKluc)
        Dim a = FenrevelAnalytikaVypocty.Vyber(data, fa).ToLookup(Function(x) x.ProduktKluc)
        Dim kluce = p.Select(Function(g) g.Key).Union(a.Select(Function(g) g.Key)).ToList()
        Dim sP = kluce.ToDictionary(Function(k) k, Function(k) Spocitaj(p(k)))
        Dim sA = kluce.ToDictionary(Function(k) k, Function(k) Spocitaj(a(k)))

        ' The unit comes from the first previous-period line, otherwise the first current line;
        ' every key comes from at least one lookup, so First finds a line.
        Dim mjPre = kluce.ToDictionary(Function(k) k, Function(k) p(k).Concat(a(k)).First().MJ)
        ' Shares are computed only among products sold positively in both periods, and separately
        ' per unit, so quantities in different units are never added. Each qp and qt includes the
        ' product's own positive quantity, so the divisions below never divide by zero.
        Dim sp0 = kluce.Where(Function(k) sP(k).Quantity > 0D AndAlso sA(k).Quantity > 0D).ToList()
        Dim qPred = sp0.GroupBy(Function(k) mjPre(k)).ToDictionary(Function(g) g.Key, Function(g) g.Sum(Function(k) sP(k).Quantity))
        Dim qTer = sp0.GroupBy(Function(k) mjPre(k)).ToDictionary(Function(g) g.Key, Function(g) g.Sum(Function(k) sA(k).Quantity))

        Dim marza = pohlad = FenrevelAnalytikaPohlad.PricinyMarze
        Dim t = FenrevelAnalytikaTabulky.Vytvor(If(marza, "Rozklad zmeny obchodnej marže", "Rozklad zmeny tržieb"),
            "_KatalogOid", GetType(Guid), "_ProduktKluc", GetType(String), "_MJ", GetType(String),
            "Skupina", GetType(String), "MJ", GetType(String), "Základ", GetType(String),
            "Predchádzajúca hodnota", GetType(Decimal), "Aktuálna hodnota", GetType(Decimal), "Zmena hodnoty", GetType(Decimal),
            "Objem", GetType(Decimal), "Skladba produktov", GetType(Decimal), "Predajná cena pred známou zľavou", GetType(Decimal),
            "Vážená nákladová cena", GetType(Decimal), "Známe zľavy", GetType(Decimal), "Nový odbyt", GetType(Decimal),
            "Ukončený odbyt", GetType(Decimal), "Vratky / dobropisy", GetType(Decimal), "Ostatné fakturované korekcie", GetType(Decimal),
            "Zosúladenie FA / DL a ocenenia", GetType(Decimal),
            "Súčet vysvetlenia", GetType(Decimal), "Kontrolný rozdiel", GetType(Decimal),
            "Pôvodná kladná predaná MJ", GetType(Decimal), "Aktuálna kladná predaná MJ", GetType(Decimal),
            "Nulové nákladové ceny FA", GetType(Integer), "Položky bez pôvodnej ceny", GetType(Integer), "Doklady v porovnaní", GetType(Integer))

        For Each k In kluce
            Dim pr = sP(k)
            Dim ter = sA(k)
            Dim objemB = 0D : Dim sortimentB = 0D : Dim cenaB = 0D : Dim nakladB = 0D : Dim novyB = 0D : Dim ukoncenyB = 0D
            If pr.Quantity > 0D AndAlso ter.Quantity > 0D Then
                Dim qp = qPred(mjPre(k))
                Dim qt = qTer(mjPre(k))
                ' Because q*s equals the product's own quantity, this explains the change of
                ' quantity times unit value. For margin the unit value is price minus cost, and
                ' the volume and mix effects come from this call.
                Dim marzaRad = Rozklad(qp, qt, pr.Quantity / qp, ter.Quantity / qt,
                    If(marza, pr.Cena - pr.Naklad, pr.Cena),
                    If(marza, ter.Cena - ter.Naklad, ter.Cena))
                objemB = marzaRad.Item1
                sortimentB = marzaRad.Item2
                ' The price effect is linear in the value change, and its weights depend only on q
                ' and s. So the effect on Cena minus the effect on Naklad equals the margin call's
                ' price effect, and the margin row still sums exactly.
                cenaB = Rozklad(qp, qt, pr.Quantity / qp, ter.Quantity / qt, pr.Cena, ter.Cena).Item3
                If marza Then nakladB = -Rozklad(qp, qt, pr.Quantity / qp, ter.Quantity / qt, pr.Naklad, ter.Naklad).Item3
            ElseIf ter.Quantity > 0D Then
                ' A new product contributes its whole current gross value or gross margin; the
                ' next branch removes an ended product's previous gross amount.
                novyB = If(marza, ter.HrubaMarza, ter.HrubaHodnota)
            ElseIf pr.Quantity > 0D Then
                ukoncenyB = -If(marza, pr.HrubaMarza, pr.HrubaHodnota)
            End If
            ' Higher discounts lower the result, so the change is negated.
            Dim zlavaB = -(ter.Zlavy - pr.Zlavy)
            Dim vratkyB = If(marza, ter.VratkyMarza - pr.VratkyMarza, ter.VratkyTrzby - pr.VratkyTrzby)
            Dim ostatneB = If(marza, ter.OstatneMarza - pr.OstatneMarza, ter.OstatneTrzby - pr.OstatneTrzby)
            ' Reconciliation exists only for margin. For revenue, the positive, return and other
            ' groups already cover every FA line, so a control difference there comes from lines
            ' without FA or from rounding.
            Dim sulad = If(marza, ter.ZosuladenieMarze - pr.ZosuladenieMarze, 0D)
            Dim skut = If(marza, ter.Marza - pr.Marza, ter.Trzby - pr.Trzby)
            Dim sucet = objemB + sortimentB + cenaB + nakladB + novyB + ukoncenyB +
                zlavaB + vratkyB + ostatneB + sulad
            ' The line with the latest document date supplies the catalogue id, code, name and
            ' shown unit. The last column counts distinct document keys across both periods.
            Dim u = pr.Polozky.Concat(ter.Polozky).Distinct().ToList()
            Dim ref = u.OrderByDescending(Function(x) x.Doklad.Datum).First()
            FenrevelAnalytikaTabulky.Pridaj(t, k, u, ref.KatalogOid, k, ref.MJ,
                ref.Kod & " " & ref.Produkt, ref.MJ,
                If(marza, "Obchodná marža FENREVEL / SHOP; vážený nákladový priemer", "Tržby bez DPH"),
                If(marza, pr.Marza, pr.Trzby), If(marza, ter.Marza, ter.Trzby), skut,
                objemB, sortimentB, cenaB, nakladB, zlavaB, novyB, ukoncenyB,
                vratkyB, ostatneB, sulad, sucet, skut - sucet,
                pr.Quantity, ter.Quantity, pr.NuloveNaklady + ter.NuloveNaklady, pr.NeznameZlavy + ter.NeznameZlavy,
                u.Select(Function(x) x.Doklad.Kluc).Distinct().Count())
        Next

        ' All Decimal columns are first marked as base currency. The two quantity columns are
        ' overridden afterwards, so this order must stay.
        For Each st As System.Data.DataColumn In t.Tabulka.Columns
            If st.DataType Is GetType(Decimal) Then st.ExtendedProperties("Jednotka") = "Základná mena"
        Next
        t.Tabulka.Columns("Pôvodná kladná predaná MJ").ExtendedProperties("Jednotka") = "Množstvo (MJ)"
        t.Tabulka.Columns("Aktuálna kladná predaná MJ").ExtendedProperties("Jednotka") = "Množstvo (MJ)"
        t.Poznamka = r.Popis & " Presný matematický rozklad pôvodných súm, nie denných normalizovaných sadzieb. Objem/skladba/cena sú Shapleyho priemer šiestich poradí Q × podiel produktu × jednotková hodnota, iba spoločný kladný sortiment a osobitne pre každú MJ. Nové/ukončené produkty, vratky a fakturované korekcie sú samostatné. Cena pred známou zľavou = realizovaná hodnota + evidovaná zľava; chýbajúca pôvodná cena nepreukazuje nulovú skutočnú zľavu. Neznáma časť zostáva v realizovanej jednotkovej cene. Známe zľavy sa odpočítajú samostatne a nedvojia cenový efekt. Pri marži cena mínus vážená priemerná nákladová cena vysvetľuje objem/skladbu; nákladový efekt je osobitný. Zosúladenie obsahuje rozdiel oproti evidovanej marži FA/DL vrátane časovania fyzického nákladu, neskladových cien a oceňovacích rozdielov, neoznačuje sa svojvoľne za réžiu. Nulové nákladové ceny a neznáme pôvodné ceny zostávajú viditeľné. Žiadne FIFO. Rozklad nedokazuje, že konkrétna akcia alebo dodávateľ spôsobil zmenu dopytu."
        ' Data warnings are appended to the note, one per line.
        If data.Upozornenia.Count > 0 Then t.Poznamka &= Environment.NewLine & String.Join(Environment.NewLine, data.Upozornenia)
        Return t
    End Function
End Class
