' Projects day-by-day stock for each product/warehouse row of a base stock plan, then builds
' either a daily stock table or a shortage-risk table, or, for the supplier view, a summary of
' open purchase-order due dates per partner. Vytvor first calls FenrevelAnalytikaPlanZasob.Vytvor,
' then for each base row builds three equal-length daily series (forecast, ordered sales, expected
' receipts) and passes them to Projekcia. The horizon covers lehota + pokrytie days starting the
' day after the filter end. The base row's stock, reorder quantity, reserve and signal carry into
' the output, and the base detail lists are reused as row details. CenaKuDnu separately computes a
' weighted-average unit price after a receipt.
Imports ObneDor.EcoSun.Data.Fenrevel
Namespace Global.ObneDor.EcoSun.Data.Fenrevel
Public NotInheritable Class FenrevelAnalytikaPlanZasobDen
Private Sub New()
End Sub
Public Class Den
    Public Property Datum As Date
    Public Property PociatocnyStav As Decimal
    Public Property Odhad As Decimal
    Public Property Objednane As Decimal
    Public Property Prijem As Decimal
    Public Property Dopyt As Decimal
    Public Property Stav As Decimal
End Class
''' <summary>
''' Weighted average: 10 units at 2 plus a receipt of 5 worth 20 gives (20 + 20) / 15 ≈ 2.67. With
''' no prior stock, the receipt's own unit price is used. With neither prior stock nor a positive
''' receipt, the previous price is kept.
''' </summary>
Public Shared Function CenaKuDnu(ByVal stavPred As Decimal, ByVal cenaPred As Decimal, ByVal prijem As Decimal, ByVal hodnotaPrijmu As Decimal) As Decimal
If stavPred > 0D Then
Dim nove = stavPred + prijem
Return If(nove = 0D, cenaPred, (stavPred * cenaPred + hodnotaPrijmu) / If(nove = 0D, 1D, nove))
End If
Return If(prijem > 0D, hodnotaPrijmu / If(prijem > 0D, prijem, 1D), cenaPred)
End Function

''' <summary>
''' Remaining forecast not yet covered by orders is spread by each day's share of the forecast.
''' Total demand therefore equals max(forecast total, order total). Example: forecasts [2,2] and
''' orders [3,0] leave 1 to spread, so demand is [3.5, 0.5]. Each day's end stock becomes the next
''' day's start, with receipts counted before demand.
''' </summary>
Public Shared Function Projekcia(ByVal stav As Decimal, ByVal od As Date, ByVal odhady As IReadOnlyList(Of Decimal), ByVal objednavky As IReadOnlyList(Of Decimal), ByVal prijmy As IReadOnlyList(Of Decimal)) As List(Of Den)
If odhady.Count <> objednavky.Count OrElse odhady.Count <> prijmy.Count Then Throw New ArgumentException("Denné rady musia mať rovnakú dĺžku.")
If odhady.Any(Function(x) x < 0D) OrElse objednavky.Any(Function(x) x < 0D) OrElse prijmy.Any(Function(x) x < 0D) Then Throw New ArgumentException("Dopyt a očakávané príjmy nemôžu byť záporné.")
Dim vysledok As New List(Of Den)
Dim celyOdhad = odhady.Sum
' If orders exceed the whole forecast, nothing is spread and demand is the orders alone.
Dim zostatokNaProfil As Decimal = Math.Max(0D, celyOdhad - objednavky.Sum)
For index = 0 To odhady.Count - 1
Dim dopyt = objednavky(index) + If(celyOdhad > 0D, zostatokNaProfil * odhady(index) / celyOdhad, 0D)
Dim novyDen = New Den With {.Datum = od.AddDays(index), .PociatocnyStav = stav, .Odhad = odhady(index), .Objednane = objednavky(index), .Prijem = prijmy(index), .Dopyt = dopyt, .Stav = stav + prijmy(index) - dopyt}
vysledok.Add(novyDen)
stav = novyDen.Stav
Next
Return vysledok
End Function

''' <summary>
''' True only for the three views that Vytvor handles.
''' </summary>
Public Shared Function JePohlad(ByVal p As FenrevelAnalytikaPohlad) As Boolean
Return {FenrevelAnalytikaPohlad.DennyPlanZasob, FenrevelAnalytikaPohlad.RizikoZasob, FenrevelAnalytikaPohlad.PlanDodavatelov}.Contains(p)
End Function

Public Shared Function Vytvor(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter, ByVal lehota As Integer, ByVal pokrytie As Integer, ByVal rezerva As Integer, ByVal pohlad As FenrevelAnalytikaPohlad) As FenrevelAnalytikaVysledok
Dim zaklad = FenrevelAnalytikaPlanZasob.Vytvor(data, filter, lehota, pokrytie, rezerva)
If pohlad = FenrevelAnalytikaPohlad.PlanDodavatelov Then Return Dodavatelia(data, filter, zaklad)
Dim v = New FenrevelAnalytikaVysledok With {.Nazov = If(pohlad = FenrevelAnalytikaPohlad.DennyPlanZasob, "Denný priebeh zásob", "Riziko nedostatku zásob")}
For Each stlpec In New String() {"_Kluc", "_Seria", "Skupina", "Sklad", "MJ", "Signál"}
v.Tabulka.Columns.Add(stlpec, GetType(String))
Next
If pohlad = FenrevelAnalytikaPohlad.DennyPlanZasob Then
v.Tabulka.Columns.Add("Obdobie", GetType(Date))
For Each stlpec In New String() {"Počiatočný stav dňa", "Odhad odbytu", "Objednaný predaj", "Očakávané príjmy", "Plánovaný dopyt", "Konečný stav dňa", "Nedostatok"}
v.Tabulka.Columns.Add(stlpec, GetType(Decimal))
Next
v.GrafArgument = "Obdobie"
Else
v.Tabulka.Columns.Add("Prvý nedostatok", GetType(Date))
v.Tabulka.Columns.Add("Predpokladané dodanie", GetType(Date))
For Each stlpec In New String() {"Stav", "Minimum počas lehoty", "Minimum do horizontu", "Nedostatok počas lehoty", "Maximálny nedostatok", "Dokúpiť množstvo", "Rezerva množstva"}
v.Tabulka.Columns.Add(stlpec, GetType(Decimal))
Next
End If
' The projection starts the day after the filter end.
Dim od = filter.DatumDo.Date.AddDays(1)
Dim dni = lehota + pokrytie
' CLng keeps the row-count product from overflowing Integer before the 200 000 limit is checked.
If pohlad = FenrevelAnalytikaPohlad.DennyPlanZasob AndAlso zaklad.Tabulka.Rows.Count * CLng(dni) > 200000 Then Throw New ArgumentException("Denný priebeh by mal viac ako 200 000 riadkov. Zúžte produkt/sklad alebo horizont.")
For Each r As System.Data.DataRow In zaklad.Tabulka.Rows
Dim kluc = CStr(r("_Kluc"))
Dim pol = zaklad.Detaily(kluc)
Dim odhad = Enumerable.Repeat(0D, dni).ToList()
Dim obj = Enumerable.Repeat(0D, dni).ToList()
Dim prij = Enumerable.Repeat(0D, dni).ToList()
If Not r.IsNull("Odhad odbytu") Then
' History uses whole months only. A start date past the 1st skips that month, and the loop stops
' before the month of DatumDo. Example: 15 Jan to 20 Jun gives Feb to May.
Dim prvyHist = New Date(filter.DatumOd.Year, filter.DatumOd.Month, 1)
If filter.DatumOd.Day <> 1 Then prvyHist = prvyHist.AddMonths(1)
Dim poslHist = New Date(filter.DatumDo.Year, filter.DatumDo.Month, 1)
Dim mesDopyt = pol.Where(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.Predaj AndAlso p.Doklad.DL).ToLookup(Function(p) New Date(p.Doklad.Datum.Year, p.Doklad.Datum.Month, 1))
Dim hist = New List(Of Decimal)()
Dim m = prvyHist
Do While m < poslHist
' Monthly demand is net delivery-note sales, issues minus returns; months with no sales contribute
' 0.
hist.Add(mesDopyt(m).Sum(Function(p) p.Vydaj - p.Prijem))
m = m.AddMonths(1)
Loop
Dim model = FenrevelAnalytikaPredikcie.VyberModel(hist)
For d = 0 To dni - 1
Dim datumDna = od.AddDays(d)
' Month step counted from the month of DatumDo as 1. Example: with DatumDo 20 Jun, days in June
' give 1 and days in July give 2.
Dim porad = (datumDna.Year - poslHist.Year) * 12 + datumDna.Month - poslHist.Month + 1
' The monthly estimate is clamped at zero and spread evenly over the days of its calendar month.
odhad(d) = Math.Max(0D, FenrevelAnalytikaPredikcie.DajOdhad(hist, porad, model.PouziSezonu)) / DateTime.DaysInMonth(datumDna.Year, datumDna.Month)
Next
End If
For Each p In pol.Where(Function(x) (x.Doklad.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate OrElse x.Doklad.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyVystavene) AndAlso x.Nevybavene > 0D AndAlso x.Doklad.Stav <> "Storno" AndAlso x.Doklad.Stav <> "Neplatná")
' Orders due in the past or with no due date are placed on the first day. Orders due after the
' horizon are skipped.
Dim add = If(Not p.Doklad.Termin.HasValue, 0, Math.Max(0, (p.Doklad.Termin.Value.Date - od).Days))
If add >= dni Then Continue For
If p.Doklad.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyPrijate Then
obj(add) += p.Nevybavene
ElseIf p.Doklad.Termin.HasValue AndAlso p.Doklad.Termin.Value.Date >= od Then
prij(add) += p.Nevybavene
End If
Next
Dim proj = Projekcia(CDec(r("Stav")), od, odhad, obj, prij)
Dim signalDen = CStr(r("Signál"))
' A missing reorder quantity in the base row replaces the signal with a missing-unit message.
If r.IsNull("Dokúpiť množstvo") Then signalDen = "Chýba MJ – množstvový plán neurčený"
If pohlad = FenrevelAnalytikaPohlad.DennyPlanZasob Then
For Each d In proj
' The row key combines the base key and the day, so each product/day row is unique. The shortage
' column is the negative end stock shown as a positive amount.
v.Tabulka.Rows.Add(CStr(kluc) + "|" + d.Datum.ToString("yyyy-MM-dd"), kluc, CStr(r("Skupina")) + " / " + CStr(r("Sklad")), r("Sklad"), r("MJ"), signalDen, d.Datum, d.PociatocnyStav, d.Odhad, d.Objednane, d.Prijem, d.Dopyt, d.Stav, Math.Max(0D, -d.Stav))
v.Detaily(CStr(kluc) + "|" + d.Datum.ToString("yyyy-MM-dd")) = pol
Next
Else
Dim prvyNedostatok = proj.FirstOrDefault(Function(d) d.Stav < 0D)
' Only days before DatumDo + lehota fall inside the lead time. These are the first lehota days of
' the projection.
Dim stavy = proj.Where(Function(d) d.Datum < filter.DatumDo.Date.AddDays(lehota)).Select(Function(d) d.Stav).ToList()
' The current stock is included, so an already negative stock counts even when the lead time is
' empty.
Dim min = If(stavy.Count > 0, Math.Min(CDec(r("Stav")), stavy.Min), CDec(r("Stav")))
Dim minHorizont = Math.Min(CDec(r("Stav")), proj.Min(Function(d) d.Stav))
' The reorder suggestion covers at least the deepest shortage in the horizon plus the reserve.
' Example: base 10, minimum -15, reserve 5 gives max(10, 20) = 20.
Dim dok As Object = If(r.IsNull("Dokúpiť množstvo"), DBNull.Value, CObj(Math.Max(CDec(r("Dokúpiť množstvo")), Math.Max(0D, -minHorizont) + If(r.IsNull("Rezerva množstva"), 0D, CDec(r("Rezerva množstva"))))))
v.Tabulka.Rows.Add(kluc, kluc, r("Skupina"), r("Sklad"), r("MJ"), If(min < 0D, "Riziko pred dodaním; " + signalDen, signalDen), If(prvyNedostatok Is Nothing, DBNull.Value, CObj(prvyNedostatok.Datum)), filter.DatumDo.Date.AddDays(lehota), r("Stav"), min, minHorizont, Math.Max(0D, -min), Math.Max(0D, -minHorizont), dok, r("Rezerva množstva"))
v.Detaily(CStr(kluc)) = pol
End If
Next
' Rows without a unit get every decimal column and the first-shortage date blanked, so quantities
' in unknown units are not shown.
For Each r As System.Data.DataRow In v.Tabulka.Rows
If String.IsNullOrWhiteSpace(CStr(r("MJ"))) Then
For Each stlpec As System.Data.DataColumn In v.Tabulka.Columns
If stlpec.DataType Is GetType(Decimal) Then r(stlpec) = DBNull.Value
Next
If v.Tabulka.Columns.Contains("Prvý nedostatok") Then r("Prvý nedostatok") = DBNull.Value
End If
Next
v.Tabulka.DefaultView.Sort = If(pohlad = FenrevelAnalytikaPohlad.DennyPlanZasob, "Obdobie ASC, Skupina ASC", "[Nedostatok počas lehoty] DESC, [Maximálny nedostatok] DESC")
' The base plan's note is appended, with one of its sentences rewritten.
v.Poznamka = "Denný plán bez nového navrhovaného nákupu. Známy predaj sa spotrebuje v evidovanom termíne; starý predaj/bez termínu na prvý budúci deň. Zvyšok celého odhadu po odpočítaní objednávok sa rozdelí podľa denného profilu, takže celkový dopyt = max(odhad, objednávky), bez dvojitého počítania. Nákup sa pripíše v termíne; bez termínu/po termíne sa nezapočíta. Predpokladá príjem pred výdajom v daný deň, vnútrodenný nedostatok nepozná. Dodacia lehota je nastavenie návrhu, nie garantovaná lehota dodávateľa. Prvý nedostatok = prvý záporný koncový stav. Návrh pokryje aj maximum nedostatku plus rezervu, nie iba koniec horizontu. Bez modelu vidno iba známe záväzky. Detail obsahuje históriu odbytu a otvorené OBJ; Graf výberu otvorí históriu produktu. Mesačné priemerné ocenenie zostáva oddelené. " + zaklad.Poznamka.Replace("Neoveruje priebežný nedostatok počas dodacej lehoty, balenia, minimá dodávateľov ani kampane", "Balenia, minimá dodávateľov a kampane nie sú započítané")
Return v
End Function

Private Shared Function Dodavatelia(ByVal data As FenrevelAnalytikaData, ByVal filter As FenrevelAnalytikaFilter, ByVal zaklad As FenrevelAnalytikaVysledok) As FenrevelAnalytikaVysledok
Dim v = New FenrevelAnalytikaVysledok With {.Nazov = "Termíny otvorených nákupov podľa dodávateľov"}
For Each stlpec In New String() {"_Kluc", "Skupina"}
v.Tabulka.Columns.Add(stlpec, GetType(String))
Next
v.Tabulka.Columns.Add("Otvorené objednávky", GetType(Integer))
For Each stlpec In New String() {"Plánovaná lehota min dní", "Plánovaná lehota priemer dní", "Plánovaná lehota max dní"}
v.Tabulka.Columns.Add(stlpec, GetType(Decimal))
Next
For Each stlpec In New String() {"Bez termínu", "Po termíne"}
v.Tabulka.Columns.Add(stlpec, GetType(Integer))
Next
v.Tabulka.Columns.Add("Najbližší príjem", GetType(Date))
' Open, valid purchase-order lines from all base details are deduplicated with the item type's
' equality and grouped by partner key.
For Each g In zaklad.Detaily.Values.SelectMany(Function(pp) pp).Distinct().Where(Function(p) p.Doklad.Zdroj = FenrevelAnalytikaZdroj.ObjednavkyVystavene AndAlso p.Nevybavene > 0D AndAlso p.Doklad.Stav <> "Storno" AndAlso p.Doklad.Stav <> "Neplatná").GroupBy(Function(p) p.Doklad.PartnerKluc)
' A document with several lines is counted once, keyed by its Kluc.
Dim dok = g.Select(Function(p) p.Doklad).GroupBy(Function(d) d.Kluc).Select(Function(gg) gg.First()).ToList()
Dim dni = dok.Where(Function(d) d.Termin.HasValue).ToList()
' Planned lead time is due date minus issue date in days. Documents due before their issue date
' are left out. Example: issued 1 Mar and due 11 Mar gives 10.
Dim lehoty As List(Of Decimal) = CType(dni.Where(Function(d) d.Termin.Value.Date >= d.Datum.Date).Select(Function(d) CDec((d.Termin.Value.Date - d.Datum.Date).Days)).ToList(), List(Of Decimal))
Dim buduce = dni.Where(Function(d) d.Termin.Value.Date > filter.DatumDo.Date).ToList()
' Documents due on or before the filter end count as overdue. The next receipt is the earliest due
' date after it.
v.Tabulka.Rows.Add(g.Key, dok(0).Partner, dok.Count, If(lehoty.Count = 0, CObj(DBNull.Value), CObj(lehoty.Min)), If(lehoty.Count = 0, CObj(DBNull.Value), CObj(lehoty.Average)), If(lehoty.Count = 0, CObj(DBNull.Value), CObj(lehoty.Max)), dok.Where(Function(d) Not d.Termin.HasValue).Count(), dni.Where(Function(d) d.Termin.Value.Date <= filter.DatumDo.Date).Count(), If(buduce.Count = 0, CObj(DBNull.Value), CObj(buduce.Min(Function(d) d.Termin.Value.Date))))
v.Detaily(g.Key) = g.ToList()
Next
v.Poznamka = "Plánovaná lehota = termín expedície nákupnej objednávky − dátum jej vystavenia. Ide o evidovaný plán, nie nameranú skutočnú dodaciu lehotu. Počty sú po jedinečných dokladoch; rôzne MJ sa nesčítavajú. Bez/po termíne treba overiť. Tieto hodnoty automaticky neprepisujú spoločnú lehotu návrhu ani údaje dodávateľa."
Return v
End Function
End Class
End Namespace
