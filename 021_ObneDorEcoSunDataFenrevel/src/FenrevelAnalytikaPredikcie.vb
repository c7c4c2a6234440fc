''' <summary>
''' Oddelený predikčný layer. Modely nepoužívajú externé AI/API, nemajú stav a tréning
''' nemanipuluje predikčné dáta; iba spravodlivo porovnajú dva štatistické odhady.
''' Model vyhrá najmenšou absolútnou chybou, nie podielom.
''' </summary>
Public NotInheritable Class FenrevelAnalytikaPredikcie
    ''' <summary>
    ''' The private constructor keeps the class from being instantiated, so every member is called
    ''' through the class name as a shared helper.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Holds the result of VyberModel for one series. PouziSezonu is passed back into DajOdhad for
    ''' the forecast rows, Chyba is the RMSE on the six held-out months, and Nazov is the text shown
    ''' in the note.
    ''' </summary>
    Public Class Model
        Public Property Nazov As String
        ''' <summary>
        ''' Stays Nothing when the absolute actual values of the test months sum to zero, because
        ''' WAPE cannot be computed then.
        ''' </summary>
        Public Property Wape As Decimal?
        Public Property Chyba As Decimal
        Public Property PouziSezonu As Boolean
    End Class

    ''' <summary>
    ''' Horizon 1 means the month right after the last history entry. The method assumes one entry
    ''' per consecutive month, so stepping by 12 lands on the same calendar month. Empty history
    ''' yields 0.
    ''' </summary>
    Public Shared Function DajOdhad(historia As IReadOnlyList(Of Decimal), horizont As Integer, sezona As Boolean) As Decimal
        If historia.Count = 0 Then Return 0D
        ' At least 12 months guarantees that the first loop stops on an existing index, so at
        ' least one same-month value is found.
        If sezona AndAlso historia.Count >= 12 Then
            Dim donory As New List(Of Decimal)
            ' The index is counted back to the latest known occurrence of the target month. For
            ' example, with Count 30 and horizon 1, index 30 becomes 18, and the donors are
            ' indices 18 and 6. With Count 18 and horizon 13, index 30 becomes 18 and then 6, so
            ' only one donor is used.
            Dim index As Integer = historia.Count + horizont - 1
            While index >= historia.Count  ' budúci horizont preskoč
                index -= 12
            End While

            ' At most three donors are taken, which means at most three years of the same month
            ' are averaged.
            While index >= 0 AndAlso donory.Count < 3
                donory.Add(historia(index))
                index -= 12
            End While
            Return donory.Average()
        End If
        ' Averages the last three months, or all of them when there are fewer. For example, a
        ' history of 2 months skips 0 entries and averages both.
        Return historia.Skip(Math.Max(0, historia.Count - 3)).Average()
    End Function

    ''' <summary>
    ''' Holds out the last six months as a test and trains on the rest. Because the history has at
    ''' least 18 months, training keeps at least 12, so the seasonal branch of DajOdhad is always
    ''' eligible. The moving average (False) is evaluated first, and the strict comparison keeps it
    ''' on ties.
    ''' </summary>
    Public Shared Function VyberModel(historia As IReadOnlyList(Of Decimal)) As FenrevelAnalytikaPredikcie.Model
        If historia.Count < 18 Then Throw New ArgumentException("Overenie predikcie potrebuje aspoň 18 úplných mesiacov.")
        Const _Test As Integer = 6
        Dim treningove As List(Of Decimal) = historia.Take(historia.Count - _Test).ToList()
        Dim test As List(Of Decimal) = historia.Skip(historia.Count - _Test).ToList()
        Dim najlepsi As FenrevelAnalytikaPredikcie.Model = Nothing
        Dim najmensiaAbs As Decimal = Decimal.MaxValue

        For Each sezona As Boolean In {False, True}
            Dim abs As Decimal = 0D
            Dim sq As Decimal = 0D

            For i As Integer = 0 To _Test - 1
                ' Each test month i is forecast from training alone with horizon i+1, so the test
                ' months never feed their own forecast. The error is the forecast minus the actual
                ' value.
                Dim chyba As Decimal = DajOdhad(treningove, i + 1, sezona) - test(i)
                abs += Math.Abs(chyba)
                sq += chyba * chyba
            Next

            If abs < najmensiaAbs Then
                najmensiaAbs = abs
                ' WAPE is the total absolute error divided by the total absolute actual value,
                ' times 100. For example, errors summing to 30 against actuals summing to 600 give
                ' 5 %.
                Dim suma As Decimal = test.Sum(Function(x) Math.Abs(x))
                najlepsi = New FenrevelAnalytikaPredikcie.Model With {
                    .Nazov = If(sezona, "Sezónny priemer (rovnaký mesiac, najviac 3 roky)", "Priemer posledných 3 mesiacov"),
                    .PouziSezonu = sezona,
                    .Wape = If(suma <= 0D, CType(Nothing, Decimal?), abs / If(suma = 0D, 1D, suma) * 100D),
                    .Chyba = CDec(Math.Sqrt(CDbl(sq / _Test)))
                }
            End If
        Next
        Return najlepsi
    End Function

    ''' <summary>
    ''' Aggregates the selected documents into monthly series for value, cost, document count and
    ''' quantity. It picks a model per series and appends horizont forecast rows after the last full
    ''' month. Every exit path calls UpravSchemaPU so the table shape matches the source.
    ''' </summary>
    Public Shared Function Predikcia(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter, horizont As Integer) As FenrevelAnalytikaVysledok
        If horizont < 1 OrElse horizont > 24 Then Throw New ArgumentException("Horizont musí byť od 1 do 24 mesiacov.")
        If filter.Zdroj = FenrevelAnalytikaZdroj.SkladovePohyby Then Throw New ArgumentException("Predikcia používa predaj, nákup, objednávky alebo ponuky, nie interné skladové pohyby.")
        ' The Marža column is filled only for sources with a margin or for accounting. Otherwise
        ' DBNull is written.
        Dim _UctovnePU As Boolean = FenrevelAnalytikaVypocty.MaMarzu(filter.Zdroj) OrElse filter.Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo
        Dim v As New FenrevelAnalytikaVysledok With {.Nazov = "Mesačná predikcia", .GrafArgument = "Obdobie"}
        v.Tabulka.Columns.Add("_Kluc", GetType(String))
        v.Tabulka.Columns.Add("Skupina", GetType(String))
        v.Tabulka.Columns.Add("Obdobie", GetType(Date))
        v.Tabulka.Columns.Add("Typ", GetType(String))
        For Each st As String In {"Hodnota", "Náklady", "Marža", "Doklady", "Množstvo", "Orientačné minimum", "Orientačné maximum"}
            v.Tabulka.Columns.Add(st, GetType(Decimal))
        Next

        ' Moves the start to the first complete month. For example, DatumOd 15.03 becomes 01.04,
        ' while 01.03 stays unchanged.
        Dim _Start As New Date(filter.DatumOd.Year, filter.DatumOd.Month, 1)
        If filter.DatumOd.Day <> 1 Then _Start = _Start.AddMonths(1)
        ' _KoniecBeziaceho is an exclusive end. The cutoff month is left out unless the cutoff is
        ' its last day and lies before today. For example, DatumDo 31.05 gives an end of 01.06,
        ' which includes May, while 20.05 gives 01.05, which excludes May.
        Dim _CutOff As Date = If(filter.DatumDo.Date > Date.Today, Date.Today, filter.DatumDo.Date)
        Dim _KoniecBeziaceho As New Date(_CutOff.Year, _CutOff.Month, 1)
        If _CutOff = _KoniecBeziaceho.AddMonths(1).AddDays(-1) AndAlso _CutOff < Date.Today Then _KoniecBeziaceho = _KoniecBeziaceho.AddMonths(1)
        ' Counts the months in the half-open range. For example, 01.04.2022 to 01.10.2023 gives
        ' 18. When the start falls after the end the result is negative, which takes the
        ' early-return branch.
        Dim pocet As Integer = (_KoniecBeziaceho.Year - _Start.Year) * 12 + _KoniecBeziaceho.Month - _Start.Month
        v.Poznamka = "Predikcia je štatistický odhad, nie AI a nie záväzný plán. Používa iba úplné kalendárne mesiace, vynecháva aktuálny mesiac. Marža rešpektuje zvolený zdroj; pri OBJ/CP je predpokladaná, pri FENREVEL predaji ekonomická FA/DL. Nie je to účtovný čistý zisk. Dva jednoduché modely porovnáva na posledných 6 mesiacoch, bez použitia týchto mesiacov pri tréningu. Zvolí model s menšou absolútnou chybou. Predpokladá pokračovanie doterajšieho správania, bez znalosti kampaní, sviatkov a budúcich objednávok."
        v.Poznamka &= Environment.NewLine & "Zdroj: " & FenrevelAnalytikaVypocty.NazovZdroja(filter.Zdroj) & ". " & FenrevelAnalytikaVypocty.Definicia(filter.Zdroj) & " Odhad OBJ/CP/CD je očakávaná evidovaná hodnota a počet týchto dokladov, nie záväzná budúca tržba."
        ' Returns an empty table with an explanation when the range is too short or when a data
        ' warning contains one of these phrases.
        If pocet < 18 OrElse data.Upozornenia.Any(Function(x) x.Contains("hospodársky rok") OrElse x.Contains("medzera") OrElse x.Contains("prekrytie")) Then
            v.Poznamka &= " Vyberte aspoň 18 úplných mesiacov bez chýbajúcich rokov. Odhad sa nevytvoril."
            UpravSchemaPU(v, filter.Zdroj)
            Return v
        End If
        ' Keeps only items inside the full-month range, so partial edge months never enter the
        ' series.
        Dim vybrane As List(Of FenrevelAnalytikaPolozka) = FenrevelAnalytikaVypocty.Vyber(data, filter).Where(Function(p) p.Doklad.Datum >= _Start AndAlso p.Doklad.Datum < _KoniecBeziaceho).ToList()
        If vybrane.Count = 0 Then
            v.Poznamka &= " Vo výbere nie sú doklady zvoleného zdroja; odhad sa nevytvoril."
            UpravSchemaPU(v, filter.Zdroj)
            Return v
        End If
        ' Collects distinct units from items with non-zero quantity. The quantity is shown and
        ' forecast only when exactly one unit remains.
        Dim _JednotneMJ As List(Of String) = vybrane.Where(Function(p) p.Mnozstvo <> 0D).Select(Function(p) p.MJ).Distinct().ToList()

        Dim hHod As New List(Of Decimal), hNak As New List(Of Decimal), hDok As New List(Of Decimal), hMj As New List(Of Decimal)
        ' Adds exactly one entry per month to each of the four lists, with empty months summing to
        ' zero. This keeps list index equal to the month offset from _Start, which the 12-step
        ' seasonal indexing relies on. For Predaj, the document count includes only FA documents,
        ' counted distinctly by Kluc.
        Dim kaz As Date = _Start
        While kaz < _KoniecBeziaceho
            Dim do_ As Date = kaz.AddMonths(1)
            Dim p As List(Of FenrevelAnalytikaPolozka) = vybrane.Where(Function(x) x.Doklad.Datum >= kaz AndAlso x.Doklad.Datum < do_).ToList()
            hHod.Add(p.Sum(Function(x) x.Hodnota)) : hNak.Add(p.Sum(Function(x) x.Naklady)) : hDok.Add(CDec(p.Where(Function(x) filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj OrElse x.Doklad.FA).Select(Function(x) x.Doklad.Kluc).Distinct().Count())) : hMj.Add(p.Sum(Function(x) x.Mnozstvo))
            ' The yyyy-MM-dd key links each table row to its entry in Detaily.
            Dim fa As String = kaz.ToString("yyyy-MM-dd")
            ' Value order follows the column order: key, label, date, type, then the seven
            ' decimals. Actual rows carry no minimum or maximum.
            v.Tabulka.Rows.Add(fa, kaz.ToString("MM.yyyy"), kaz, "Skutočnosť", hHod.Last(), hNak.Last(), If(_UctovnePU, hHod.Last() - hNak.Last(), CObj(DBNull.Value)), hDok.Last(), If(_JednotneMJ.Count = 1, hMj.Last(), CObj(DBNull.Value)), DBNull.Value, DBNull.Value)
            v.Detaily(fa) = p
            kaz = do_
        End While

        ' Each series chooses its model independently. pocet is at least 18 here, so VyberModel
        ' does not throw.
        Dim modHod As FenrevelAnalytikaPredikcie.Model = FenrevelAnalytikaPredikcie.VyberModel(hHod)
        Dim modNak As FenrevelAnalytikaPredikcie.Model = FenrevelAnalytikaPredikcie.VyberModel(hNak)
        Dim modDok As FenrevelAnalytikaPredikcie.Model = FenrevelAnalytikaPredikcie.VyberModel(hDok)
        Dim modMj As FenrevelAnalytikaPredikcie.Model = FenrevelAnalytikaPredikcie.VyberModel(hMj)
        ' kaz continues from _KoniecBeziaceho, so forecasts start in the month right after the
        ' last actual row. DajOdhad always forecasts from the actual history only, never from
        ' earlier forecasts.
        For i As Integer = 1 To horizont
            Dim nh As Decimal = FenrevelAnalytikaPredikcie.DajOdhad(hHod, i, modHod.PouziSezonu)
            Dim nn As Decimal = FenrevelAnalytikaPredikcie.DajOdhad(hNak, i, modNak.PouziSezonu)
            ' The band widens with the horizon. For example, an RMSE of 100 at i=12 gives sig of
            ' 100×√2≈141.4, so the bounds are nh±282.8. Only the value series gets bounds, and
            ' they are not clamped at zero, unlike the count and quantity.
            Dim sig As Decimal = modHod.Chyba * CDec(Math.Sqrt(CDbl(1D + (CDec(i) / 12D))))
            Dim fa As String = kaz.ToString("yyyy-MM-dd")
            v.Tabulka.Rows.Add(fa, kaz.ToString("MM.yyyy"), kaz, "Odhad", nh, nn, If(_UctovnePU, nh - nn, CObj(DBNull.Value)), Math.Max(0D, FenrevelAnalytikaPredikcie.DajOdhad(hDok, i, modDok.PouziSezonu)), If(_JednotneMJ.Count = 1, Math.Max(0D, FenrevelAnalytikaPredikcie.DajOdhad(hMj, i, modMj.PouziSezonu)), CObj(DBNull.Value)), nh - 2D * sig, nh + 2D * sig)
            kaz = kaz.AddMonths(1)
        Next
        ' The training range ends one month before the exclusive end, which is the last actual
        ' month.
        v.Poznamka &= Environment.NewLine & "Tréningový rozsah: " & _Start.ToString("MM.yyyy") & "–" & _KoniecBeziaceho.AddMonths(-1).ToString("MM.yyyy") & " (" & pocet.ToString() & " mesiacov). Model hodnoty: " & modHod.Nazov & "; WAPE na posledných 6 mesiacoch: " & If(modHod.Wape.HasValue, modHod.Wape.Value.ToString("n1") & " %", "nedefinované pri nulovej hodnote") & ". Náklady: " & modNak.Nazov & ". Počet dokladov zdroja: " & modDok.Nazov & "."
        v.Poznamka &= " Orientačné minimum/maximum je ±2× historická RMSE rozšírená podľa horizontu; nejde o garantovaný interval. Množstvo/potrebu zásob možno čítať iba pri jednej MJ, ide o očakávané množstvo dokladov zvoleného zdroja bez odpočítania existujúcich zásob či otvorených nákupov; množstvo OBJ/CP nie je realizovaný odbyt."
        If _JednotneMJ.Count = 1 Then v.Poznamka &= " MJ množstva: " & _JednotneMJ(0) & ". Model: " & modMj.Nazov & "."
        UpravSchemaPU(v, filter.Zdroj)
        Return v
    End Function

    ''' <summary>
    ''' Applies only to the accounting source. It runs after the rows are filled, so renaming keeps
    ''' the data and removing Množstvo drops that column's values. The Replace matches the sentence
    ''' that Predikcia always adds before any return.
    ''' </summary>
    Private Shared Sub UpravSchemaPU(v As FenrevelAnalytikaVysledok, zdroj As FenrevelAnalytikaZdroj)
        If zdroj <> FenrevelAnalytikaZdroj.Uctovnictvo Then Return
        v.Tabulka.Columns("Hodnota").ColumnName = "Výnosy"
        v.Tabulka.Columns("Marža").ColumnName = "Účtovný výsledok"
        v.Tabulka.Columns.Remove("Množstvo")
        v.Poznamka = "Odhad účtovných výnosov a nákladov z PU; odhad výsledku je ich rozdiel. " & v.Poznamka.Replace("Nie je to účtovný čistý zisk.", "Nezaúčtované položky nedopĺňa; zahŕňa daň iba vtedy, ak je zaúčtovaná. Chyba/interval patrí výnosom, nie rozdielu dvoch modelov.")
    End Sub

    ''' <summary>
    ''' Recomputes historical sums per period (filter.Clenenie) under price, volume or target-margin
    ''' changes. The same multipliers apply to every group.
    ''' </summary>
    Public Shared Function Scenar(data As FenrevelAnalytikaData, filter As FenrevelAnalytikaFilter, parametre As FenrevelAnalytikaScenar) As FenrevelAnalytikaVysledok
        parametre.Over()
        If filter.Zdroj <> FenrevelAnalytikaZdroj.Predaj Then Throw New ArgumentException("Cenový scenár používa predaj FENREVEL.")
        Dim v As New FenrevelAnalytikaVysledok With {.Nazov = "Cenový scenár", .GrafArgument = "Obdobie"}
        v.Tabulka.Columns.Add("_Kluc", GetType(String))
        v.Tabulka.Columns.Add("Skupina", GetType(String))
        v.Tabulka.Columns.Add("Obdobie", GetType(Date))
        For Each s As String In {"Pôvodná hodnota", "Scenár hodnota", "Pôvodné náklady", "Scenár náklady", "Pôvodná marža", "Scenár marža", "Zmena marže", "Scenár marža %", "Potrebná zmena ceny %"}
            v.Tabulka.Columns.Add(s, GetType(Decimal))
        Next

        Dim _Zakl As List(Of FenrevelAnalytikaPolozka) = FenrevelAnalytikaVypocty.Vyber(data, filter)
        ' Percent volume change becomes a multiplier, so 10 gives 1.1. An absolute change replaces
        ' it: an original 200 with +50 gives 1.25, spread proportionally over all groups.
        Dim koef As Decimal = 1D + parametre.ZmenaMnozstva / 100D
        Dim _JMList As List(Of String) = _Zakl.Where(Function(p) p.Doklad.FA AndAlso p.Mnozstvo <> 0D).Select(Function(p) p.MJ).Distinct().ToList()
        ' Only FA items count toward quantity.
        Dim _PovodneMnozstvo As Decimal = _Zakl.Where(Function(p) p.Doklad.FA).Sum(Function(p) p.Mnozstvo)
        If parametre.ZmenaMnozstvaAbsolutne.HasValue Then
            ' Requires one non-blank unit and a positive original quantity, which also keeps the
            ' division below from dividing by zero.
            If _JMList.Count <> 1 OrElse String.IsNullOrWhiteSpace(_JMList(0)) OrElse _PovodneMnozstvo <= 0D Then Throw New ArgumentException("Absolútna zmena množstva potrebuje jednu základnú MJ a kladné pôvodné fakturované množstvo. Zúžte výber na produkt alebo rovnakú MJ.")
            If _PovodneMnozstvo + parametre.ZmenaMnozstvaAbsolutne.Value < 0D Then Throw New ArgumentException("Absolútna zmena by vytvorila záporné výsledné množstvo.")
            koef = (_PovodneMnozstvo + parametre.ZmenaMnozstvaAbsolutne.Value) / _PovodneMnozstvo
        End If
        ' These columns are added after the nine decimal columns, matching the tail of each row.
        v.Tabulka.Columns.Add("Pôvodné množstvo", GetType(Decimal)) : v.Tabulka.Columns.Add("Scenár množstvo", GetType(Decimal)) : v.Tabulka.Columns.Add("MJ", GetType(String))

        For Each g In _Zakl.GroupBy(Function(p) FenrevelAnalytikaVypocty.ZaciatokObdobia(p.Doklad.Datum, filter.Clenenie)).OrderBy(Function(p) p.Key)
            Dim _Hodnota As Decimal = g.Sum(Function(p) p.Hodnota)
            Dim _Naklady As Decimal = g.Sum(Function(p) p.Naklady)
            ' For example, cost 80 with +5 % purchase price and koef 1.1 gives 80×1.05×1.1=92.4.
            Dim nakup As Decimal = _Naklady * (1D + parametre.ZmenaNakupnejCeny / 100D) * koef
            Dim predaj As Decimal = _Hodnota * (1D + parametre.ZmenaPredajnejCeny / 100D) * koef
            ' A target margin overrides the selling-price change. For example, cost 80 with a
            ' target of 20 gives 80/0.8=100.
            If parametre.CielovaMarza.HasValue Then predaj = nakup / (1D - parametre.CielovaMarza.Value / 100D)
            Dim fa As String = g.Key.ToString("yyyy-MM-dd")
            ' marza is the change of scenario sales against volume-scaled original sales. potrebna
            ' is the scenario margin as a share of sales.
            Dim marza As Decimal? = FenrevelAnalytikaVypocty.Percento(predaj - _Hodnota * koef, _Hodnota * koef)
            Dim potrebna As Decimal? = FenrevelAnalytikaVypocty.Percento(predaj - nakup, predaj)
            ' potrebna fills the "Scenár marža %" column and marza fills "Potrebná zmena ceny %".
            ' A missing percentage is written as DBNull. Quantity columns are filled only for a
            ' single unit.
            v.Tabulka.Rows.Add(fa, g.Key.ToString("MM.yyyy"), g.Key, _Hodnota, predaj, _Naklady, nakup, _Hodnota - _Naklady, predaj - nakup, (predaj - nakup) - (_Hodnota - _Naklady), If(potrebna.HasValue, CObj(potrebna.Value), DBNull.Value), If(marza.HasValue, CObj(marza.Value), DBNull.Value), If(_JMList.Count = 1, CObj(g.Where(Function(p) p.Doklad.FA).Sum(Function(p) p.Mnozstvo)), DBNull.Value), If(_JMList.Count = 1, CObj(g.Where(Function(p) p.Doklad.FA).Sum(Function(p) p.Mnozstvo) * koef), DBNull.Value), If(_JMList.Count = 1, _JMList(0), "rôzne MJ"))
            v.Detaily(fa) = g.ToList()
        Next
        v.Poznamka = "Scenár prepočítava vybrané historické sumy, nič nezapisuje do dokladov ani cenníkov. Predajná/nákupná cena a objem sa menia rovnakým percentom v celom výbere; nezohľadňuje reakciu zákazníkov, skladové limity, fixné náklady, DPH ani kurzové zmeny. Marža je hrubá ekonomická marža FA/DL."
        If parametre.ZmenaMnozstvaAbsolutne.HasValue Then v.Poznamka &= " Množstvo je fakturované FA; samostatný DL ho nezapočíta druhýkrát. Absolútna zmena " & parametre.ZmenaMnozstvaAbsolutne.Value.ToString("n3") & " " & _JMList(0) & " platí za celý výber; medzi produkty a obdobia sa rozdelí pomerne pri zachovaní skladby. Nahrádza percentuálnu zmenu objemu."
        If parametre.CielovaMarza.HasValue Then v.Poznamka &= " Cieľová marža je percento z tržieb a nahrádza nastavenie zmeny predajnej ceny. Potrebná cena = nové náklady / (1 − cieľová marža / 100)."
        ' Negative items are scaled by the same factors as all others, so the note flags them.
        If _Zakl.Any(Function(p) p.Hodnota < 0D OrElse p.Naklady < 0D) Then v.Poznamka &= " Výber obsahuje vratky/záporné sumy; aj tie sa škálujú a scenár treba posudzovať opatrne."
        Return v
    End Function

End Class
