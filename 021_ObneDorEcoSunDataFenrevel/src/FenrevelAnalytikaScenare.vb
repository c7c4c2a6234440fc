''' <summary>
''' Builds and applies individual price scenarios per product over the selected sales lines, grouped
''' by product key. Priprav lays out an editable assumptions table with one row per product, seeded
''' from the parameter cache. NacitajParametre reads the edited table back, checks every row and
''' only then writes into the cache. Vytvor runs each product's lines through the scenario
''' prediction with its cached parameters, scales the result by a demand-reaction factor and
''' subtracts fixed costs. The cache, keyed by product key, is the state the three share, and
''' products without an entry fall back to default parameters.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaScenare
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Parameters kept in the cache for one product: the scenario changes, plus a fixed-cost sum
    ''' and an elasticity that both default to zero.
    ''' </summary>
    Public Class ParametreProduktu
        Public Property Scenar As FenrevelAnalytikaScenar = New FenrevelAnalytikaScenar
        Public Property FixneNaklady As Decimal
        Public Property Elasticita As Decimal
    End Class

    Public Shared Function Priprav(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter, cache As IDictionary(Of String, ParametreProduktu)) As DataTable
        Dim t As New DataTable("Predpoklady")
        For Each x As String In {"_Kluc", "Produkt", "MJ"}
            t.Columns.Add(x, GetType(String))
        Next
        For Each x As String In {"Predajná cena %", "Nákladová cena %", "Množstvo %", "Množstvo MJ", "Cieľová marža %", "Fixné náklady za výber", "Elasticita dopytu"}
            t.Columns.Add(x, GetType(Decimal))
        Next
        ' Only the absolute quantity and target margin columns stay nullable, because a null there
        ' means that option is unset.
        For Each x As String In {"Predajná cena %", "Nákladová cena %", "Množstvo %", "Fixné náklady za výber", "Elasticita dopytu"}
            t.Columns(x).AllowDBNull = False : t.Columns(x).DefaultValue = 0D
        Next
        ' The product key is the primary key, so each grouped product gets exactly one row.
        t.PrimaryKey = New DataColumn() {t.Columns("_Kluc")}
        For Each z In FenrevelAnalytikaVypocty.Vyber(data, filter).GroupBy(Function(q) q.ProduktKluc)
            ' The label and unit come from the line on the newest document in the group.
            Dim x = z.OrderByDescending(Function(q) q.Doklad.Datum).First
            Dim p = If(cache.ContainsKey(z.Key), cache(z.Key), New ParametreProduktu)
            Dim s = p.Scenar
            t.Rows.Add(z.Key, x.Kod & " " & x.Produkt, x.MJ, s.ZmenaPredajnejCeny, s.ZmenaNakupnejCeny, s.ZmenaMnozstva, Db(s.ZmenaMnozstvaAbsolutne), Db(s.CielovaMarza), p.FixneNaklady, p.Elasticita)
        Next
        Return t
    End Function

    Private Shared Function Db(x As Decimal?) As Object
        Return If(x Is Nothing, CObj(DBNull.Value), x.Value)
    End Function

    Public Shared Sub NacitajParametre(t As DataTable, cache As IDictionary(Of String, ParametreProduktu))
        ' Rows are collected in a temporary dictionary first, so an exception on any row leaves
        ' the cache unchanged.
        Dim pom As New Dictionary(Of String, ParametreProduktu)
        For Each r As DataRow In t.Rows
            Dim p As New ParametreProduktu
            p.Scenar = New FenrevelAnalytikaScenar With {.ZmenaPredajnejCeny = CDec(r("Predajná cena %")), .ZmenaNakupnejCeny = CDec(r("Nákladová cena %")), .ZmenaMnozstva = CDec(r("Množstvo %")), .ZmenaMnozstvaAbsolutne = If(r.IsNull("Množstvo MJ"), New Decimal?, CDec(r("Množstvo MJ"))), .CielovaMarza = If(r.IsNull("Cieľová marža %"), New Decimal?, CDec(r("Cieľová marža %")))}
            p.FixneNaklady = CDec(r("Fixné náklady za výber"))
            p.Elasticita = CDec(r("Elasticita dopytu"))
            ' Over runs before the range check, so any exception it throws also aborts before the
            ' cache is written.
            p.Scenar.Over()
            If p.FixneNaklady < 0 OrElse p.Elasticita < 0 OrElse p.Elasticita > 10 Then Throw New ArgumentException(CStr(r("Produkt")) & ": fixné náklady musia byť nezáporné, elasticita 0–10.")
            pom(CStr(r("_Kluc"))) = p
        Next
        For Each x In pom
            cache(x.Key) = x.Value
        Next
    End Sub

    Public Shared Function Vytvor(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter, cache As IDictionary(Of String, ParametreProduktu)) As FenrevelAnalytikaVysledok
        If filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj Then Throw New ArgumentException("Produktový cenový scenár používa predaj FENREVEL.")
        Dim r As New FenrevelAnalytikaVysledok With {.Nazov = "Individuálne scenáre produktov"}
        For Each x As String In {"_Kluc", "Skupina", "MJ"}
            r.Tabulka.Columns.Add(x, GetType(String))
        Next
        For Each x As String In {"Pôvodná hodnota", "Scenár hodnota", "Pôvodné náklady", "Scenár náklady", "Pôvodná marža", "Scenár marža", "Zmena marže", "Pôvodné množstvo", "Scenár množstvo", "Scenár marža %", "Zadané fixné náklady", "Scenár po fixných nákladoch", "Predpokladaná reakcia dopytu %"}
            r.Tabulka.Columns.Add(x, GetType(Decimal))
        Next
        For Each z In FenrevelAnalytikaVypocty.Vyber(data, filter).GroupBy(Function(q) q.ProduktKluc)
            Dim v = z.ToList
            Dim p = If(cache.ContainsKey(z.Key), cache(z.Key), New ParametreProduktu)
            If p.FixneNaklady < 0 OrElse p.Elasticita < 0 OrElse p.Elasticita > 10 Then Throw New ArgumentException("Neplatné fixné náklady alebo elasticita.")
            ' Each product's lines are wrapped in their own data set with a copy of the filter, so
            ' the prediction sees only that product.
            Dim d As New FenrevelAnalytikaData : d.Polozky.AddRange(v)
            Dim f As New FenrevelAnalytikaFilter With {.DatumOd = filter.DatumOd, .DatumDo = filter.DatumDo, .Zdroj = filter.Zdroj, .Clenenie = filter.Clenenie}
            Dim a = FenrevelAnalytikaPredikcie.Scenar(d, f, p.Scenar).Tabulka.Rows.Cast(Of DataRow).ToList
            ' h and n are the original value and costs; vr sums quantity only over lines whose
            ' document has FA set.
            Dim h As Decimal = v.Sum(Function(q) q.Hodnota), n As Decimal = v.Sum(Function(q) q.Naklady), vr As Decimal = v.Where(Function(q) q.Doklad.FA).Sum(Function(q) q.Mnozstvo)
            Dim hs As Decimal = a.Sum(Function(q) CDec(q("Scenár hodnota"))), ns As Decimal = a.Sum(Function(q) CDec(q("Scenár náklady"))), m = a.Where(Function(q) Not q.IsNull("Scenár množstvo")).Sum(Function(q) CDec(q("Scenár množstvo")))
            ' This is the expected volume multiplier. The absolute MJ change is used only when it
            ' is set and vr is positive, e.g. vr 100 and +20 gives 1.2. Otherwise the percentage
            ' applies, e.g. 10 gives 1.1.
            Dim im As Decimal = If(p.Scenar.ZmenaMnozstvaAbsolutne Is Nothing OrElse vr <= 0D, 1D + p.Scenar.ZmenaMnozstva / 100D, (vr + p.Scenar.ZmenaMnozstvaAbsolutne.Value) / If(vr > 0D, vr, 1D))
            If p.Elasticita > 0D AndAlso h <= 0D Then Throw New ArgumentException("Reakcia dopytu potrebuje kladnú pôvodnú predajnú hodnotu: " & z.Key)
            ' This is the relative price change: the scenario value against the original value
            ' scaled by volume, e.g. h 1000, im 1.1, hs 1210 gives 1210/1100 − 1 = 0.1. It is zero
            ' when h or im is not positive.
            Dim er As Decimal = If(h <= 0 OrElse im <= 0, 0D, hs / If(h <= 0 OrElse im <= 0, 1D, h * im) - 1D)
            ' With elasticity 2 and er 0.1 this gives 0.8. A negative er from a price cut gives a
            ' factor above 1, and the result is never below 0.
            Dim fz As Decimal = Math.Max(0D, 1D - p.Elasticita * er)
            ' Value, costs and quantity are scaled by the same factor, so the margin scales
            ' proportionally.
            hs *= fz : ns *= fz : m *= fz
            Dim ms = hs - ns
            Dim ps = FenrevelAnalytikaVypocty.Percento(ms, hs)
            Dim fa = v.OrderByDescending(Function(x) x.Doklad.Datum).First
            ' The quantity columns are null when the product has no unit. The last column shows
            ' the reaction in percent, e.g. a factor of 0.8 gives −20.
            r.Tabulka.Rows.Add(z.Key, fa.Kod & " " & fa.Produkt, fa.MJ, h, hs, n, ns, v.Sum(Function(x) x.Marza), ms, ms - v.Sum(Function(x) x.Marza), If(String.IsNullOrWhiteSpace(fa.MJ), CObj(DBNull.Value), vr), If(String.IsNullOrWhiteSpace(fa.MJ), CObj(DBNull.Value), m), Db(ps), p.FixneNaklady, ms - p.FixneNaklady, (fz - 1D) * 100D)
            ' The product's original lines are stored as details under its key.
            r.Detaily(z.Key) = v
        Next
        r.Poznamka = "Predpoklady upravíte na karte Predpoklady scenára a stlačíte Prepočítať produkty. Každý produkt+MJ má vlastné percentá, absolútnu zmenu MJ a cieľovú maržu. Vyplnené MJ nahrádzajú percento objemu, cieľová marža nahrádza percento ceny. Fixné náklady sú ručne zadaná suma za celý výber produktu, odpočíta sa raz. Výsledok po týchto nákladoch nie je preukázaný účtovný čistý zisk. Elasticita je ručný predpoklad 0–10: reakcia objemu = max(0, 1 − elasticita × relatívna zmena ceny), pri 0 bez reakcie. Nepredikuje skutočné správanie zákazníkov. Vratky sa škálujú podľa rovnakých faktorov; zmeny skladby/kapacity/DPH/kurzu nepozná. Parametre zostávajú len v tomto okne a zachovajú sa podľa stabilného produktu+MJ pri prepnutí filtrov; nič nezapisuje do cenníkov/dokladov/PU."
        Return r
    End Function
End Class
